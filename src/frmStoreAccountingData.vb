''' <summary>
''' Booking screen of a store, embedded in Main's panel: the bookings created from the cash data
''' (Kasse - buchen) or from the ZalbeVia supplier invoices (ZalbeVia - buchen), with creation,
''' export, split and the views of the data each booking was made from.
''' </summary>
Friend Class frmStoreAccountingData

#Region "Fields and Properties"
    ''' <summary>
    ''' Besides giving access to the current store and the messages, WithEvents lets the
    ''' ConverterSaving and ConverterSaved handlers switch IsSaving on and off.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' Read again from MyConverter.Store on every rebuild. Because it is WithEvents, each new
    ''' assignment moves the SelectedStoreChanged handler to the new store object.
    ''' </summary>
    Private WithEvents MyStore As Store

    ''' <summary>
    ''' One menu instance is reused for every right click. CellMouseClick clears and refills its
    ''' items each time, and ItemClicked is wired through WithEvents.
    ''' </summary>
    Private WithEvents MyGridContextMenue As ContextMenuStrip = New ContextMenuStrip
    ''' <summary>
    ''' Needed because ItemClicked receives only the clicked menu entry and no grid position. Both
    ''' the source views and the split look up the booking through this index.
    ''' </summary>
    Private GridContextMenuOpenRow As Integer = -1   'Zeile in welcher das Kontextmenue geöffnet wurde

    ''' <summary>
    ''' Lives as long as the form. FitProtocolDocument refills it before each print or preview, page
    ''' settings made through PageSetup stay in it, and FormClosing disposes it.
    ''' </summary>
    Private MyProtocolDocument As New ProtocolDocument

    'Kassendaten oder ZalbeVia-Rechnungen
    Private MyDataType As Converter.AccountingDataTypes

    'Wenn gerade ein Rückschreiben von Daten läuft, läuft auch das Neuladen von Daten
    'Mit dieser Variable wird beides gesperrt:
    Private IsSaving As Boolean = False

    'Es wird nur einmalig nach dem Laden einer Anzeige angeboten, die Buchungen zu erstellen.
    Private fAskForReload As Boolean = True

    'Merkt, ob das Formular closing läuft
    Private FormIsClosing As Boolean = False
