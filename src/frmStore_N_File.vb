''' <summary>
''' Shows one store's employee master records (N-file data) in a read-only grid and turns the same
''' rows into a fixed-width text listing for preview and print, with a spreadsheet export of the
''' grid. Assigning Converter stores the converter, its store and the store-wide view, then calls
''' the Shown handler directly to bind the grid and rebuild its columns. Filter swaps in a single
''' coworker's view and rebuilds the same way, and it keeps the selection for the printed header.
''' FitProtocolDocument renders every row of the current view through NFileDataToString. The
''' converter's saving events toggle IsSaving, which pauses the rebuild and cell formatting;
''' Converter must be set before the form is shown or filtered, since both read MyStore.
''' </summary>
Friend Class frmStore_N_File
    Friend Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        ' Weitere Initialisierungen
        Me.TopLevel = True

        ' Opens maximized so the many multi-line columns have room before AutoResizeColumns sizes
        ' them.
        Me.WindowState = FormWindowState.Maximized

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub
    ''' <summary>
    ''' Write-only entry point. The steps must run in this order: the store is read from the
    ''' converter, the view is read from the store, and the rebuild then reads both (the store
    ''' number for the caption, the converter for the employment-mode lookup).
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            Me.MyConverter = Value
            Me.MyStore = Me.MyConverter.Store
            Me.MyCurrentView = Me.MyStore.ToshibaTec.Wage.N_File_Data
            ' Called directly with empty arguments so the grid is rebound at once. The Shown event
            ' also fires later and runs the same rebuild again.
            Me.frmStoreNFileData_Shown(Nothing, Nothing)

        End Set

    End Property
    Private WithEvents MyConverter As Converter
    Private WithEvents MyStore As Store
    Private WithEvents MyGridContextMenue As New ContextMenuStrip
    Private MyProtocolDocument As New ProtocolDocument

    ''' <summary>
    ''' The view the grid is bound to and the listing is built from. It is either the store-wide
    ''' N-file data or one coworker's data after Filter.
    ''' </summary>
    Private MyCurrentView As DataView
    ''' <summary>
    ''' Zero means no single employee is selected, and FitProtocolDocument then prints the selection
    ''' as all employees.
    ''' </summary>
    Private MyPersNoImport As Integer = 0
    Private MyPersNoExport As Integer = 0
    Private MyPersName As String = ""

    ''' <summary>
    ''' Raised between the converter's ConverterSaving and ConverterSaved events. While it is set,
    ''' the grid is neither rebuilt nor reformatted, so the data can change during a save without
    ''' the grid reacting to it.
    ''' </summary>
    Private IsSaving As Boolean = False
#Region "Form Methods"
    ''' <summary>
    ''' Handles the form's Shown event and is also called by the Converter setter and by Filter.
    ''' Each call unbinds, clears and recreates every column, so repeated calls never stack
    ''' duplicate columns.
    ''' </summary>
    Private Sub frmStoreNFileData_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not IsSaving Then
            Me.Text = "Arbeitnehmer-Stammdaten Store " & Me.MyStore.StoreNo.ToString()

            With Me.DataGridView1
                .AutoGenerateColumns = False
                ' The old source is detached before the columns are cleared and the new view is
                ' attached. With AutoGenerateColumns off, only the columns added below appear,
                ' bound through their DataPropertyName.
                .DataSource = Nothing
                .Columns.Clear()
                .MultiSelect = False
                .DataSource = Me.MyCurrentView
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False

                .RowTemplate.MinimumHeight = 26
            End With

            ' Layout is suspended while the thirteen columns are added. It is resumed before
            ' AutoResizeColumns so that sizing runs once, against the final set.
            Me.DataGridView1.SuspendLayout()


            ' Each block follows the same pattern: a read-only column named after the data field,
            ' with a centered header, an alignment for its cells and, where needed, a display
            ' format.
            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "StaffNumber") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "StaffNumber"
                    .DataPropertyName = "StaffNumber"
                    .HeaderText = "Pers. Nr." & vbCrLf & "Store"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "Name") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "Name"
                    .DataPropertyName = "Name"
                    .HeaderText = "Name"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "FirstName") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "FirstName"
                    .DataPropertyName = "FirstName"
                    .HeaderText = "Vorname"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "Birthday") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "BirthDay"
                    .DataPropertyName = "BirthDay"
                    .HeaderText = "Geburts-" & vbCrLf & "Datum"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "dd.MM.yyyy"
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "ModeOfEmploymentID") Then
                Dim ci As New DataGridViewComboBoxColumn
                With ci
                    ' The combo column maps each stored ModeOfEmploymentID to its description from
                    ' the converter's list. With DisplayStyle Nothing and ReadOnly set, it shows
                    ' as plain text with no drop-down.
                    .DataSource = MyConverter.ModesOfEmployment()
                    .ValueMember = "ModeOfEmploymentID"
                    .DisplayMember = "ModeOfEmploymentDescription"
                    .Name = "ModeOfEmploymentID"
                    .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                    .DataPropertyName = "ModeOfEmploymentID"
                    .HeaderText = "Beschäftigungsschlüssel"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "TargetHours") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "TargetHours"
                    .DataPropertyName = "TargetHours"
                    .HeaderText = "Soll-" & vbCrLf & "stunden"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "0.00"
                    End With
                    .ReadOnly = True
                    ' The hour and wage columns cannot be sorted by clicking their headers; the
                    ' other columns keep the default sorting. Sorting a column sorts the bound
                    ' DataView, so the printed listing follows the grid's row order.
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "HourlyWageCurrent") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "HourlyWageCurrent"
                    .DataPropertyName = "HourlyWageCurrent"
                    .HeaderText = "Stunden-" & vbCrLf & "lohn" & vbCrLf & "alt"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "0.00"
                    End With
                    .ReadOnly = True
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "HourlyWageNewDate") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "HourlyWageNewDate"
                    .DataPropertyName = "HourlyWageNewDate"
                    .HeaderText = "Stunden-" & vbCrLf & "lohn" & vbCrLf & "aktuell " & vbCrLf & "seit Datum"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "dd.MM.yyyy"
                    End With
                    .ReadOnly = True
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "HourlyWageNew") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "HourlyWageNew"
                    .DataPropertyName = "HourlyWageNew"
                    .HeaderText = "Stunden-" & vbCrLf & "lohn" & vbCrLf & "aktuell "
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "0.00"
                    End With
                    .ReadOnly = True
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "TargetHoursMonth") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "TargetHoursMonth"
                    .DataPropertyName = "TargetHoursMonth"
                    .HeaderText = "Soll-" & vbCrLf & "stunden" & vbCrLf & "Monat"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "0.00"
                    End With
                    .ReadOnly = True
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "EntryDate") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "EntryDate"
                    .DataPropertyName = "EntryDate"
                    .HeaderText = "Eintritts-" & vbCrLf & "Datum"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "dd.MM.yyyy"
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "ExitDate") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "ExitDate"
                    .DataPropertyName = "ExitDate"
                    .HeaderText = "Austritts-" & vbCrLf & "Datum"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "dd.MM.yyyy"
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "Remarks") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "Remarks"
                    .DataPropertyName = "Remarks"
                    .HeaderText = "Bemerkungen"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "NFileDate") Then
                Dim ci As New DataGridViewTextBoxColumn
                With ci
                    .Name = "NFileDate"
                    .DataPropertyName = "NFileDate"
                    .HeaderText = "N-File" & vbCrLf & "Datum"
                    With .HeaderCell
                        .Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "dd.MM.yyyy"
                    End With
                    .ReadOnly = True
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                End With
                Me.DataGridView1.Columns.Add(ci)
            End If

            Me.DataGridView1.ResumeLayout()
            ' Sizes columns to header and cell content, including the multi-line headers built
            ' with vbCrLf.
            Me.DataGridView1.AutoResizeColumns()

        End If


    End Sub

