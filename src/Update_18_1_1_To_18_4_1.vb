''' <summary>
''' Migrates the XML database from 18.1.1 to 18.4.1 after backing it up. It appends mapping mode 6,
''' updates the version row and writes the file back, returning the backup path.
''' </summary>
Public Class Update_18_1_1_To_18_4_1

    Private _Converter As Converter

    Friend Sub New(ByVal Converter As Converter)
        _Converter = Converter
    End Sub

    Friend Function Update_18_1_1_To_18_4_1(ByVal DatabaseFileName As String) As String

        Dim BackupPath As String = _Converter.BackupDataBase(DatabaseFileName, _
                                                  "GarriZaData_18_1_1_To_18_4_1.XML")

        Dim ConverterDataSet As New DataSet()
        Dim Row As DataRow
        ConverterDataSet.ReadXml(DatabaseFileName)

        If UpdateHelpers.TableExists(ConverterDataSet, "tabPersNoMappingModes") Then

            Dim Table As DataTable = ConverterDataSet.Tables("tabPersNoMappingModes")
            'Neue Zuordnungsart "Store Personal-Nr. automatisch ermitteln" anfügen

            Row = Table.NewRow
            ' ID 6 corresponds to PersNoMappingModeValues.PersNoStoreAutoExtract. The row is added
            ' without checking whether an ID 6 row already exists.
            Row("PersNoMappingModeID") = 6
            Row("PersNoMappingMode") = "Store Personal-Nr. automatisch ermitteln (letzte 3 - 5 Stellen der Store-Pers.Nr.)"
            Table.Rows.Add(Row)

            Table.AcceptChanges()
        End If

        ConverterDataSet.Tables("tabDataBaseVersion").Rows(0).Item("Version") = "18.4.1"
        ConverterDataSet.Tables("tabDataBaseVersion").AcceptChanges()

        ConverterDataSet.AcceptChanges()
        ConverterDataSet.WriteXml(DatabaseFileName)

        Return BackupPath

    End Function

End Class