#End Region

    ''' <summary>
    ''' The data type is fixed for the life of the form. Every IsCashData branch, the titles, the
    ''' messages and the visible columns depend on it.
    ''' </summary>
    Friend Sub New(ByVal DataType As Converter.AccountingDataTypes)
        InitializeComponent()
        ' A form that is not top level can be placed inside another control. Fill docking and no
        ' border make it look like part of the host.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.DoubleBuffered = True
        Me.DataGridview1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        MyDataType = DataType
        ' SourceText reads MyDataType, so the assignment on the line above must come first.
        ' Otherwise the tooltip would always name the cash data.
        Me.btnReloadData.ToolTipText = "Buchungen aus den " & SourceText & " erzeugen"
        ' The function-key table belongs to the cash bookings only.
        Me.btnKeyCodes.Visible = IsCashData
    End Sub

    ''' <summary>
    ''' Must be set before the form is shown, because Shown reads MyConverter.Store. Assigning it
    ''' also attaches the saving handlers to that converter.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            MyConverter = value
        End Set
    End Property

    Private ReadOnly Property IsCashData() As Boolean
        Get
            Return MyDataType = GarriZa.Converter.AccountingDataTypes.CashData
        End Get
    End Property

    Private ReadOnly Property SourceText() As String
        Get
            ' Used in the reload tooltip and as the second argument of messages 502850 and 502851.
            Return If(IsCashData, "Kassendaten", "ZalbeVia-Rechnungen")
        End Get
    End Property

    ''' <summary>
    ''' The booking table of the data type, or Nothing before the first conversion.
    ''' </summary>
    Private Function GetAccountingData() As DataView
        If IsCashData Then Return MyStore.ToshibaTec.Cash.CashAccountingData
        Return MyStore.ZalbeVia.AccountingData
    End Function

    Private Function GetBookingRow(ByVal RowIndex As Integer) As DataRow
        ' The grid is bound to a DataView, so each DataBoundItem is a DataRowView. Its Row is the
        ' table row itself, so changes and deletes made through it act on the booking table
        ' directly. RowIndex is a grid position, not a table position.
        Return CType(Me.DataGridview1.Rows(RowIndex).DataBoundItem, DataRowView).Row
    End Function

    Private Sub btnReloadData_Click(sender As Object, e As EventArgs) Handles btnReloadData.Click
        ' Starts as No, so nothing is converted unless one of the prompts returns Yes.
        Dim fRetVal As MsgBoxResult = MsgBoxResult.No
        'Gegebenfalls Bearbeitung abschliessen
        Me.DataGridview1.EndEdit()
        ' If EndEdit could not commit the cell, for example because CellValidating rejected it,
        ' the cell is still in edit mode. The pending input is then dropped so the conversion does
        ' not run with a half-edited cell.
        If Me.DataGridview1.CurrentCell IsNot Nothing AndAlso Me.DataGridview1.CurrentCell.IsInEditMode Then Me.DataGridview1.CancelEdit()

        ' Existing bookings, with their manual changes and splits, are replaced only after the
        ' second prompt.
        Dim AccountingData As DataView = GetAccountingData()
        ' With no table or no rows, message 502850 is shown; otherwise 502851. Both get the period
        ' text and SourceText, e.g. "Kassendaten" for cash data.
        If AccountingData Is Nothing OrElse AccountingData.Count = 0 Then
            fRetVal = MyConverter.Messenger.Message(502850).Show(MyStore.CurrentPeriodText, SourceText)
        Else
            fRetVal = MyConverter.Messenger.Message(502851).Show(MyStore.CurrentPeriodText, SourceText)
        End If
        ' Any answer other than Yes leaves the bookings untouched.
        If fRetVal = MsgBoxResult.Yes Then DoAccountingBooking()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' Forces the pending cell edit to be checked and committed first. If it is invalid,
        ' nothing is exported and the focus stays in the cell.
        If Not IsGridInputValid() Then Exit Sub

        ' The export methods show their own error messages.
        Dim fSucceeded As Boolean
        If IsCashData Then
            fSucceeded = MyStore.ToshibaTec.Cash.ExportCashAccountingData(True)
        Else
            fSucceeded = MyStore.ZalbeVia.ExportAccountingData(True)
        End If
        'Überschriftinformationen neu einsetzen:
        ShowHeaderInfo()
        ' ShowHeaderInfo has just refreshed lblExportFileName, so the success message shows the
        ' new file name and booking count. The header is refreshed after a failed export too.
        If fSucceeded Then MyConverter.Messenger.Message(502853).Show(lblExportFileName.Text)
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' Same commit check as the export, so the worksheet does not receive a cell value that is
        ' still being edited.
        If Not IsGridInputValid() Then Exit Sub
        Try
            Tools.DataGridViewToExcel(Me.DataGridview1, True)
        Catch ex As Exception
            ' Any exception from the Excel transfer is reported with its message and stack trace
            ' instead of ending the application.
            MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Rebuilt from the grid on every print, so the list follows the current sort order and
        ' manual corrections.
        FitProtocolDocument()
        MyProtocolDocument.Print()
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        FitProtocolDocument()
        ' The preview window takes the form's current screen bounds.
        MyProtocolDocument.Size = Me.Bounds
        MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPageSetup_Click(sender As Object, e As EventArgs) Handles btnPageSetup.Click
        ' The settings stay in MyProtocolDocument for the life of the form and apply to later
        ' prints and previews.
        MyProtocolDocument.PageSetup()
    End Sub

    Private Sub btnShowProtoCol_Click(sender As Object, e As EventArgs) Handles btnShowProtoCol.Click
        ' Shown modally for the same data type. It is disposed explicitly because closing a form
        ' opened with ShowDialog does not dispose it.
        Dim newfrmStoreAccountingDataProtocol As New frmStoreAccountingDataProtocol(MyDataType)
        newfrmStoreAccountingDataProtocol.Converter = MyConverter
        newfrmStoreAccountingDataProtocol.ShowDialog()
        newfrmStoreAccountingDataProtocol.Dispose()
    End Sub

    Private Sub btnSplit_Click(sender As Object, e As EventArgs) Handles btnSplit.Click
        ' OrElse tests CurrentRow first; it is Nothing when the grid has no rows. IsGridInputValid
        ' then commits the current cell so the split reads the corrected values.
        If Me.DataGridview1.CurrentRow Is Nothing OrElse Not IsGridInputValid() Then Exit Sub
        SplitBooking(Me.DataGridview1.CurrentRow.Index)
    End Sub

    Private Sub btnKeyCodes_Click(sender As Object, e As EventArgs) Handles btnKeyCodes.Click
        ' Only the converter is passed. The button is visible only for cash data, as set in the
        ' constructor.
        Dim newfrmStoreCashAccountingKeycodes As New frmStoreCashAccountingKeycodes(MyConverter)
        newfrmStoreCashAccountingKeycodes.ShowDialog()
        newfrmStoreCashAccountingKeycodes.Dispose()
    End Sub

    Private Sub MyStore_SelectedStoreChanged(ByVal StorStoreNo As Integer) Handles MyStore.SelectedStoreChanged
        ' Reuses the Shown handler to rebuild the grid. It reads MyConverter.Store again and so
        ' shows the newly selected store. fAskForReload is already False by then, so no creation
        ' prompt follows.
        frmStoreAccountingData_Shown(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The menu is rebuilt on every right click: one entry for each kind of data the booking was
    ''' made from, and the split.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) _
                                             Handles DataGridview1.CellMouseClick
        ' Closing and clearing first removes a menu left from an earlier click. A left click ends
        ' here with an empty, closed menu.
        Me.MyGridContextMenue.Close()
        Me.MyGridContextMenue.Items.Clear()
        ' RowIndex -1 is the header row, which has no booking behind it.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            Me.GridContextMenuOpenRow = e.RowIndex
            Dim BookingRow As DataRow = GetBookingRow(e.RowIndex)
            If IsCashData Then
                ' A source ID of -1 means the booking has no data from that file, so no entry is
                ' added. For example, a booking with a D/T file ID and -1 in the other three gets
                ' only "Kassendaten" and the split entry. The Names must match the Case labels in
                ' ItemClicked.
                If Convert.ToInt32(BookingRow("D_T_FileID")) <> -1 Then Me.MyGridContextMenue.Items.Add("Kassendaten (D/T-File)").Name = "D_T-File"
                If Convert.ToInt32(BookingRow("A_FileID")) <> -1 Then Me.MyGridContextMenue.Items.Add("PettyCash (A-File)").Name = "A-File"
                If Convert.ToInt32(BookingRow("L_FileID")) <> -1 Then Me.MyGridContextMenue.Items.Add("Einnahmen/Ausgaben (L-File)").Name = "L-File"
                If Convert.ToInt32(BookingRow("R_FileID")) <> -1 Then Me.MyGridContextMenue.Items.Add("Kartenzahlungen (R-File)").Name = "R-File"
            ElseIf Convert.ToInt32(BookingRow("ZalbeViaInvoiceID")) <> -1 Then
                Me.MyGridContextMenue.Items.Add("ZalbeVia-Rechnung").Name = "Invoice"
            End If
            ' The split is offered for every booking, whatever its sources.
            Me.MyGridContextMenue.Items.Add("Buchung aufteilen ...").Name = "Split"
            ' Cursor.Position is in screen coordinates, which is what Show expects here.
            Me.MyGridContextMenue.Show(Cursor.Position)
        End If
    End Sub

    Private Sub MyGridContextMenue_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MyGridContextMenue.ItemClicked
        Me.MyGridContextMenue.Close()
        ' Uses the stored row index, because the menu event carries no grid position.
        Dim BookingRow As DataRow = GetBookingRow(Me.GridContextMenuOpenRow)
        ' The source data carry the ID of the booking made from them; a split part keeps that ID
        ' in SplitID.
        Dim AccountingDataID As Integer = Convert.ToInt32(BookingRow("AccountingDataID"))
        ' For example, a part with AccountingDataID 57 and SplitID 12 opens the source data of
        ' booking 12.
        If Convert.ToInt32(BookingRow("SplitID")) <> -1 Then AccountingDataID = Convert.ToInt32(BookingRow("SplitID"))
        ' Caption for the source views, e.g. "Buchung vom …, 1.234,50, Miete" for an amount of
        ' 1234.5 under a German culture. The number format groups thousands and shows two
        ' decimals.
        Dim FilterInfo As String = "Buchung vom " & Format(BookingRow("Date"), "dd.MM.yyyy") & ", " &
                                   Format(BookingRow("Amount"), "#,##0.00") & ", " & BookingRow("BookingText").ToString
        Select Case e.ClickedItem.Name
            Case "D_T-File"
                Dim newfrmStore_D_T_File As New frmStore_D_T_File
                newfrmStore_D_T_File.Converter = MyConverter
                ' Each file view gets the converter and the filter before ShowDialog, and is
                ' disposed afterwards because ShowDialog does not dispose it.
                newfrmStore_D_T_File.Filter(AccountingDataID, FilterInfo)
                newfrmStore_D_T_File.ShowDialog()
                newfrmStore_D_T_File.Dispose()
            Case "A-File"
                Dim newfrmStore_A_File As New frmStore_A_File
                newfrmStore_A_File.Converter = MyConverter
                newfrmStore_A_File.Filter(AccountingDataID, FilterInfo)
                newfrmStore_A_File.ShowDialog()
                newfrmStore_A_File.Dispose()
            Case "L-File"
                Dim newfrmStore_L_File As New frmStore_L_File
                newfrmStore_L_File.Converter = MyConverter
                newfrmStore_L_File.Filter(AccountingDataID, FilterInfo)
                newfrmStore_L_File.ShowDialog()
                newfrmStore_L_File.Dispose()
            Case "R-File"
                Dim newfrmStore_R_File As New frmStore_R_File
                newfrmStore_R_File.Converter = MyConverter
                newfrmStore_R_File.Filter(AccountingDataID, FilterInfo)
                newfrmStore_R_File.ShowDialog()
                newfrmStore_R_File.Dispose()
            Case "Invoice"
                Dim newfrmStoreZalbeViaInvoiceData As New frmStoreZalbeViaInvoiceData
                newfrmStoreZalbeViaInvoiceData.Converter = MyConverter
                ' The invoice view is given the invoice ID from the booking, not the booking ID.
                newfrmStoreZalbeViaInvoiceData.ShowInvoice(Convert.ToInt32(BookingRow("ZalbeViaInvoiceID")))
                newfrmStoreZalbeViaInvoiceData.ShowDialog()
                newfrmStoreZalbeViaInvoiceData.Dispose()
            Case "Split"
                ' Same split as the toolbar button. It works on the right-clicked row rather than
                ' the current row, and without the commit check of IsGridInputValid.
                SplitBooking(Me.GridContextMenuOpenRow)
        End Select
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) _
                                             Handles DataGridview1.CellValidating
        e.Cancel = False
        ' While a save runs, the cell is neither checked nor held, so a rewrite of the data cannot
        ' trigger messages.
        If IsSaving Then Exit Sub
        ' Only changed cells are checked, so leaving an unchanged cell never blocks the user.
        ' IsCellValid shows the message itself; a nonzero number cancels, which keeps the focus in
        ' the cell.
        If Me.DataGridview1.IsCurrentCellDirty AndAlso IsCellValid(Me.DataGridview1.CurrentCell) > 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub DataGridView1_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) _
                                          Handles DataGridview1.CellParsing
        If IsSaving Then Exit Sub
        Select Case Me.DataGridview1.Columns(e.ColumnIndex).Name
            Case "Account", "ContraAccount"
                ' As in the split dialog, an entered account not longer than the impersonal
                ' account length gets the account prolongation, like the converted bookings.
                Dim tmpAccount As String = e.Value.ToString.Trim
                Dim AccountNo As Integer
                ' Example: with ImpersonalAccountsLength 4 and prolongation "00", the entry "4711"
                ' becomes 471100. "471100" is longer than 4 and is parsed by the grid as typed. If
                ' the joined text does not fit an Integer, TryParse fails and the grid's own
                ' parsing applies.
                If tmpAccount.Length <= MyStore.AccountingProperties.ImpersonalAccountsLength AndAlso
                   Integer.TryParse(tmpAccount & MyStore.AccountingProperties.AccountProlongation, AccountNo) Then
                    e.Value = AccountNo
                    ' ParsingApplied tells the grid to take e.Value as it is and skip its own
                    ' conversion.
                    e.ParsingApplied = True
                End If
        End Select
    End Sub

    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError
        ' With this handler in place the grid shows no default error dialog. A failed conversion
        ' or commit is cancelled silently.
        e.Cancel = True
    End Sub

    Private Sub frmStoreAccountingData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Set first, so a Shown rebuild triggered while closing, for example by a store change,
        ' does nothing.
        FormIsClosing = True
        'Änderungen aufgrund der manuellen Eingaben übernehmen:
        Dim AccountingData As DataView = GetAccountingData()
        ' Makes the manual corrections the table's accepted state, so its rows carry no pending
        ' changes afterwards. The table is Nothing when no conversion has run yet.
        If AccountingData IsNot Nothing Then AccountingData.Table.AcceptChanges()
        MyProtocolDocument.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the grid from scratch. It also runs again after a store change, a conversion and a
    ''' split. Nothing happens while a save is running or the form is closing.
    ''' </summary>
    Private Sub frmStoreAccountingData_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Keine Anzeige wenn gerade ein Speicherprozess läuft und FormIsClosing
        If IsSaving = False And FormIsClosing = False Then
            ' Taken from the converter on every rebuild, so after a store change the new store's
            ' bookings are shown.
            MyStore = MyConverter.Store
            If IsCashData Then
                Me.Text = "Kassenbuchungen Store " & MyStore.StoreNo.ToString
            Else
                Me.Text = "ZalbeVia-Buchungen Store " & MyStore.StoreNo.ToString
            End If
            ShowHeaderInfo()
            With Me.DataGridview1
                ' Only the columns added below appear. Unbinding and clearing first keeps a
                ' repeated rebuild from duplicating columns.
                .AutoGenerateColumns = False
                .DataSource = Nothing
                .Columns.Clear()
                .MultiSelect = False
            End With
            Dim AccountingData As DataView = GetAccountingData()
            If AccountingData IsNot Nothing Then
                ' AddGridColumn binds each column by DataPropertyName, so adding the columns after
                ' setting the DataSource still fills them.
                Me.DataGridview1.DataSource = AccountingData
                ' Accounts, tax keys and text may be corrected; the rest comes from the source
                ' data and changes only through the split.
                AddGridColumn("Date", "Datum", "dd.MM.yyyy", True, DataGridViewContentAlignment.MiddleLeft)
                AddGridColumn("Amount", "Betrag", "#,##0.00", True, DataGridViewContentAlignment.MiddleRight)
                AddGridColumn("Currency", "Währung", "", True, DataGridViewContentAlignment.MiddleLeft)
                AddGridColumn("Account", "Konto", "", False, DataGridViewContentAlignment.MiddleRight)
                AddGridColumn("TaxKeyAccount", "St.-Schl." & vbCrLf & "Konto", "", False, DataGridViewContentAlignment.MiddleRight)
                AddGridColumn("ContraAccount", "Gegenkonto", "", False, DataGridViewContentAlignment.MiddleRight)
                AddGridColumn("TaxKeyContraAccount", "St.-Schl." & vbCrLf & "Gegenkonto", "", False, DataGridViewContentAlignment.MiddleRight)
                AddGridColumn("TaxCodeContraAccount", "St.-Code" & vbCrLf & "Gegenkonto", "", True, DataGridViewContentAlignment.MiddleRight)
                ' The cost columns are shown only for stores with cost centres. SplitBooking still
                ' reads CostCenter and CostUnit from the row in every case.
                If MyStore.HasCostCenter Then
                    AddGridColumn("CostCenter", "Kosten-" & vbCrLf & "stelle", "", True, DataGridViewContentAlignment.MiddleRight)
                    AddGridColumn("CostUnit", "Kosten-" & vbCrLf & "träger", "", True, DataGridViewContentAlignment.MiddleRight)
                End If
                AddGridColumn("DocNo1", "Beleg-Nr. 1", "", True, DataGridViewContentAlignment.MiddleLeft)
                AddGridColumn("DocNo2", "Beleg-Nr. 2", "", True, DataGridViewContentAlignment.MiddleLeft)
                AddGridColumn("BookingText", "Buchungstext", "", False, DataGridViewContentAlignment.MiddleLeft)
                ' The VAT rate column appears only for invoice bookings.
                If Not IsCashData Then AddGridColumn("VATPercent", "USt.-Satz", "0.00", True, DataGridViewContentAlignment.MiddleRight)
                ' Sized once, after all columns exist, to fit headers and contents.
                Me.DataGridview1.AutoResizeColumns()
            End If

            ' Creating the bookings is offered only once per form instance, when there are none.
            If Me.fAskForReload Then
                ' Reset before the prompt: DoAccountingBooking calls Shown again, and this
                ' prevents a second prompt inside that call.
                Me.fAskForReload = False
                If AccountingData Is Nothing OrElse AccountingData.Count = 0 Then
                    If MyConverter.Messenger.Message(502850).Show(MyStore.CurrentPeriodText, SourceText) = MsgBoxResult.Yes Then DoAccountingBooking()
                End If
            End If
        End If
    End Sub

    Private Sub AddGridColumn(ByVal ColumnName As String, ByVal HeaderText As String, ByVal CellFormat As String,
                              ByVal fReadOnly As Boolean, ByVal Alignment As DataGridViewContentAlignment)
        ' The column Name equals the data column name. CellParsing, IsCellValid and the protocol
        ' select on these names.
        Dim NewColumn As New DataGridViewTextBoxColumn With {.Name = ColumnName, .HeaderText = HeaderText, .DataPropertyName = ColumnName}
        With NewColumn
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = Alignment
            ' For example, "#,##0.00" turns an Amount of 1234.5 into 1,234.50 or 1.234,50,
            ' depending on the current culture.
            .DefaultCellStyle.Format = CellFormat
            ' An emptied text cell is written back as "" rather than DBNull.
            .DefaultCellStyle.DataSourceNullValue = ""
            ' fReadOnly True locks the column against editing in the grid.
            .ReadOnly = fReadOnly
        End With
        Me.DataGridview1.Columns.Add(NewColumn)
    End Sub

    Private Sub ShowHeaderInfo()
        Dim PeriodYear As Integer
        Dim ImportDate As DateTime
        Dim ExportDate As DateTime
        Dim ExportFileName As String
        Dim ExportedBookingsCount As Integer
        If IsCashData Then
            ' Cash data take the import log from the data provider and the export log from the
            ' cash part. Invoice data take both logs from their own object.
            PeriodYear = MyStore.ToshibaTec.DataProvider.ImportLog.PeriodYear
            ImportDate = MyStore.ToshibaTec.DataProvider.ImportLog.ImportDate
            ExportDate = MyStore.ToshibaTec.Cash.ExportLog.ExportDate
            ExportFileName = MyStore.ToshibaTec.Cash.ExportLog.ExportFileName
            ExportedBookingsCount = MyStore.ToshibaTec.Cash.ExportLog.ExportedBookingsCount
        Else
            PeriodYear = MyStore.ZalbeVia.ImportLog.PeriodYear
            ImportDate = MyStore.ZalbeVia.ImportLog.ImportDate
            ExportDate = MyStore.ZalbeVia.ExportLog.ExportDate
            ExportFileName = MyStore.ZalbeVia.ExportLog.ExportFileName
            ExportedBookingsCount = MyStore.ZalbeVia.ExportLog.ExportedBookingsCount
        End If
        ' PeriodYear 0 means no data has been imported.
        If PeriodYear = 0 Then
            lblmportInfo.Text = "Keine Daten geladen."
            lblImportDate.Text = ""
        Else
            lblmportInfo.Text = MyStore.CurrentPeriodText
            ' "G" is the general date format with long time in the current culture.
            lblImportDate.Text = Format(ImportDate, "G")
        End If
        ' Nothing for a DateTime is its default value, which is taken as "no export recorded".
        If ExportDate = Nothing Then
            lblExportDate.Text = "Buchungen wurden noch nicht exportiert."
            lblExportFileName.Text = ""
        Else
            lblExportDate.Text = Format(ExportDate, "G")
            ' For example, file name "X.csv" with 25 bookings shows "X.csv  (25 Buchungen)". Trim
            ' has no effect on an integer's text here.
            lblExportFileName.Text = ExportFileName & "  (" & ExportedBookingsCount.ToString.Trim & " Buchungen)"
        End If
    End Sub

    Private Sub DoAccountingBooking()
        ' Repaints the form and handles pending messages, so the closed prompt is gone before the
        ' conversion blocks the UI thread.
        Me.Refresh()
        Application.DoEvents()
        ' The conversion methods run their own checks and show their own messages.
        Dim fSucceeded As Boolean
        If IsCashData Then
            fSucceeded = MyStore.ToshibaTec.Cash.ConvertCashData(True)
        Else
            fSucceeded = MyStore.ZalbeVia.ConvertInvoices(True)
        End If
        ' The old booking table may be gone even when the conversion failed, so the grid is always
        ' rebuilt.
        Me.frmStoreAccountingData_Shown(Nothing, Nothing)
        If fSucceeded Then
            ' Message 502852 asks, with the period text, whether to open the protocol. Yes opens
            ' it through the button handler.
            If MyConverter.Messenger.Message(502852).Show(MyStore.CurrentPeriodText) = MsgBoxResult.Yes Then btnShowProtoCol_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Splits one booking through dlgAccountingSplit. Each part becomes a new booking that keeps
    ''' date, document numbers and source links of the booking and carries its ID in SplitID; the
    ''' booking keeps the rest of the amount and is removed when nothing is left.
    ''' </summary>
    Private Sub SplitBooking(ByVal RowIndex As Integer)
        Dim BookingRow As DataRow = GetBookingRow(RowIndex)
        ' The side that is not the cash account is split; ZalbeVia bookings have the creditor as
        ' account, so their contra account is split.
        Dim fFillAccount As Boolean = False
        If IsCashData Then
            ' The cash account number plus prolongation, as text. For example, cash account 1000
            ' with prolongation "00" gives "100000". If the booking's ContraAccount is 100000, the
            ' parts replace Account; otherwise they replace ContraAccount. For invoice data
            ' fFillAccount stays False.
            Dim CashAccount As String = MyStore.ToshibaTec.Cash.GetCashAccountNo(False).ToString & MyStore.AccountingProperties.AccountProlongation
            fFillAccount = (BookingRow("ContraAccount").ToString = CashAccount)
        End If
        Dim newdlgAccountingSplit As New dlgAccountingSplit(MyConverter, Convert.ToDouble(BookingRow("Amount")), Convert.ToDateTime(BookingRow("Date")),
                                                            BookingRow("DocNo1").ToString, BookingRow("DocNo2").ToString,
                                                            BookingRow("CostCenter").ToString, BookingRow("CostUnit").ToString,
                                                            BookingRow("BookingText").ToString, fFillAccount, IsCashData)
        ' OK with an empty part list changes nothing, and the dialog is still disposed at the end.
        If newdlgAccountingSplit.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso newdlgAccountingSplit.SplitBookings.Count > 0 Then
            Dim SplitID As Integer = Convert.ToInt32(BookingRow("AccountingDataID"))
            ' Splitting a part again links the new parts to the first booking, not to the part.
            ' For example, splitting part 57 with SplitID 12 gives new parts with SplitID 12.
            If Convert.ToInt32(BookingRow("SplitID")) <> -1 Then SplitID = Convert.ToInt32(BookingRow("SplitID"))
            Dim MyAccountingConverterBasics As New AccountingConverterBasics
            Dim SplitSum As Double = 0
            For Each Part As dlgAccountingSplit.SplitBooking In newdlgAccountingSplit.SplitBookings
                ' Each part starts with all account and tax values of the booking. Only the side
                ' chosen by MyFillAccount is replaced, and only that side's tax key. A tax code
                ' exists only for the contra side.
                Dim Account As Integer = Convert.ToInt32(BookingRow("Account"))
                Dim TaxKeyAccount As String = BookingRow("TaxKeyAccount").ToString
                Dim ContraAccount As Integer = Convert.ToInt32(BookingRow("ContraAccount"))
                Dim TaxKeyContraAccount As String = BookingRow("TaxKeyContraAccount").ToString
                Dim TaxCodeContraAccount As String = BookingRow("TaxCodeContraAccount").ToString
                If Part.MyFillAccount Then
                    Account = Part.Account
                    TaxKeyAccount = Part.TaxKey
                Else
                    ContraAccount = Part.Account
                    TaxKeyContraAccount = Part.TaxKey
                    TaxCodeContraAccount = Part.TaxCode
                End If
                ' Without cost centres the dialog has no such columns and the parts keep the
                ' booking's; an empty text also keeps the booking's.
                Dim CostCenter As String = BookingRow("CostCenter").ToString
                Dim CostUnit As String = BookingRow("CostUnit").ToString
                If MyStore.HasCostCenter Then
                    CostCenter = Part.CostCenter
                    CostUnit = Part.CostUnit
                End If
                Dim BookingText As String = BookingRow("BookingText").ToString
                ' A blank part text keeps the booking's text.
                If Part.BookingText.Trim.Length > 0 Then BookingText = Part.BookingText

                Dim NewID As Integer
                If IsCashData Then
                    ' The part is added to the same table the grid shows. All four source file IDs
                    ' are copied, so the part's context menu offers the same source views as the
                    ' booking.
                    NewID = MyAccountingConverterBasics.AddToshibaCashRow(BookingRow.Table, Convert.ToInt32(BookingRow("StoreID")), Convert.ToInt32(BookingRow("AccountingTemplateID")),
                                                                          Convert.ToDateTime(BookingRow("Date")), Part.Amount, BookingRow("Currency").ToString,
                                                                          TaxCodeContraAccount, TaxKeyContraAccount, ContraAccount, TaxKeyAccount, Account,
                                                                          CostCenter, CostUnit, BookingRow("DocNo1").ToString, BookingRow("DocNo2").ToString, BookingText,
                                                                          Convert.ToInt32(BookingRow("D_T_FileID")), Convert.ToInt32(BookingRow("A_FileID")),
                                                                          Convert.ToInt32(BookingRow("L_FileID")), Convert.ToInt32(BookingRow("R_FileID")))
                Else
                    NewID = MyAccountingConverterBasics.AddZalbeViaRow(BookingRow.Table, Convert.ToInt32(BookingRow("StoreID")), Convert.ToDateTime(BookingRow("Date")), Part.Amount,
                                                                       TaxCodeContraAccount, TaxKeyContraAccount, ContraAccount, TaxKeyAccount, Account,
                                                                       CostCenter, CostUnit, BookingRow("DocNo1").ToString, BookingRow("DocNo2").ToString, BookingText,
                                                                       Convert.ToInt32(BookingRow("ZalbeViaInvoiceID")), Convert.ToDecimal(BookingRow("VATPercent")))
                End If
                ' The new row is found by the ID the add method returns, and the root ID is
                ' written into it afterwards.
                BookingRow.Table.Select("AccountingDataID=" & NewID.ToString)(0)("SplitID") = SplitID
                SplitSum += Part.Amount
            Next
            ' Rounding to cents removes binary remainders. For example, 100 split into 30 and 50
            ' leaves 20 on the booking. 100 split into 33.33 and 66.67 leaves a tiny difference
            ' that rounds to 0, so the booking is deleted.
            Dim RestAmount As Double = Math.Round(Convert.ToDouble(BookingRow("Amount")) - SplitSum, 2)
            ' The table is captured before the row is deleted, so AcceptChanges is reached without
            ' going through the deleted row.
            Dim AccountingTable As DataTable = BookingRow.Table
            If RestAmount = 0 Then
                BookingRow.Delete()
            Else
                BookingRow("Amount") = RestAmount
            End If
            ' Removes the deleted row for good and marks the new and changed rows as unchanged, as
            ' FormClosing does for manual edits.
            AccountingTable.AcceptChanges()
            ' Rebuilds the grid so the parts and the reduced or removed booking appear.
            frmStoreAccountingData_Shown(Nothing, Nothing)
        End If
        ' Reached whether the dialog ended with OK or not.
        newdlgAccountingSplit.Dispose()
    End Sub

    ''' <summary>
    ''' Ends the edit of the current cell by moving the focus to txtDummy. If the cell value was
    ''' changed, Validating runs; if the input is invalid, the focus stays in the grid and False
    ''' is returned.
    ''' </summary>
    Private Function IsGridInputValid() As Boolean
        Dim fIsReady As Boolean = True
        ' A zero-size box cannot be seen, but once Visible is True it can take the focus; an
        ' invisible control cannot.
        txtDummy.Width = 0
        txtDummy.Height = 0
        Me.txtDummy.Visible = True
        Me.txtDummy.Focus()
        ' Moving the focus out of the grid runs its cell validation. If CellValidating cancels,
        ' the focus stays in the grid, txtDummy never gets it, and False is returned.
        If Not Me.txtDummy.Focused Then
            fIsReady = False
        Else
            ' Gives the focus back to the grid once the edit has been committed.
            Me.DataGridview1.Focus()
        End If
        Me.txtDummy.Visible = False
        Return fIsReady
    End Function

    ''' <summary>
    ''' Checks an edited cell with the rules of the split dialog and shows the message; returns its
    ''' number, 0 when the input is valid.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer
        Dim iRc As Integer = 0
        Dim ColumnName As String = Me.DataGridview1.Columns(dgc.ColumnIndex).Name
        ' EditedFormattedValue is the text in the editor, checked before it is written to the row.
        Dim CellText As String = dgc.EditedFormattedValue.ToString.Trim
        Select Case ColumnName
            Case "Account", "ContraAccount"
                ' Allowed range is 1 to 9999999. Blank gives 316, "abc" gives 318, and "0" or
                ' "12345678" gives 317.
                Select Case Tools.IsNumericValueValid(CellText, GetType(System.Int32), 1, 9999999)
                    Case Tools.IsNumericValueValidResult.IsEmpty
                        iRc = 316
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        iRc = 318
                    Case Tools.IsNumericValueValidResult.OutOfRange, Tools.IsNumericValueValidResult.IsZero
                        iRc = 317
                End Select
            Case "TaxKeyAccount", "TaxKeyContraAccount"
                ' Blank is allowed.
                Select Case Tools.IsNumericValueValid(CellText, GetType(System.Int32), 0, 999)
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        iRc = 315
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        iRc = 314
                End Select
            Case "BookingText"
                ' The text limit depends on MyConverter.AccountingSystem and the export format.
                ' With format ID 2 in the first system, a 31-character text gives 354. The last
                ' system also rejects an empty text. Systems not listed here set no limit.
                Select Case MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        If MyConverter.GeneralProperties.AccountingExportFormatID = 1 AndAlso CellText.Length > 60 Then iRc = 502689
                        If MyConverter.GeneralProperties.AccountingExportFormatID = 2 AndAlso CellText.Length > 30 Then iRc = 354
                    Case "SBW-Rewe 32"
                        If CellText.Length > 250 Then iRc = 355
                    Case "Sage Office Line"
                        If CellText.Length = 0 Or CellText.Length > 30 Then iRc = 502654
                End Select
        End Select
        If iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show(If(ColumnName = "Account", "Konto", "Gegenkonto"))
        Return iRc
    End Function

    ''' <summary>
    ''' Builds the booking list in the order of the grid: one line per booking and the total of
    ''' the amounts.
    ''' </summary>
    Private Sub FitProtocolDocument()
        'Protokolldokument anpassen
        Dim DataText As String = If(IsCashData, "Kassenbuchungen", "ZalbeVia-Buchungen")
        Using ProtocolTable As New DataTable
            ProtocolTable.Columns.Add(New DataColumn("Protocoltext", GetType(String)))
            ' The heading line uses the same padding as the data lines, so the columns line up
            ' under their captions.
            ProtocolTable.Rows.Add(BookingLine("Datum", "Betrag", "Konto", "BU", "Gegenkonto", "BU", "Beleg-Nr. 1", "Buchungstext"))
            Dim SumAmount As Double = 0
            ' Walks the grid rather than the table, so the list follows the grid's sort order.
            For Each r As DataGridViewRow In Me.DataGridview1.Rows
                Dim BookingRow As DataRow = GetBookingRow(r.Index)
                ' The total adds the row values, not their formatted text, so formatting cannot
                ' round it.
                SumAmount += Convert.ToDouble(BookingRow("Amount"))
                ProtocolTable.Rows.Add(BookingLine(Format(BookingRow("Date"), "dd.MM.yyyy"), Format(BookingRow("Amount"), "#,##0.00"),
                                                   BookingRow("Account").ToString, BookingRow("TaxKeyAccount").ToString,
                                                   BookingRow("ContraAccount").ToString, BookingRow("TaxKeyContraAccount").ToString,
                                                   BookingRow("DocNo1").ToString, BookingRow("BookingText").ToString))
            Next
            ' The closing line puts the total in the amount column and leaves the other columns
            ' blank.
            ProtocolTable.Rows.Add(BookingLine("Summe", Format(SumAmount, "#,##0.00"), "", "", "", "", "", ""))
            ProtocolTable.AcceptChanges()
            Me.MyProtocolDocument.Title = "Buchungsliste " & DataText & " Store " & MyStore.StoreNo.ToString _
                                          & ", Abrechnungszeitraum " & MyStore.CurrentPeriodText
            ' An unfiltered view of all lines. "Protocoltext" names the single column the document
            ' prints.
            Using dv As New DataView(ProtocolTable, "", "", DataViewRowState.CurrentRows)
                Me.MyProtocolDocument.DataSource(dv, "Liste " & DataText & vbCrLf &
                                                     "Store              : " & MyStore.StoreNo.ToString & vbCrLf &
                                                     "Abrechnungszeitraum: " & MyStore.CurrentPeriodText,
                                                     "Protocoltext")
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' One line of the booking list in fixed columns, e.g. "01.03.2024       1.234,50     10000  ..."
    ''' </summary>
    Private Function BookingLine(ByVal BookingDate As String, ByVal Amount As String, ByVal Account As String, ByVal TaxKeyAccount As String,
                                 ByVal ContraAccount As String, ByVal TaxKeyContraAccount As String, ByVal DocNo1 As String, ByVal BookingText As String) As String
        ' Column widths are: date 10, left-aligned; amount 14, right-aligned; accounts 10; tax
        ' keys 3; document number 12, left-aligned; text unpadded. Longer values are not cut and
        ' push the later columns right. For example, "1.234,50" gets 6 leading spaces.
        Return BookingDate.PadRight(10) & " " & Amount.PadLeft(14) & " " & Account.PadLeft(10) & " " & TaxKeyAccount.PadLeft(3) & " " &
               ContraAccount.PadLeft(10) & " " & TaxKeyContraAccount.PadLeft(3) & " " & DocNo1.PadRight(12) & " " & BookingText
    End Function

    ''' <summary>
    ''' IsSaving stays True from ConverterSaving until ConverterSaved. Shown does nothing in
    ''' between.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' Blocks Shown rebuilds and cell checks until the converter reports the save as finished.
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        ' Ends the block, so later rebuilds and cell checks run again.
        IsSaving = False
    End Sub
End Class