#End Region

    ''' <summary>
    ''' Blanks values that are stored as zero so that empty fields do not show as a default date or
    ''' 0.00. Only the columns listed in the cases below are affected; BirthDay and NFileDate are
    ''' always shown with their format.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Stays False unless a value is blanked, so every other value still gets the column's own
        ' Format, such as dd.MM.yyyy or 0.00.
        e.FormattingApplied = False
        If Not Me.IsSaving Then
            ' A DBNull value is not Nothing, but its ToString is empty, so both TryParse calls
            ' below fail and the cell is left as it is.
            If Not e.Value Is Nothing Then
                Dim ColumnName As String = Me.DataGridView1.Columns(e.ColumnIndex).Name.ToUpper
                Select Case ColumnName
                    Case ""
                    Case "ENTRYDATE", "EXITDATE", "HOURLYWAGENEWDATE"
                        Dim dtDate As Date
                        If Date.TryParse(e.Value.ToString, dtDate) Then
                            ' This literal equals the default Date value (01.01.0001 00:00), which
                            ' the records hold when no date was set.
                            If dtDate = #12:00:00 AM# Then
                                e.Value = ""
                                e.FormattingApplied = True
                            End If
                        End If
                    Case "FROMTIME", "TOTIME"
                        If e.Value.ToString = "00:00:00" Then
                            e.Value = ""
                            e.FormattingApplied = True
                        End If
                    ' The values are parsed with the current culture. For example, 0 or 0.00
                    ' becomes an empty cell, while 38.5 keeps the 0.00 format and shows as 38.50.
                    Case "TARGETHOURS", "TARGETHOURSMONTH", "HOURLYWAGECURRENT", "HOURLYWAGENEW"
                        Dim dblValue As Double
                        If Double.TryParse(e.Value.ToString, dblValue) Then
                            If dblValue = 0 Then
                                e.Value = ""
                                e.FormattingApplied = True
                            End If
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' The document is refilled from the current view before every preview, so filtering and
    ''' sorting changes are included. Its size is set to the form's bounds, presumably for the
    ''' preview window.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Me.FitProtocolDocument()
        Me.MyProtocolDocument.Size = Me.Bounds
        Me.MyProtocolDocument.Preview()

    End Sub

    ''' <summary>
    ''' Refills the document before printing, just as preview does.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.FitProtocolDocument()
        Me.MyProtocolDocument.Print()
    End Sub

    ''' <summary>
    ''' Calls the page setup on the same document instance that preview and print use.
    ''' </summary>
    Private Sub btnPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        MyProtocolDocument.PageSetup()
    End Sub

    ''' <summary>
    ''' Exports the visible grid rather than the text listing. The guard checks the store-wide
    ''' N-file data even when a coworker filter is active.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim blnOK As Boolean = True
        If Me.MyStore.ToshibaTec.Wage.N_File_Data Is Nothing Then
            blnOK = False
        End If
        If blnOK Then
            Try
                Call DataGridViewToExcel(Me.DataGridView1, True)
            Catch ex As Exception
                ' Any export failure is reported through the converter's messenger, with the
                ' exception text and stack trace, instead of being thrown.
                Me.MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Restricts the form to one employee. SelectCoworker prepares the coworker's own N-file view,
    ''' which then replaces MyCurrentView, and the grid is rebuilt. The three values are kept only
    ''' for the selection text in the printed header.
    ''' </summary>
    Friend Sub Filter(ByVal PersNoImport As Integer, ByVal PersNoExport As Integer, ByVal PersName As String)
        Me.MyStore.ToshibaTec.Wage.Coworker.SelectCoworker(PersNoImport, True)
        Me.MyCurrentView = Me.MyStore.ToshibaTec.Wage.Coworker.N_File_Data
        Me.frmStoreNFileData_Shown(Nothing, Nothing)

        Me.MyPersNoImport = PersNoImport
        Me.MyPersNoExport = PersNoExport
        Me.MyPersName = PersName

    End Sub

    ''' <summary>
    ''' Builds one record block: a header with identity fields and column captions, then a detail
    ''' line whose fields start at fixed offsets 0, 9, 20, 32, 42, 51, 63 and 75. These offsets line
    ''' up with the words of the last caption row. Values that are zero or the default date are left
    ''' blank.
    ''' </summary>
    Private Function NFileDataToString(ByVal drNFile As NorroDex.tabStore_N_FileRow) As String

        Dim sbDetails As New System.Text.StringBuilder

        Dim strHeader As String = ""
        ' The employment mode is resolved through the wage data to its description text rather
        ' than shown as an ID. The birthday uses the date's default ToString, not dd.MM.yyyy.
        strHeader = "Personal-Nr. Store : " & drNFile.StaffNumber.ToString & vbCrLf & _
                            "Name, Vorname      : " & drNFile.Name & ", " & drNFile.FirstName & vbCrLf & _
                            "Geburtsdatum       : " & drNFile.BirthDay.ToString & vbCrLf & _
                            "Beschäftigungsschl.: " & Me.MyStore.ToshibaTec.Wage.GetModeOfEmploymentDescription(drNFile.ModeOfEmploymentID) & vbCrLf & _
                            vbCrLf & _
                            "                    Stunden-       " & vbCrLf & _
                            "         Stunden-   lohn        Stunden-  Soll-       " & vbCrLf & _
                            "Soll-    lohn       aktuell     lohn      Stunden  Eintritts-  Austritts-  NFile-" & vbCrLf & _
                            "Stunden  alt        ab Datum    aktuell   Monat    Datum       Datum       Datum"

        If drNFile.TargetHours <> 0 Then
            sbDetails.Append(Format(drNFile.TargetHours, "0.00"))
        End If
        ' Each Append of spaces pads the line out to the next field's start. For example,
        ' TargetHours 38.5 gives "38.50" (5 characters) plus 4 spaces, so the line is 9 long; if
        ' the value is zero, all 9 are spaces.
        sbDetails.Append(Convert.ToChar(" "), 9 - sbDetails.Length)

        If drNFile.HourlyWageCurrent <> 0 Then
            sbDetails.Append(Format(drNFile.HourlyWageCurrent, "0.00"))
        End If
        ' Continuing the example, a current wage of 12.75 starts at 9, ends at 14, and 6 spaces
        ' bring the line to 20, where the new-wage date starts.
        sbDetails.Append(Convert.ToChar(" "), 20 - sbDetails.Length)

        Dim d As Date
        ' Here d is never assigned, so it holds the default Date, and the comparison skips unset
        ' dates. A 10-character dd.MM.yyyy date at 20 ends at 30 and is padded to 32.
        If drNFile.HourlyWageNewDate <> d Then
            sbDetails.Append(Format(drNFile.HourlyWageNewDate, "dd.MM.yyyy"))
        End If
        sbDetails.Append(Convert.ToChar(" "), 32 - sbDetails.Length)

        If drNFile.HourlyWageNew <> 0 Then
            sbDetails.Append(Format(drNFile.HourlyWageNew, "0.00"))
        End If
        sbDetails.Append(Convert.ToChar(" "), 42 - sbDetails.Length)

        If drNFile.TargetHoursMonth <> 0 Then
            sbDetails.Append(Format(drNFile.TargetHoursMonth, "0.00"))
        End If
        sbDetails.Append(Convert.ToChar(" "), 51 - sbDetails.Length)

        If drNFile.EntryDate <> d Then
            sbDetails.Append(Format(drNFile.EntryDate, "dd.MM.yyyy"))
        End If
        sbDetails.Append(Convert.ToChar(" "), 63 - sbDetails.Length)

        If drNFile.ExitDate <> d Then
            sbDetails.Append(Format(drNFile.ExitDate, "dd.MM.yyyy"))
        End If
        sbDetails.Append(Convert.ToChar(" "), 75 - sbDetails.Length)

        ' This is the last field, so it gets no padding and the line ends after the NFile date.
        If drNFile.NFileDate <> d Then
            sbDetails.Append(Format(drNFile.NFileDate, "dd.MM.yyyy"))
        End If

        ' Any remark goes on its own line below the detail line, marked with a leading arrow.
        If drNFile.Remarks.Length > 0 Then
            sbDetails.AppendLine()
            sbDetails.Append("-->")
            sbDetails.Append(drNFile.Remarks)
        End If

        ' The header and the detail part are joined with a line break. The result becomes one
        ' multi-line row of the listing.
        Return strHeader & vbCrLf & sbDetails.ToString


    End Function

    ''' <summary>
    ''' Loads the protocol document with a one-column table of record blocks, one per row of the
    ''' current view, in the view's order. It also sets a title and an info block that state the
    ''' store, the billing period and whether one employee or all of them are listed.
    ''' </summary>
    Private Sub FitProtocolDocument()

        Dim dtProtocol As New DataTable

        Dim col1 As New DataColumn("Protocoltext", GetType(String))

        dtProtocol.Columns.Add(col1)

        dtProtocol.AcceptChanges()


        Dim drCurrent As DataRow

        ' Going through the view rather than its table keeps the grid's row filter and sort. The
        ' column is named Protocoltext here and ProtocolText at the write, which works because
        ' DataRow lookup by column name is not case-sensitive.
        For Each drv As DataRowView In Me.MyCurrentView
            With CType(drv.Row, NorroDex.tabStore_N_FileRow)
                drCurrent = dtProtocol.NewRow()
                drCurrent("ProtocolText") = Me.NFileDataToString(CType(drv.Row, NorroDex.tabStore_N_FileRow))
                dtProtocol.Rows.Add(drCurrent)
            End With
        Next
        dtProtocol.AcceptChanges()
        Me.MyProtocolDocument.Title = "Stammdaten Store    " & Me.MyStore.StoreNo.ToString & ", Abrechnungszeitraum " & Me.MyStore.CurrentPeriodText

        Dim strSelection As String = "Alle Mitarbeiter"
        ' A nonzero store staff number set by Filter switches the scope text to that one employee.
        ' The second line is indented so the name lines up under the value column of the info
        ' block.
        If Me.MyPersNoImport <> 0 Then
            strSelection = "Nur Mitarbeiter Pers.-Nr.-Store:" & Me.MyPersNoImport.ToString & ", Pers.-Nr. Lohn: " & Me.MyPersNoExport.ToString & _
                           vbCrLf & "                     " & Me.MyPersName
        End If

        Dim strInfo As String = "Liste Stammdaten   " & vbCrLf & _
                                "Store              : " & Me.MyStore.StoreNo.ToString & vbCrLf & _
                                "Abrechnungszeitraum: " & Me.MyStore.CurrentPeriodText & vbCrLf & _
                                "Umfang             : " & strSelection

        ' An empty filter and sort, with the row state set to current rows, passes every row in
        ' the order it was added.
        Dim mydv As New DataView(dtProtocol, "", "", DataViewRowState.CurrentRows)

        ' The document gets the view, the info text and the column to print. The local view and
        ' table are disposed right after this call.
        Me.MyProtocolDocument.DataSource(mydv, strInfo, "Protocoltext")
        mydv.Dispose()
        dtProtocol.Dispose()

    End Sub

    ''' <summary>
    ''' Set when the converter starts saving; see the IsSaving field.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        Me.IsSaving = True

    End Sub

    ''' <summary>
    ''' Cleared when the save finishes. The grid is not rebuilt here; its formatting resumes with
    ''' the next repaint.
    ''' </summary>
    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        Me.IsSaving = False

    End Sub

End Class
