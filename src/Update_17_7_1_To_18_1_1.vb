''' <summary>
''' Migrates the XML database file from 17.7.1 to 18.1.1. It backs up the file, loads it into an
''' untyped DataSet, remaps accounting system 3 to 4 and adds flag columns to the wage template
''' tables. It then moves the per-store special export template ID onto the templates themselves,
''' stamps the version and writes the file back. The method returns the backup path.
''' </summary>
Public Class Update_17_7_1_To_18_1_1

    Private _Converter As Converter

    Friend Sub New(ByVal Converter As Converter)
        _Converter = Converter
    End Sub

    Friend Function Update_170_2_PublicFields_To_18_1_1_PrivateFields(ByVal DatabaseFileName As String) As String

        Dim BackupPath As String = ""
        ' The backup is made before the file is read or changed, so it holds the untouched 17.7.1
        ' data.
        BackupPath = _Converter.BackupDataBase(DatabaseFileName, _
                                               "GarriZaData_17_7_1_To_18_1_1.XML")

        Dim ConverterDataSet As New DataSet()

        ConverterDataSet.ReadXml(DatabaseFileName)

        If UpdateHelpers.TableExists(ConverterDataSet, "tabAccountingSystems") Then
            Dim Table As DataTable = ConverterDataSet.Tables("tabAccountingSystems")
            For Each Row As DataRow In Table.Rows
                ' Only the first row with ID 3 is changed because of Exit For. CInt converts the
                ' stored value, which can be read as text, and throws on an empty or null cell.
                If CInt(Row("AccountingSystemID")) = 3 Then
                    'Wechsel beim Kunden vom Sinser- in den Loga II-Modus, der Wert wurde für den Loga II-Modus neu eingefügt
                    Row("AccountingSystemID") = 4
                    Row.AcceptChanges()
                    Exit For
                End If
            Next
        End If

        If UpdateHelpers.TableExists(ConverterDataSet, "tabStoreWageTemplates") Then
            Dim Table As DataTable = ConverterDataSet.Tables("tabStoreWageTemplates")
            If Not UpdateHelpers.ColumnExits(Table, "BookWithoutCostCenter") Then
                Table.Columns.Add(New DataColumn("BookWithoutCostCenter", GetType(String)))
            End If
            If Not UpdateHelpers.ColumnExits(Table, "SpecialWageExport") Then
                Table.Columns.Add(New DataColumn("SpecialWageExport", GetType(String)))
            End If
            ' Every row is reset to "false", even where the column already existed. The only
            ' source of "true" values is the old SpecialWageExportTemplateID column below.
            For Each Row As DataRow In Table.Rows
                Row("SpecialWageExport") = "false"
                Row("BookWithoutCostCenter") = "false"
            Next

            If UpdateHelpers.TableExists(ConverterDataSet, "tabStoreWageProperties") Then
                Dim PTable As DataTable = ConverterDataSet.Tables("tabStoreWageProperties")
                If UpdateHelpers.ColumnExits(PTable, "SpecialWageExportTemplateID") Then
                    ' ToList runs the query now, which is required because the source column is
                    ' removed a few lines later. The value -1 means no special export template and
                    ' is skipped.
                    Dim WageTemplateIDs As List(Of Integer) = (From e In PTable _
                                                     Where CInt(e("SpecialWageExportTemplateID")) <> -1 _
                                                     Select CInt(e("SpecialWageExportTemplateID"))).ToList
                    If Not WageTemplateIDs Is Nothing AndAlso WageTemplateIDs.Count > 0 Then
                        ' A template is selected when its WageTemplateID equals any collected ID.
                        ' For example, IDs {12, 15} mark templates 12 and 15, and duplicates in
                        ' the list only mark the same row again.
                        Dim Templates As List(Of DataRow) = (From t In Table _
                                                         Where WageTemplateIDs.Where(Function(s) CInt(t("WageTemplateID")) = s).Count > 0).ToList
                        If Not Templates Is Nothing AndAlso Templates.Count > 0 Then
                            For Each Tm As DataRow In Templates
                                Tm("SpecialWageExport") = "true"
                            Next
                        End If
                    End If
                    'remove old column
                    PTable.Columns.Remove("SpecialWageExportTemplateID")
                End If
                PTable.AcceptChanges()
            End If

            Table.AcceptChanges()
        End If

        If UpdateHelpers.TableExists(ConverterDataSet, "tabStoreWageDataTemplateColumnMapping") Then
            Dim Table As DataTable = ConverterDataSet.Tables("tabStoreWageDataTemplateColumnMapping")
            If Not UpdateHelpers.ColumnExits(Table, "IsSpecialWageExportColumn") Then
                ' These columns are typed Boolean, so the string "false" assigned below is
                ' converted by the DataColumn.
                Table.Columns.Add(New DataColumn("IsSpecialWageExportColumn", GetType(Boolean)))
            End If
            If Not UpdateHelpers.ColumnExits(Table, "IsCostCenterColumn") Then
                Table.Columns.Add(New DataColumn("IsCostCenterColumn", GetType(Boolean)))
            End If
            If Not UpdateHelpers.ColumnExits(Table, "IsCostUnitColumn") Then
                Table.Columns.Add(New DataColumn("IsCostUnitColumn", GetType(Boolean)))
            End If

            For Each Row As DataRow In Table.Rows
                Row("IsSpecialWageExportColumn") = "false"
                Row("IsCostCenterColumn") = "false"
                Row("IsCostUnitColumn") = "false"
            Next
            Table.AcceptChanges()
        End If

        ' Throws if tabDataBaseVersion or its first row is absent. Because this happens before
        ' WriteXml, the file on disk is then left unchanged while the backup already exists.
        ConverterDataSet.Tables("tabDataBaseVersion").Rows(0).Item("Version") = "18.1.1"
        ConverterDataSet.Tables("tabDataBaseVersion").AcceptChanges()

        ConverterDataSet.AcceptChanges()
        ConverterDataSet.WriteXml(DatabaseFileName)

        Return BackupPath

    End Function


End Class
