''' <summary>
''' Migrates the XML database from 19.12.1 to 20.7.1 after backing it up. It replaces the entire VAT
''' type table with five fixed rates, then stamps the version and writes the file back.
''' </summary>
Class Update_19_12_1_20_7_1

    Private _Converter As Converter

    Friend Sub New(ByVal Converter As Converter)
        _Converter = Converter
    End Sub

    Friend Function Update(ByVal DataBaseFileName As String) As String

        Dim BackupPath As String = _Converter.BackupDataBase(DataBaseFileName,
                                                  "GarriZaData_19_12_1_To_20_7_1.XML")

        Dim ConverterDataSet As New DataSet

        ConverterDataSet.ReadXml(DataBaseFileName)

        'Updates MwSt.-Typen
        If UpdateHelpers.TableExists(ConverterDataSet, "tabVATTypes") Then
            Dim VATTypesTable As DataTable = ConverterDataSet.Tables("tabVATTypes")
            Dim Row As DataRow
            ' Clear drops every existing VAT row, including any that are not re-created here. The
            ' table then holds exactly IDs 0 to 4.
            VATTypesTable.Clear()

            Row = VATTypesTable.NewRow
            Row("VATTypeID") = 0
            Row("VATDescription") = "Keine MwSt."
            ' VATPercent holds whole percent, so 19 means 19 %, not 0.19.
            Row("VATPercent") = 0
            VATTypesTable.Rows.Add(Row)
            ' Each row is accepted as it is added, so the rebuilt rows are marked unchanged rather
            ' than added.
            Row.AcceptChanges()

            Row = VATTypesTable.NewRow
            Row("VATTypeID") = 1
            Row("VATDescription") = "Ermäßigte MwSt 7%."
            Row("VATPercent") = 7
            VATTypesTable.Rows.Add(Row)
            Row.AcceptChanges()

            Row = VATTypesTable.NewRow
            Row("VATTypeID") = 2
            Row("VATDescription") = "Volle MwSt 19%."
            Row("VATPercent") = 19
            VATTypesTable.Rows.Add(Row)
            Row.AcceptChanges()

            Row = VATTypesTable.NewRow
            Row("VATTypeID") = 3
            Row("VATDescription") = "Ermäßigte MwSt 5%."
            Row("VATPercent") = 5
            VATTypesTable.Rows.Add(Row)
            Row.AcceptChanges()

            Row = VATTypesTable.NewRow
            Row("VATTypeID") = 4
            Row("VATDescription") = "Volle MwSt 16%."
            Row("VATPercent") = 16
            VATTypesTable.Rows.Add(Row)
            Row.AcceptChanges()

        End If

        ConverterDataSet.Tables("tabDataBaseVersion").Rows(0).Item("Version") = "20.7.1"
        ConverterDataSet.Tables("tabDataBaseVersion").AcceptChanges()

        ConverterDataSet.AcceptChanges()
        ConverterDataSet.WriteXml(DataBaseFileName)

        Return BackupPath

    End Function
End Class
