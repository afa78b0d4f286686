' Edits the cash accounting key codes of the converter's current store in a grid bound to that
' store's key-code table. Showing the form accepts pending table changes, binds the grid and sets
' up its columns according to the configured accounting system. OK accepts the edits, Cancel
' rejects them, and Escape closes with a Cancel result. Cell parsing and validation handle Account
' and TaxKeyAccount specially, and IsCellValid reports errors and blocks leaving an invalid cell.
' The IsSaving flag, driven by the converter's saving and saved events, suspends formatting,
' parsing, validation and rebinding while the converter saves.
Option Explicit On
Option Strict On

Friend Class frmStoreCashAccountingKeycodes
    Private WithEvents MyConverter As Converter
    Private MyStore As Store
    ''' <summary>
    ''' True only between ConverterSaving and ConverterSaved; the grid handlers and the Shown
    ''' handler skip their work while it is set.
    ''' </summary>
    Private IsSaving As Boolean = False

    Friend Sub New(ByVal vConverter As Converter)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        MyConverter = vConverter
        MyStore = MyConverter.Store
        With Me.DataGridview1
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
        End With
        Me.AutoSize = False
        Me.CenterToScreen()

    End Sub

    ''' <summary>
    ''' For a zero in Account or TaxKeyAccount, marks formatting as applied so the grid skips its
    ''' own formatting of that value; all other values and columns get default formatting.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DataGridview1.CellFormatting

        e.FormattingApplied = False
        If Not Me.IsSaving AndAlso e.Value IsNot Nothing Then
            Select Case DataGridview1.Columns(e.ColumnIndex).Name.ToUpper
                Case ""
                Case "ACCOUNT", "TAXKEYACCOUNT"
                    Dim i As Integer
                    If Integer.TryParse(e.Value.ToString, i) AndAlso i = 0 Then e.FormattingApplied = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Blank or whitespace-only input in Account or TaxKeyAccount is stored as 0, so clearing such
    ''' a cell writes 0 into the table instead of going through default parsing.
    ''' </summary>
    Private Sub DataGridView1_CellParsing(ByVal sender As Object, ByVal e As DataGridViewCellParsingEventArgs) Handles DataGridview1.CellParsing

        e.ParsingApplied = False
        If Not Me.IsSaving Then
            Select Case DataGridview1.Columns(e.ColumnIndex).Name
                Case "Account", "TaxKeyAccount"
                    If e.Value.ToString.Trim.Length = 0 Then
                        e.Value = 0
                        e.ParsingApplied = True
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Checks only a current cell with uncommitted edits. IsCellValid returns a nonzero code only
    ''' if it showed a message, which it does only while the form is visible. Cancelling keeps the
    ''' focus in the cell.
    ''' </summary>
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridview1.CellValidating

        e.Cancel = False
        If Not Me.IsSaving AndAlso Me.DataGridview1.IsCurrentCellDirty AndAlso Me.IsCellValid(Me.DataGridview1.CurrentCell) > 0 Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Ends editing on a wheel scroll, so the typed value is committed and validated instead of
    ''' staying in edit mode while the grid scrolls.
    ''' </summary>
    Private Sub DataGridView1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DataGridview1.MouseWheel
        If Me.DataGridview1.CurrentCell IsNot Nothing AndAlso Me.DataGridview1.CurrentCell.IsInEditMode Then
            Me.DataGridview1.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Handling the event suppresses the grid's default error dialog. Cancelling keeps the failed
    ''' operation from completing.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError
        e.Cancel = True
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Commits the value still being typed so it reaches the bound data before the changes are
        ' accepted.
        Me.DataGridview1.EndEdit()
        ' Makes the edited values the table's new baseline, so a later RejectChanges no longer
        ' undoes them.
        Me.MyStore.ToshibaTec.Cash.CashAccountingKeyCodes.Table.AcceptChanges()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' RejectChanges returns every row to its state at the last AcceptChanges, which the Shown
        ' handler performs on each display, so only this session's edits are undone.
        Me.MyStore.ToshibaTec.Cash.CashAccountingKeyCodes.Table.RejectChanges()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the current row by setting both account fields to 0 rather than removing it, since
    ''' the grid does not allow deleting rows. Validation is switched off so that a pending invalid
    ''' edit cannot block the reset.
    ''' </summary>
    Private Sub btnDeleteKeycodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteKeycodes.Click
        Me.DataGridview1.CausesValidation = False
        Dim i As Integer = -1
        Try
            ' Remembers the row, so the values are reset only if discarding and committing the
            ' edit left the same row current. Any exception, such as a missing current row, is
            ' swallowed, and validation is switched back on afterwards in every case.
            i = Me.DataGridview1.CurrentRow.Index
            Me.DataGridview1.CancelEdit()
            Me.DataGridview1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            If Me.DataGridview1.CurrentRow.Index = i Then
                Me.DataGridview1.CurrentRow.Cells("TaxKeyAccount").Value = 0
                Me.DataGridview1.CurrentRow.Cells("Account").Value = 0
            End If
        Catch ex As Exception
        End Try
        Me.DataGridview1.CausesValidation = True
    End Sub

    Private Sub btnCopyKeycodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyKeycodes.Click
        Dim dlg = New dlgCopyStoreAccountingKeycodes(Me.MyConverter)
        ' The copy dialog is shown only if it reports key codes to copy; otherwise message 502439
        ' is shown.
        If dlg.KeyCodesCount > 0 Then
            dlg.ShowDialog()
            If dlg.DialogResult = Windows.Forms.DialogResult.OK And dlg.SelectedStoreNo > 0 Then
                ' Message 502437 asks for confirmation and receives the source store number and
                ' this store's number.
                If MyConverter.Messenger.Message(502437).Show(dlg.SelectedStoreNo.ToString, MyConverter.Store.StoreNo.ToString) = MsgBoxResult.Ok Then
                    Me.DataGridview1.CancelEdit()
                    ' Returns the number of copied key codes, which message 502438 then reports
                    ' together with the source store.
                    Dim i As Integer = MyStore.ToshibaTec.Cash.CopyCashAccountingKeyCodes(dlg.SelectedStoreNo, MyConverter.Store.StoreNo)
                    ' Rebinds the grid through the Shown handler. Its AcceptChanges makes the
                    ' copied rows the baseline, so Cancel does not undo the copy.
                    Me.frmStoreCashAccountingKeycodes_Shown(Nothing, Nothing)
                    MyConverter.Messenger.Message(502438).Show(i.ToString, dlg.SelectedStoreNo.ToString)
                End If
            End If
        Else
            MyConverter.Messenger.Message(502439).Show()
        End If
        dlg.Dispose()
    End Sub

    Private Sub frmStoreCashAccountingKeycodes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        e.Handled = False
        ' Escape closes the form only outside cell edit mode, so inside a cell it is left to
        ' cancel the edit.
        If Not Me.DataGridview1.IsCurrentCellInEditMode AndAlso e.KeyCode = Keys.Escape Then
            e.Handled = True
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub frmStoreCashAccountingKeycodes_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not IsSaving Then
            ' Sets the table's baseline before binding, so that Cancel rejects only changes made
            ' after this point.
            MyStore.ToshibaTec.Cash.CashAccountingKeyCodes.Table.AcceptChanges()
            With Me.DataGridview1
                .DataSource = MyStore.ToshibaTec.Cash.CashAccountingKeyCodes
                .Columns("ID").Visible = False
                .Columns("StoreID").Visible = False
                With .Columns("KeyCapture")
                    .HeaderText = "Funktions-" & ControlChars.NewLine & "Taste"
                    .Width = 100
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                    .ReadOnly = True
                End With
                ' With this accounting system, TaxCodeAccount is shown and TaxKeyAccount hidden,
                ' and the form is widened by 80; with any other system it is the reverse.
                If MyConverter.AccountingSystem = "Sage Office Line" Then
                    Me.Width += 80
                    With .Columns("TaxCodeAccount")
                        .HeaderText = "Steuer-" & ControlChars.NewLine & "Art"
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .SortMode = DataGridViewColumnSortMode.NotSortable
                        .Width = 80
                    End With
                Else : .Columns("TaxCodeAccount").Visible = False : End If

                If MyConverter.AccountingSystem <> "Sage Office Line" Then
                    With .Columns("TaxKeyAccount")
                        .HeaderText = "Steuer-" & ControlChars.NewLine & "Schlüssel"
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .SortMode = DataGridViewColumnSortMode.NotSortable
                        .Width = 80
                    End With
                Else : .Columns("TaxKeyAccount").Visible = False : End If

                With .Columns("Account")
                    .HeaderText = "Konto"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                    .Width = 80
                End With
                With .Columns("Remarks")
                    .HeaderText = "Bemerkungen"
                    .SortMode = DataGridViewColumnSortMode.NotSortable
                    .Width = 228
                End With
                ' Users cannot add, delete or reorder rows or columns, so the set of key codes
                ' stays fixed, and only the non-read-only fields can be edited.
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = False
                .AllowUserToResizeRows = False
                .CausesValidation = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns the message code of the error found in the cell's edited value, or 0 if it is valid
    ''' or the form is hidden, because the message is then not shown. Columns not listed are always
    ''' treated as valid.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer

        Dim inError As Integer = 0
        Dim MessageCode As Integer = 0
        Dim ShowMessage As Boolean = False
        If MyBase.Visible Then ShowMessage = True
        Select Case Me.DataGridview1.Columns(dgc.ColumnIndex).Name.ToUpper
            ' Accepts U, V or blank, case-insensitively after trimming.
            Case "TAXCODECONTRAACCOUNT"
                Dim s As String = dgc.EditedFormattedValue.ToString.Trim.ToUpper
                If s <> "U" AndAlso s <> "V" AndAlso s <> "" Then
                    inError = 502658
                    If ShowMessage Then
                        MyConverter.Messenger.Message(inError).Show()
                        MessageCode = inError
                    End If
                End If

            Case "TAXKEYACCOUNT"
                ' Checks an integer between 0 and 999. An empty value is not an error but sets the
                ' cell to 0.
                Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 999)
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        inError = 502432
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        inError = 502433
                    Case Tools.IsNumericValueValidResult.IsEmpty
                        dgc.Value = 0
                End Select
                If ShowMessage And inError <> 0 Then
                    MyConverter.Messenger.Message(inError).Show()
                    MessageCode = inError
                End If

            Case "ACCOUNT"
                inError = 0
                ' Gültigkeit prüfen
                Dim result As Tools.IsNumericValueValidResult = Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 1, 9999999)
                Select Case result
                    Case Tools.IsNumericValueValidResult.IsEmpty
                        dgc.Value = 0
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        inError = 502434
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        inError = 502435
                End Select
                If result = Tools.IsNumericValueValidResult.Ok Then
                    ' prüfen ob Zahl mit Id-Länge+1 überschritten wird
                    Dim _temp As String = dgc.EditedFormattedValue.ToString.Trim
                    ' For this accounting system, a valid number may have at most
                    ' ImpersonalAccountsLength + 1 characters. With a length of 4, for example,
                    ' "12345" passes and "123456" gives error 502436.
                    If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                        With MyStore.AccountingProperties
                            If _temp.Length > .ImpersonalAccountsLength + 1 Then
                                inError = 502436
                            End If
                        End With
                    End If
                End If
                If ShowMessage And inError <> 0 Then
                    MyConverter.Messenger.Message(inError).Show()
                    MessageCode = inError
                End If

        End Select
        Return MessageCode

    End Function

    ''' <summary>
    ''' Raised by the converter before it saves; the form's grid logic pauses until ConverterSaved.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving

        Me.IsSaving = True

    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved

        Me.IsSaving = False

    End Sub
End Class
