''' <summary>
''' Builds and shows a table of the most recent import result for each store that takes part in the
''' group call. On Load, Init goes through those stores and, for each licensed data kind, combines
''' the store's import log with the group-call log to choose a status code (0 success, 1 error text
''' present, 2 no data), a date, a period and a text. It adds one grid row per store and data kind.
''' CellFormatting then sets an icon from the hidden status, turns the import mode into text and
''' blanks empty dates, but only after Shown has set fShown.
''' </summary>
Friend Class frmImportProtoCol
    ''' <summary>
    ''' Supplies the store properties, licence flags and all import and group-call logs that Init
    ''' reads; it is set once in the constructor.
    ''' </summary>
    Private WithEvents MyConverter As Converter = Nothing
    Private MyStore As Store = Nothing
    ''' <summary>
    ''' Stays False until the form is first shown, so formatting events raised while the grid is
    ''' bound and laid out during Load leave the cells unchanged.
    ''' </summary>
    Private fShown As Boolean = False

    Friend Sub New(ByVal vConverter As Converter)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        MyConverter = vConverter

        ' Centres the form on the screen before it is shown.
        Me.CenterToScreen()

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub

    Private Sub Init()

        ' The column names here are the names by which the grid configuration below and
        ' CellFormatting find their columns.
        Dim Table As New DataTable

        With Table
            .Columns.Add("StoreNo", GetType(Integer), "")
            .Columns.Add("StoreDescription", GetType(String), "")
            .Columns.Add("GlobalCall", GetType(Boolean), "")
            .Columns.Add("ImportMode", GetType(Integer), "")
            .Columns.Add("DataType", GetType(String), "")
            .Columns.Add("ImportStatus", GetType(Integer), "")
            .Columns.Add("ImportDate", GetType(Date), "")
            .Columns.Add("Period", GetType(String), "")
            .Columns.Add("LogText", GetType(String), "")
        End With
        '
        Dim Status As Integer = 2
        ' Left at Nothing, which is Date.MinValue, whenever no successful import is found;
        ' CellFormatting shows that value as an empty cell.
        Dim ImportDate As Date
        Dim Period As String = ""
        Dim LogText As String = "Keine Daten vorhanden bzw. Abruf nicht durchgeführt"
        '
        Using StoresView As New DataView(MyConverter.StoresProperties, "GlobalCallAllowed=True", "StoreNo", DataViewRowState.CurrentRows)
            ' Only stores with GlobalCallAllowed=True are listed, ordered by StoreNo; each store
            ' yields zero, one or two rows depending on licences and existing logs.
            For Each Drv As DataRowView In StoresView
                '
                Dim SProp As NorroDex.tabStorePropertiesRow = Drv.Row
                Dim SToshiba As NorroDex.tabStoreToshibaTecImportLogRow = Nothing
                '
                Status = 2
                ImportDate = Nothing
                Period = ""
                LogText = "Keine Daten vorhanden bzw. Abruf nicht durchgeführt"
                ' Kassen
                '
                If MyConverter.Licence.CashLicence Or MyConverter.Licence.WageLicence Then
                    '
                    Using ViewToshiba As New DataView(MyConverter.StoresToshibaTecImportLogs, "StoreID=" & SProp.StoreID.ToString, "", DataViewRowState.CurrentRows)
                        '
                        If ViewToshiba.Count > 0 Then
                            ' Only the first matching log row is used; the view has no sort order.
                            SToshiba = ViewToshiba(0).Row
                            '
                            If SToshiba.PeriodMonth <> 0 And SToshiba.PeriodYear <> 0 And SToshiba.ImportFile <> "" Then
                                ImportDate = SToshiba.ImportDate
                                Period = SToshiba.PeriodMonth.ToString & "/" & SToshiba.PeriodYear.ToString
                                Status = 0
                                LogText = "Import erfolgreich abgeschlossen."
                            End If

                            ' DataType 1 selects the group-call log for cash and wage data; the
                            ' ZalbeVia block uses 2.
                            Dim V As New DataView(MyConverter.StoresGlobalCallLog, "StoreID=" & SProp.StoreID.ToString & " AND DataType=" & Convert.ToInt32(1).ToString, "", DataViewRowState.CurrentRows)
                            '
                            If V.Count > 0 Then
                                ' A group-call log row always replaces the text, even after a
                                ' success; non-empty text marks the row as an error (1), while
                                ' empty text leaves the status unchanged but blanks the
                                ' description.
                                Dim Logrow As NorroDex.tabStoreGlobalCallLogRow = V(0).Row
                                LogText = Logrow.LogText
                                If Logrow.LogText.Length > 0 Then
                                    Status = 1
                                End If
                            End If
                            '
                            Dim Row As DataRow = Table.NewRow
                            Row.Item("StoreNo") = SProp.StoreNo
                            Row.Item("StoreDescription") = SProp.StoreName
                            Row.Item("GlobalCall") = SProp.GlobalCallAllowed
                            ' SToshiba cannot be Nothing here, because this branch runs only when
                            ' the view found a row.
                            Row.Item("ImportMode") = SToshiba.LastImportMode
                            Row.Item("DataType") = "Kassen - und Lohndaten"
                            Row.Item("ImportStatus") = Status
                            Row.Item("ImportDate") = ImportDate
                            Row.Item("Period") = Period
                            Row.Item("Logtext") = LogText
                            ' A row is added only when the store has an import log entry; stores
                            ' without one get no row for this data kind.
                            Table.Rows.Add(Row)
                            '
                            V.Dispose()
                        End If
                    End Using
                    '
                End If
                '
                '
                ' ZalbeVia
                If MyConverter.Licence.ZalbeViaLicence Then
                    '
                    Dim ImportLog As NorroDex.tabStoreZalbeViaImportLogRow = Nothing
                    '
                    Status = 2
                    ' Reset again because the cash and wage block above may already have changed
                    ' these values for the same store.
                    Period = ""
                    ImportDate = Nothing
                    LogText = "Keine Daten vorhanden bzw. Abruf nicht durchgeführt."
                    '
                    Dim ViewMQS As New DataView(MyConverter.StoresZalbeViaImportLogs, "StoreID=" & SProp.StoreID.ToString, "", DataViewRowState.CurrentRows)
                    '
                    If ViewMQS.Count > 0 Then
                        '
                        ImportLog = ViewMQS(0).Row
                        '
                        If ImportLog.PeriodMonth <> 0 And ImportLog.PeriodYear <> 0 Then
                            ' Unlike the cash and wage check, success here needs only a non-zero
                            ' month and year, not an import file name.
                            Status = 0
                            ImportDate = ImportLog.ImportDate
                            Period = ImportLog.PeriodMonth.ToString & "/" & ImportLog.PeriodYear.ToString
                            LogText = "Import erfolgreich abgeschlossen."
                        End If

                        ' Same override as above, but reading the group-call log entries with
                        ' DataType 2.
                        Dim V As New DataView(MyConverter.StoresGlobalCallLog, "StoreID=" & SProp.StoreID.ToString & " AND DataType=" & Convert.ToInt32(2).ToString, "", DataViewRowState.CurrentRows)
                        '
                        If V.Count > 0 Then
                            Dim Logrow As NorroDex.tabStoreGlobalCallLogRow = V(0).Row
                            LogText = Logrow.LogText
                            If Logrow.LogText.Length > 0 Then
                                Status = 1
                            End If
                        End If
                        '
                        Dim Row As DataRow = Table.NewRow
                        Row.Item("StoreNo") = SProp.StoreNo
                        Row.Item("StoreDescription") = SProp.StoreName
                        Row.Item("GlobalCall") = SProp.GlobalCallAllowed
                        ' ImportLog is set here, because this branch runs only when the view found
                        ' a row.
                        Row.Item("ImportMode") = ImportLog.LastImportMode
                        Row.Item("DataType") = "ZalbeVia Eingangsrechnungen"
                        Row.Item("ImportStatus") = Status
                        Row.Item("ImportDate") = ImportDate
                        Row.Item("Period") = Period
                        Row.Item("Logtext") = LogText
                        Table.Rows.Add(Row)
                        '
                        V.Dispose()

                    End If
                End If
            Next
        End Using
        '
        With DataGridView1
            ' Binding creates one grid column per table column, which is why the columns can be
            ' configured by name right after this line.
            .DataSource = Table
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False

            ' The status is hidden but kept, because CellFormatting reads it from each row to
            ' choose the icon.
            .Columns("ImportStatus").Visible = False

            With .Columns("StoreNo")
                .HeaderText = "Store Nr."
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 70
            End With

            With .Columns("StoreDescription")
                .HeaderText = "Store Name"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 100
            End With

            With .Columns("GlobalCall")
                ' vbNewLine splits the header over several lines so it fits the narrow column
                ' width.
                .HeaderText = "Nimmt an" & vbNewLine & "Rundruf" & vbNewLine & "teil"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 78
            End With

            With .Columns("ImportMode")
                .HeaderText = "Abruf-Art"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 82
            End With

            With .Columns("DataType")
                .HeaderText = "Abgerufene" & vbNewLine & "Daten"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 159
            End With

            With .Columns("ImportDate")
                .HeaderText = "Letzter Import" & vbNewLine & "Datum und Uhrzeit"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 122
            End With

            .Columns("ImportStatus").Width = 78

            With .Columns("Period")
                .HeaderText = "Abrechnungs-" & vbNewLine & "zeitraum"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 84
            End With

            With .Columns("LogText")
                .HeaderText = "Beschreibung / Fehlermeldung"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Wrapping together with AutoResizeRows at the end lets long log texts increase
                ' the row height instead of being cut off.
                .DefaultCellStyle.WrapMode = DataGridViewTriState.True
                .Width = 266
            End With

            If Tools.DataGridViewColumnExists(DataGridView1, "Symbol") = False Then
                Dim SymbolColumn As New DataGridViewImageColumn
                SymbolColumn.Name = "Symbol"
                SymbolColumn.HeaderText = "Importstatus"
                ' The image column is not bound to any table column, so its cells only get an
                ' image through CellFormatting.
                SymbolColumn.DataPropertyName = ""
                SymbolColumn.ValuesAreIcons = False
                SymbolColumn.Width = 78
                .Columns.Add(SymbolColumn)
            End If
            '
            .AutoResizeRows()
            '
        End With
    End Sub
    Private Sub frmImportProtoCol_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Init runs on Load, before Shown, so fShown is still False while the grid is first filled
        ' and laid out.
        Init()

    End Sub

    Private Sub DataGridView1_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting

        Dim Dat As Date
        Dim EmptyDate As Date

        ' Before the first Shown event, cells keep their raw values: no icons, numeric import
        ' modes and Date.MinValue dates.
        If fShown = False Then Exit Sub

        ' The icon is set while the row's StoreNo cell is being formatted, from the hidden status
        ' stored in the same row.
        If DataGridView1.Columns(e.ColumnIndex).Name = "StoreNo" Then

            ' Status 0 shows the accept icon, 1 the error icon and 2 the no-data icon; any other
            ' value leaves the Symbol cell unchanged.
            Select Case Convert.ToInt32(DataGridView1.Rows(e.RowIndex).Cells("Importstatus").Value)

                Case 0
                    DataGridView1.Rows(e.RowIndex).Cells("Symbol").Value = My.Resources.accept

                Case 1
                    DataGridView1.Rows(e.RowIndex).Cells("Symbol").Value = My.Resources._error

                Case 2
                    DataGridView1.Rows(e.RowIndex).Cells("Symbol").Value = My.Resources.NoData

            End Select

        End If

        If DataGridView1.Columns(e.ColumnIndex).Name = "ImportMode" Then
            ' Mode 1 is shown as the group-call text; every other value is shown as the
            ' single-call text.
            If CInt(e.Value) = 1 Then
                e.Value = "Rundruf"
            Else
                e.Value = "Einzelabruf"
            End If
        End If

        If DataGridView1.Columns(e.ColumnIndex).Name = "ImportDate" Then
            ' EmptyDate keeps its default value, Date.MinValue, so a row whose date was left at
            ' Nothing in Init shows an empty date cell.
            Dat = Convert.ToDateTime(e.Value)
            If Dat.Date = EmptyDate Then e.Value = ""
        End If

    End Sub

    Private Sub frmImportProtoCol_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Shown runs only once for a form, but the guard keeps the flag from being set again if it
        ' ever ran twice.
        If fShown Then Exit Sub
        fShown = True

    End Sub
End Class
