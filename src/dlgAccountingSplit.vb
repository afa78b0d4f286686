' Splits one booking amount into several part bookings, each with its own amount, account, tax
' fields, optional cost center and cost unit, and text, edited in a grid bound to an in-memory
' DataTable. The constructor builds the table and grid layout, then CalcDiffAmount keeps the open
' difference between the original amount and the split sum current and makes it the default amount
' of the next new row. The grid's validating events call IsCellValid and IsRowValid, which return
' a nonzero message code to keep the user in an invalid cell or row. On OK, FillSplitBookings
' copies the grid rows into the list the caller reads through SplitBookings, while Cancel empties
' that list. Function keys look up account and tax key in the store's key-code table through
' InsertQuickAccount.
Imports ixnoviaUniversal

Class dlgAccountingSplit

    Private MyConverter As Converter
    Private MyStore As Store
    ''' <summary>
    ''' True means the Account column holds the account, False the counter-account; it switches the
    ''' column header and the label passed to account messages.
    ''' </summary>
    Private MyFillAccount As Boolean = True
    Private MyErrorProvider As New System.Windows.Forms.ErrorProvider
    Private MydtSplit As DataTable
    Private MySplitBookings As New List(Of SplitBooking)
    ''' <summary>
    ''' Original amount plus the negated sum of all split amounts, rounded to cents; zero means the
    ''' split is fully distributed.
    ''' </summary>
    Private MyDiffAmount As Double = 0
    ''' <summary>
    ''' Lets RowValidated offer to finish only once per balanced state: it is cleared after asking
    ''' and set again by CalcDiffAmount whenever the difference becomes nonzero.
    ''' </summary>
    Private MyfAskForTakeOver As Boolean = True
    ''' <summary>
    ''' Guards the one-time setup in the Shown handler.
    ''' </summary>
    Private MyfShown As Boolean = False
    ''' <summary>
    ''' Set from the constructor's fShowTaxCode or by ShowKeyCodesButton; it decides the key-code
    ''' button's visibility, which in turn enables function-key capture in the grid.
    ''' </summary>
    Private MyfShowKeyCodes As Boolean = False
    Private MyfShowTaxCodes As Boolean = False

    ''' <summary>
    ''' One result row for the caller; after FillSplitBookings the string fields are never Nothing,
    ''' and CostCenter and CostUnit are empty when the store has no cost centers.
    ''' </summary>
    Friend Structure SplitBooking
        Public MyFillAccount As Boolean
        Public Amount As Double
        Public Account As Integer
        Public TaxCode As String
        Public TaxKey As String
        Public CostCenter As String
        Public CostUnit As String
        Public BookingText As String
    End Structure

    Friend Sub New(ByVal vConverter As Converter, ByVal Amount As Double, ByVal DocDate As Date, ByVal DocNo1 As String, ByVal DocNo2 As String, ByVal CostCenter As String, ByVal CostUnit As String, ByVal BookingText As String, ByVal fMyFillAccount As Boolean, ByVal fShowTaxCode As Boolean)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.
        Me.MyConverter = vConverter
        ' The store decides whether cost center columns exist; the converter supplies the
        ' accounting system string, messages and account settings used throughout.
        Me.MyStore = Me.MyConverter.Store

        ' The amount reaches the rest of the form only through this label text, which
        ' CalcDiffAmount parses back, so this format is part of the calculation path.
        Me.lblAmount.Text = Format(Amount, "###,##0.00")
        Me.lblDocNo1.Text = DocNo1.Trim
        Me.LabelDoc2Info.Visible = True
        Me.lblDocNo2.Visible = True
        lblDocNo2.Text = DocNo2.Trim
        ' For this one accounting system value the second document number and its caption are
        ' hidden.
        If Me.MyConverter.AccountingSystem = "Sage Office Line" Then
            lblDocNo2.Visible = False
            Me.LabelDoc2Info.Visible = False
        End If
        lblDate.Text = Format(DocDate, "dd.MM.yyyy")

        Me.LabelText.Text = BookingText.Trim

        ' Without cost centers the cost labels are hidden, and the text label and the whole form
        ' move left or shrink by 215 pixels to close the gap.
        If Me.MyStore.HasCostCenter = False Then
            Me.LabelCostCenter.Visible = False
            Me.LabelCostCenterInfo.Visible = False
            Me.LabelCostUnitInfo.Visible = False
            Me.LabelCostUnit.Visible = False
            Me.LabelTextInfo.Left -= 215
            Me.LabelText.Left -= 215
            Me.Width = Me.Width - 215
        Else
            Me.LabelCostCenter.Text = CostCenter
            Me.LabelCostUnit.Text = CostUnit
        End If

        Me.MyFillAccount = fMyFillAccount
        ' The same fShowTaxCode flag drives both the tax code column below and the key-code button
        ' shown later.
        Me.MyfShowKeyCodes = fShowTaxCode

        Me.MydtSplit = New DataTable("SplitBookings")

        Dim MycolSplitAmount As New DataColumn("SplitAmount", GetType(System.Double))
        ' Defaults for new rows: amount 0 until CalcDiffAmount replaces it with the open
        ' difference, empty tax fields, and account 0, which CellFormatting shows as a blank cell.
        MycolSplitAmount.DefaultValue = 0
        Me.MydtSplit.Columns.Add(MycolSplitAmount)

        Dim MycolTaxCodeAccount As New DataColumn("TaxCodeAccount", GetType(System.String))
        MycolTaxCodeAccount.DefaultValue = ""
        Me.MydtSplit.Columns.Add(MycolTaxCodeAccount)

        Dim MycolTaxKeyAccount As New DataColumn("TaxKeyAccount", GetType(System.String))
        MycolTaxKeyAccount.DefaultValue = ""
        Me.MydtSplit.Columns.Add(MycolTaxKeyAccount)

        Dim MycolAccount As New DataColumn("Account", GetType(System.Int32))
        MycolAccount.DefaultValue = 0
        Me.MydtSplit.Columns.Add(MycolAccount)

        ' The cost columns take the header's cost center and cost unit as defaults, so each new
        ' split row inherits them unless edited.
        If Me.MyStore.HasCostCenter Then
            Dim MycolCostCenter As New DataColumn("CostCenter", GetType(System.String))
            MycolCostCenter.DefaultValue = CostCenter
            MycolCostCenter.AllowDBNull = True
            Me.MydtSplit.Columns.Add(MycolCostCenter)

            Dim MycolCostUnit As New DataColumn("CostUnit", GetType(System.String))
            MycolCostUnit.DefaultValue = CostUnit
            MycolCostUnit.AllowDBNull = True
            Me.MydtSplit.Columns.Add(MycolCostUnit)
        End If

        Dim MycolBookingText As New DataColumn("BookingText", GetType(System.String))
        MycolBookingText.DefaultValue = ""
        Me.MydtSplit.Columns.Add(MycolBookingText)

        Me.MydtSplit.AcceptChanges()

        With Me.DataGridView1
            ' Binding generates one grid column per table column with the same name, so every
            ' lookup by name below depends on the names above, and CostCenter and CostUnit exist
            ' only when HasCostCenter is true.
            .DataSource = MydtSplit
            .RowTemplate.MinimumHeight = 25
            .CellBorderStyle = DataGridViewCellBorderStyle.Single

            Dim dgvColumn As DataGridViewColumn = Nothing

            'Spalte SplitAmount
            dgvColumn = .Columns("SplitAmount")
            dgvColumn.HeaderText = "Aufteilungsbetrag"
            dgvColumn.DefaultCellStyle.Format = "###,##0.00"
            dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Spalte TaxCodeAccount
            If fShowTaxCode Then
                dgvColumn = .Columns("TaxCodeAccount")
                dgvColumn.HeaderText = "St. Art."
                dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dgvColumn.Width = 60
                dgvColumn.Visible = True
                ' The tax code column appears only when fShowTaxCode is set and the dialog is not
                ' in fill-account mode.
                If fMyFillAccount Then dgvColumn.Visible = False
                dgvColumn = Nothing
            Else
                .Columns("TaxCodeAccount").Visible = False
            End If

            'Spalte TaxKeyAccount
            dgvColumn = .Columns("TaxKeyAccount")
            dgvColumn.HeaderText = "St. Schl."
            dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvColumn.Width = 60
            dgvColumn.Visible = True
            ' In fill-account mode the tax key column is hidden, except for the one accounting
            ' system value named here, where it stays visible.
            If fMyFillAccount AndAlso MyConverter.AccountingSystem <> "SBW-Rewe 32" Then dgvColumn.Visible = False
            dgvColumn = Nothing

            'Spalte Account
            dgvColumn = .Columns("Account")
            dgvColumn.HeaderText = "Konto"
            ' Reads the field assigned from fMyFillAccount above, so the header matches the mode.
            If MyFillAccount = False Then dgvColumn.HeaderText = "Geg.-Konto"
            dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvColumn = Nothing

            If Me.MyStore.HasCostCenter Then
                'Spalte CostCenter
                dgvColumn = .Columns("CostCenter")
                dgvColumn.HeaderText = "Kosten-" & vbCrLf & "stelle"
                dgvColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dgvColumn.MinimumWidth = 40

                'Spalte CostUnit
                dgvColumn = .Columns("CostUnit")
                dgvColumn.HeaderText = "Kosten-" & vbCrLf & "träger"
                dgvColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dgvColumn.MinimumWidth = 40
            End If

            'Spalte BookingText
            dgvColumn = .Columns("BookingText")
            dgvColumn.HeaderText = "Abweichender Buchungstext"
            dgvColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvColumn.Width = 270

        End With

        ' With no rows yet the difference equals the full amount, so the first new row proposes
        ' it: for an amount of 100,00 the first row starts at 100,00.
        Me.CalcDiffAmount()
        Me.SetDiffAmountLabel()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Commits a cell still being edited so FillSplitBookings reads its typed value rather than
        ' the previous one.
        Me.DataGridView1.EndEdit()
        Me.FillSplitBookings()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' An emptied list tells the caller that no split was accepted.
        Me.MySplitBookings.Clear()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDeleteRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRow.Click
        ' Validation is switched off so an invalid cell or row in progress cannot block its own
        ' deletion.
        Me.DataGridView1.CausesValidation = False
        Dim RowIndex As Integer = -1
        Try
            RowIndex = Me.DataGridView1.CurrentRow.Index

            ' The pending edit is discarded first; the row is removed only if the current row is
            ' still the one noted before, so a changed current row is left alone.
            Me.DataGridView1.CancelEdit()
            Me.DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)

            If Me.DataGridView1.CurrentRow.Index = RowIndex Then
                Me.DataGridView1.Rows.Remove(Me.DataGridView1.CurrentRow)
            End If
        Catch ex As Exception
            'keine Aktion, Exception einfach unterdrücken
        End Try
        Me.DataGridView1.CausesValidation = True
    End Sub

    Private Sub btnInsertRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertRow.Click
        Try
            ' Selects the first cell of the grid's last row; errors such as an empty grid are
            ' ignored.
            Me.DataGridView1.Rows(Me.DataGridView1.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0).Selected = True
        Catch ex As Exception
            'keine Aktion, Exception einfach unterdrücken
        End Try
    End Sub

    Private Sub btnKeyCodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyCodes.Click
        ' Opens the key-code maintenance form modally and disposes it afterwards, since a form
        ' shown with ShowDialog is not disposed by closing it.
        Dim MydlgCashExportPropertiesKeyCodes As New frmStoreCashAccountingKeycodes(Me.MyConverter)
        MydlgCashExportPropertiesKeyCodes.ShowDialog()
        MydlgCashExportPropertiesKeyCodes.Dispose()
    End Sub

    Private Sub dlgAccountingSplit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the table is disposed; the SplitBookings list is a separate object and stays
        ' readable by the caller after the dialog closes.
        Me.MydtSplit.Dispose()
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Only Account and TaxKeyAccount are changed: a value that parses as integer 0 is shown as
        ' an empty cell, so the 0 defaults look blank; all other values keep normal formatting.
        e.FormattingApplied = False

        If e.Value IsNot Nothing Then
            Select Case Me.DataGridView1.Columns(e.ColumnIndex).Name.ToUpper
                Case ""
                Case "ACCOUNT", "TAXKEYACCOUNT"
                    Dim test As Integer
                    If Integer.TryParse(e.Value.ToString, test) Then
                        If test = 0 Then
                            e.Value = ""
                            e.FormattingApplied = True
                        End If
                    End If
            End Select
        End If
    End Sub

    Private Sub DataGridView1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValidated
        ' Each validated amount edit recalculates the difference and the default for the next new
        ' row.
        If Me.DataGridView1.Columns(e.ColumnIndex).Name = "SplitAmount" Then
            Me.CalcDiffAmount()
        End If
        If Me.DataGridView1.Columns(e.ColumnIndex).Name = "Account" Then
            Dim dgc As DataGridViewCell = Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If dgc IsNot Nothing Then
                If DataGridView1.Columns(e.ColumnIndex).Name = "Account" Then
                    'Konten-Verlängerung?
                    Dim tmpAccount As String = dgc.Value.ToString.Trim
                    ' Appends AccountProlongation when the account is not longer than
                    ' ImpersonalAccountsLength; with a length of 4, "1200" gets the prolongation
                    ' appended, and once it is longer than 4 characters it is not extended again,
                    ' as long as the prolongation is not empty.
                    If tmpAccount.Length <= Me.MyStore.AccountingProperties.ImpersonalAccountsLength Then dgc.Value = tmpAccount & Me.MyStore.AccountingProperties.AccountProlongation
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' Keeps the difference label as wide as the amount column so the figure lines up under it.
        SetDiffAmountLabel()
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        e.Cancel = False
        ' Only a cell the user changed is checked; a nonzero message code cancels the event and
        ' keeps focus in the cell. The check uses the current cell, not the event's column index.
        If Me.DataGridView1.IsCurrentCellDirty Then
            If IsCellValid(Me.DataGridView1.CurrentCell) > 0 Then e.Cancel = True
        End If
    End Sub

    Private Sub DataGridView1_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating
        e.Cancel = False
        ' The empty placeholder row for new entries is never checked, so the user can leave it
        ' untouched.
        If Me.DataGridView1.CurrentRow.IsNewRow = False Then
            If IsRowValid() > 0 Then e.Cancel = True
        End If
    End Sub

    Private Sub DataGridView1_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowValidated
        ' When the split balances to zero and the grid has more than one row, the user is asked
        ' once whether to accept; a yes runs the OK path, which saves and closes.
        If Me.MyDiffAmount = 0 And Me.MyfAskForTakeOver = True AndAlso Me.DataGridView1.Rows.Count > 1 Then
            Me.MyfAskForTakeOver = False
            If Me.MyConverter.Messenger.Message(358).Show = MsgBoxResult.Yes Then
                Me.OK_Button_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        'KeyDown / Keyup: Shortcuts capturen
        Dim fCaptureKey As Boolean = True
        ' Keys are captured only while the key-code button is visible, meaning MyfShowKeyCodes was
        ' true when the form was first shown.
        If Me.btnKeyCodes.Visible = False Then fCaptureKey = False

        If fCaptureKey Then
            Select Case e.KeyCode
                Case Keys.F5 To Keys.F12
                    Dim KeyCode As String = e.KeyCode.ToString.Trim
                    ' The string must match the stored KeyCapture text: Ctrl with F7 gives "STRG +
                    ' F7", F7 alone gives "F7".
                    If e.Control Then KeyCode = "STRG + " & KeyCode
                    fCaptureKey = False
                    Me.InsertQuickAccount(KeyCode)
                    ' Suppressing the key press stops the grid's own handling of the function key.
                    e.SuppressKeyPress = True
            End Select
        End If
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        'KeyDown / Keyup: Shortcuts capturen
        Dim fCaptureKey As Boolean = True
        If Me.btnKeyCodes.Visible = False Then fCaptureKey = False

        If fCaptureKey Then
            Select Case e.KeyCode
                ' F9 is also in the KeyDown range, so for F9 InsertQuickAccount runs on both key
                ' down and key up.
                Case Keys.F9
                    Dim KeyCode As String = e.KeyCode.ToString.Trim
                    If e.Control Then KeyCode = "STRG + " & KeyCode
                    Me.InsertQuickAccount(KeyCode)
                    e.SuppressKeyPress = True
            End Select
        End If
    End Sub

    Private Sub dlgAccountingSplit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        e.Handled = False
        ' Escape closes with Cancel only outside edit mode; during editing it is left to the grid,
        ' which discards the edit.
        If Me.DataGridView1.IsCurrentCellInEditMode = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    e.Handled = True
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select
        End If
    End Sub

    Private Sub dlgAccountingSplit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Visibility is set here rather than in the constructor so a ShowKeyCodesButton call made
        ' after construction but before showing still takes effect.
        If Me.MyfShown = False Then
            Me.ToolStripSeparator1.Visible = MyfShowKeyCodes
            Me.btnKeyCodes.Visible = MyfShowKeyCodes
            Me.DataGridView1.Focus()
            Me.MyfShown = True
        End If
    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        'Wenn Zeile gelöscht wurde
        If e.RowIndex < Me.DataGridView1.Rows.Count Then
            Me.CalcDiffAmount()
        End If
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        ' Conversion errors from bound cells are dropped instead of raising the grid's default
        ' error dialog; IsCellValid supplies the user messages.
        e.Cancel = True
    End Sub

    Private Sub SetDiffAmountLabel()
        Me.lblDiffAmount.Width = Me.DataGridView1.Columns("SplitAmount").Width
        Me.lblDiffAmount.TextAlign = ContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Returns 0 when the edited text is acceptable, otherwise a message code; it checks
    ''' EditedFormattedValue, the text as typed, since the cell value is not yet committed while
    ''' validating. Messages appear only while the form is visible.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer
        Dim MessageToShow As Integer = 0
        Dim fShowMessage As Boolean = False
        If Me.Visible = True Then fShowMessage = True

        Select Case Me.DataGridView1.Columns(dgc.ColumnIndex).Name.ToUpper
            Case "SPLITAMOUNT"

                ' Amounts must lie within plus or minus 9.999.999,99, and empty and zero both map
                ' to the same code, so every split line must carry a nonzero amount.
                Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(System.Double), -9999999.99, 9999999.99)
                    Case Tools.IsNumericValueValidResult.IsEmpty
                        MessageToShow = 312
                    Case Tools.IsNumericValueValidResult.IsZero
                        MessageToShow = 312
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        MessageToShow = 313
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        MessageToShow = 311
                End Select
                If fShowMessage And MessageToShow <> 0 Then Me.MyConverter.Messenger.Message(MessageToShow).Show()

            Case "TAXKEYACCOUNT"
                ' A blank tax key is stored as an empty string; otherwise it must be an integer
                ' from 0 to 999.
                If dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then dgc.Value = ""
                Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(System.Int32), 0, 999)
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        MessageToShow = 315
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        MessageToShow = 314
                End Select
                If fShowMessage And MessageToShow <> 0 Then Me.MyConverter.Messenger.Message(MessageToShow).Show()

            Case "ACCOUNT"
                Dim AccountLabel As String = "Gegenkonto"
                If Me.MyFillAccount Then AccountLabel = "Konto"
                ' Accounts must be integers from 1 to 9.999.999; for the one system named below, a
                ' valid account longer than ImpersonalAccountsLength plus one is also rejected, so
                ' with a length of 4 a five-digit account passes and a six-digit one fails.
                Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(System.Int32), 1, 9999999)
                    Case Tools.IsNumericValueValidResult.IsEmpty
                        MessageToShow = 316
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        MessageToShow = 318
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        MessageToShow = 317
                    Case Tools.IsNumericValueValidResult.Ok
                        Dim tmpAccount As String = dgc.EditedFormattedValue.ToString.Trim
                        If Me.MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                            With Me.MyStore.AccountingProperties
                                If tmpAccount.Length > .ImpersonalAccountsLength + 1 Then MessageToShow = 353
                            End With
                        End If
                End Select
                ' Prolongation is applied during validation as well, with the same rule
                ' CellValidated uses afterwards.
                If MessageToShow = 0 Then
                    'Konten-Verlängerung
                    Dim tmpAccount As String = dgc.EditedFormattedValue.ToString.Trim
                    If tmpAccount.Length <= Me.MyStore.AccountingProperties.ImpersonalAccountsLength Then dgc.Value = tmpAccount & Me.MyStore.AccountingProperties.AccountProlongation
                End If
                If fShowMessage And MessageToShow <> 0 Then Me.MyConverter.Messenger.Message(MessageToShow).Show(AccountLabel)

            Case "BOOKINGTEXT"
                ' The trimmed text is held in OfficialBTextLength, despite its name, and checked
                ' against the limit of the current accounting system: 60 or 30 characters
                ' depending on export format 1 or 2, 250, or 1 to 30 with empty rejected. Any
                ' other system value throws, so validating this column needs a supported system.
                If dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then dgc.Value = ""
                Dim OfficialBTextLength = dgc.EditedFormattedValue.ToString.Trim
                Select Case Me.MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        If Me.MyConverter.GeneralProperties.AccountingExportFormatID = 1 Then
                            'Hier Vorgaben GPV DATEV
                            If OfficialBTextLength.Length > 60 Then MessageToShow = 502689
                        End If
                        If Me.MyConverter.GeneralProperties.AccountingExportFormatID = 2 Then
                            'Hier Vorgaben LODAS
                            If OfficialBTextLength.Length > 30 Then MessageToShow = 354
                        End If
                    Case "SBW-Rewe 32"
                        'Hier Vorgaben Rewe / Warenwirtschaft
                        If OfficialBTextLength.Length > 250 Then MessageToShow = 355
                    Case "Sage Office Line"
                        'Vorgaben Sage Office Line
                        If OfficialBTextLength.Length = 0 Or OfficialBTextLength.Length > 30 Then MessageToShow = 502654
                    Case Else
                        Throw New ApplicationException("Anfordung für Prüfung des Splitbuchungstexts für nicht unterstütztes Finanzbuchhaltungssystem")
                End Select
                If fShowMessage And MessageToShow <> 0 Then Me.MyConverter.Messenger.Message(MessageToShow).Show()
        End Select

        Return MessageToShow

    End Function

    ''' <summary>
    ''' Returns 0 or the message code for an incomplete row; only a changed row is checked, and the
    ''' amount is tested before the account, so at most one message is shown per call.
    ''' </summary>
    Friend Function IsRowValid() As Integer
        Dim MessageToShow As Integer = 0
        Dim fShowMessage As Boolean = False
        Dim IsCurrentRowNew As Boolean = True
        If Me.Visible = True Then fShowMessage = True

        ' If reading DataBoundItem throws, the row counts as just added and the completeness
        ' checks below are skipped.
        Try
            If Me.DataGridView1.CurrentRow.DataBoundItem IsNot Nothing Then
                IsCurrentRowNew = True
            End If
        Catch ex As Exception
            'Exception unterdrücken, neue Zeile wurde gerade hinzugefügt und DataBoundItem ist Nothing 
            IsCurrentRowNew = False
        End Try

        If IsCurrentRowNew AndAlso Me.DataGridView1.IsCurrentRowDirty Then

            Try
                'Alle Cells de-selektieren
                For Each MyCell As DataGridViewCell In Me.DataGridView1.SelectedCells
                    MyCell.Selected = False
                Next

                'Fehler -> erste Fehlerzelle selektieren
                For Each MyCell As DataGridViewCell In Me.DataGridView1.CurrentRow.Cells
                    If MessageToShow > 0 And MessageToShow = 0 Then
                        MyCell.Selected = True
                        Exit For
                    End If
                Next
            Catch ex As Exception
            End Try

            If MessageToShow = 0 Then
                'Konto- bzw. Gegenkonto-Test, Konto- und Gegenkonto-Bezeichnung
                Dim AccountLabel As String = "Gegenkonto"
                If Me.MyFillAccount Then AccountLabel = "Konto"
                'Ist die Zeile komplett?
                If System.Convert.ToDecimal(Me.DataGridView1.CurrentRow.Cells("SplitAmount").Value) = 0 Then
                    Me.DataGridView1.CurrentRow.Cells("SplitAmount").Selected = True
                    MessageToShow = 323
                End If
                ' Account 0 is the column default, so an untouched account cell counts as missing
                ' here.
                If MessageToShow = 0 AndAlso System.Convert.ToInt32(Me.DataGridView1.CurrentRow.Cells("Account").Value) = 0 Then
                    Me.DataGridView1.CurrentRow.Cells("Account").Selected = True
                    MessageToShow = 322
                End If
                If fShowMessage And MessageToShow <> 0 Then Me.MyConverter.Messenger.Message(MessageToShow).Show(AccountLabel)
            End If
        End If

        Return MessageToShow

    End Function

    Friend Sub CalcDiffAmount()
        ' The original amount comes back from the label text formatted in the constructor.
        Dim OriginAmount As Double = System.Convert.ToDouble(Me.lblAmount.Text)
        Dim SplitAmount As Double = 0
        ' Every grid row is summed, and a row whose amount cannot be converted is skipped.
        ' Example: amount 100,00 with splits 30,00 and 50,00 gives a difference of 20,00.
        For Each MyRow As DataGridViewRow In Me.DataGridView1.Rows
            Try
                Dim tmpSplitAmount As Double = System.Convert.ToDouble(MyRow.Cells("SplitAmount").Value) * -1
                SplitAmount += tmpSplitAmount
            Catch ex As Exception
                'SplitAmount konnte nicht bestimmt werden
            End Try
        Next
        Me.MyDiffAmount = Math.Round(OriginAmount + SplitAmount, 2)
        ' MyDiffAmount is rounded to cents, so tiny residues from adding doubles count as zero.
        Me.lblDiffAmount.Text = Format(Me.MyDiffAmount, "###,##0.00")

        'Fehlerprovider überschreiben
        MyErrorProvider.SetError(lblDiffAmount, "")
        ' Overspending is judged against the sign of the original amount: for 100,00 a negative
        ' difference is an error, for -100,00 a positive one is, so splits totalling -120,00 give
        ' 20,00 and show the error.
        If OriginAmount > 0 Then
            If Me.MyDiffAmount < 0 Then MyErrorProvider.SetError(lblDiffAmount, "Die Summe der aufgeteilten Beträge ist größer als die Summe des Ursprungsbetrages!")
        Else
            If Me.MyDiffAmount > 0 Then MyErrorProvider.SetError(lblDiffAmount, "Die Summe der aufgeteilten Beträge ist größer als die Summe des Ursprungsbetrages!")
        End If

        ' Rearms the one-time question in RowValidated whenever the split goes out of balance.
        If Me.MyDiffAmount <> 0 Then Me.MyfAskForTakeOver = True

        ' The next new row starts with the open difference, so with 20,00 still open a new row
        ' proposes 20,00.
        Me.MydtSplit.Columns("SplitAmount").DefaultValue = Me.MyDiffAmount

    End Sub


    ''' <summary>
    ''' Rebuilds the result list from scratch on every call, skipping the placeholder row. Blank tax
    ''' and text cells become empty strings, cost fields are trimmed, and nonblank tax and text
    ''' values are copied without trimming.
    ''' </summary>
    Private Sub FillSplitBookings()
        Me.MySplitBookings.Clear()
        For Each dataRow As DataGridViewRow In Me.DataGridView1.Rows
            If dataRow.IsNewRow = False Then
                Dim MySplitBooking As New SplitBooking
                With MySplitBooking
                    .MyFillAccount = Me.MyFillAccount
                    .Amount = System.Convert.ToDouble(dataRow.Cells("SplitAmount").Value)
                    .Account = System.Convert.ToInt32(dataRow.Cells("Account").Value)
                    If dataRow.Cells("TaxCodeAccount").Value.ToString.Trim.Length > 0 Then
                        .TaxCode = dataRow.Cells("TaxCodeAccount").Value.ToString
                    Else
                        .TaxCode = ""
                    End If
                    If dataRow.Cells("TaxKeyAccount").Value.ToString.Trim.Length > 0 Then
                        .TaxKey = dataRow.Cells("TaxKeyAccount").Value.ToString
                    Else
                        .TaxKey = ""
                    End If
                    .CostCenter = ""
                    .CostUnit = ""
                    If Me.MyStore.HasCostCenter Then
                        .CostCenter = dataRow.Cells("CostCenter").Value.ToString.Trim
                        .CostUnit = dataRow.Cells("CostUnit").Value.ToString.Trim
                    End If
                    If dataRow.Cells("BookingText").Value.ToString.Trim.Length > 0 Then
                        .BookingText = dataRow.Cells("BookingText").Value.ToString
                    Else
                        .BookingText = ""
                    End If
                End With
                Me.MySplitBookings.Add(MySplitBooking)
            End If
        Next

    End Sub

    Friend ReadOnly Property SplitBookings() As List(Of SplitBooking)
        Get
            ' Returns the same list object the dialog fills on OK and empties on Cancel; it starts
            ' empty.
            Return Me.MySplitBookings
        End Get
    End Property

    ''' <summary>
    ''' Has an effect only if called before the form is first shown, because the Shown handler reads
    ''' the flag once.
    ''' </summary>
    Friend Sub ShowKeyCodesButton()
        MyfShowKeyCodes = True
    End Sub

    ''' <summary>
    ''' Finds the first key-code row whose KeyCapture equals the key string and which has a nonzero
    ''' account or tax key. It writes only the nonzero values into the current row, then moves into
    ''' BookingText in edit mode. With no match it shows a message naming the key.
    ''' </summary>
    Private Sub InsertQuickAccount(ByVal Keycode As String)
        Dim AccountingNoLoop As Integer = 0
        Dim TaxKeyAcountingNoLoop As Integer = 0
        For Each MyrowViewKeyCodes As DataRowView In MyStore.ToshibaTec.Cash.CashAccountingKeyCodes
            Dim MyrowKeyCodes As NorroDex.tabStoreCashAccountingKeyCodesRow = CType(MyrowViewKeyCodes.Row, NorroDex.tabStoreCashAccountingKeyCodesRow)
            If (MyrowKeyCodes.KeyCapture = Keycode) Then
                If MyrowKeyCodes.Account <> 0 Or MyrowKeyCodes.TaxKeyAccount <> 0 Then
                    AccountingNoLoop = MyrowKeyCodes.Account
                    TaxKeyAcountingNoLoop = MyrowKeyCodes.TaxKeyAccount
                    Exit For
                End If
            End If
        Next
        If AccountingNoLoop <> 0 Or TaxKeyAcountingNoLoop <> 0 Then
            ' Without a current row nothing is written.
            If Me.DataGridView1.CurrentRow IsNot Nothing Then
                If AccountingNoLoop <> 0 Then
                    Me.DataGridView1.CurrentRow.Cells("Account").Value = AccountingNoLoop
                End If
                If TaxKeyAcountingNoLoop <> 0 Then 'bei momentanem Kontenplan immer True, nur der guten Ordnung halber
                    Me.DataGridView1.CurrentRow.Cells("TaxKeyAccount").Value = TaxKeyAcountingNoLoop
                End If
                ' The previous cell is deselected so that only the text cell appears selected
                ' after the jump.
                Me.DataGridView1.CurrentCell.Selected = False
                Me.DataGridView1.CurrentCell = Me.DataGridView1.CurrentRow.Cells("BookingText")
                Me.DataGridView1.BeginEdit(False)
            End If
        Else
            MyConverter.Messenger.Message(502440).Show(Keycode.ToString())
        End If

    End Sub


End Class
