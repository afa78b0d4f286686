''' <summary>
''' Migrates the XML database from 19.5.1 to 19.12.1 after backing it up. It adds the Boolean
''' NotIn12_6 column to the wage templates with false for every row, stamps the version and writes
''' the file back.
''' </summary>
Friend Class Update_19_5_1_To_19_12_1

    Private _Converter As Converter

    Friend Sub New(ByVal Converter As Converter)
        _Converter = Converter
    End Sub

    Friend Function Update(ByVal DatabaseFileName As String) As String

        Dim BackupPath As String = ""
        BackupPath = _Converter.BackupDataBase(DatabaseFileName, _
                                               "GarriZaData_19_5_1_To_19_12_1.XML")

        Dim ConverterDataSet As New DataSet()

        ConverterDataSet.ReadXml(DatabaseFileName)

        If UpdateHelpers.TableExists(ConverterDataSet, "tabStoreWageTemplates") Then
            Dim Table As DataTable = ConverterDataSet.Tables("tabStoreWageTemplates")
            ' The column is added without an existence check. If it is already present, Add throws
            ' before WriteXml, leaving the file unchanged.
            Table.Columns.Add(New DataColumn("NotIn12_6", GetType(Boolean)))
            For Each Row As DataRow In Table.Rows
                ' The column is Boolean, so the string "false" is converted on assignment.
                Row("NotIn12_6") = "false"
                Row.AcceptChanges()
            Next
        End If

        ConverterDataSet.Tables("tabDataBaseVersion").Rows(0).Item("Version") = "19.12.1"
        ConverterDataSet.Tables("tabDataBaseVersion").AcceptChanges()

        ConverterDataSet.AcceptChanges()
        ConverterDataSet.WriteXml(DatabaseFileName)

        Return BackupPath

    End Function

End Class
