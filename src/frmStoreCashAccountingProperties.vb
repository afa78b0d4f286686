' Edits one store's cash-register booking settings in a borderless form that is docked inside a
' host window. The header holds an export path, a cash account and a CSV checkbox, all bound to
' the store's properties row; the grid lists booking templates bound to the store's template view.
' The Shown handler is the only loader: it also runs on a store change and after templates are
' copied, and it re-syncs the store's cash data, rebinds the controls and rebuilds the grid
' columns for the current accounting system and cost-center setting. Edits are checked per cell
' (CellValidating, IsCellValid), per row (RowValidating, IsRowValid, IsAllocationConflict) and
' over the whole grid (Validating, IsTemplateConflict). While the converter is saving, the
' IsSaving flag stops these checks and the reload.
Option Strict Off
Imports System.ComponentModel
Imports System.Windows.Forms

Friend Class frmStoreCashAccountingProperties
    ''' <summary>
    ''' Set by the host through the write-only Converter property; it must be set before the form is
    ''' shown, because Shown reads MyConverter.Store. WithEvents lets ConverterSaving and
    ''' ConverterSaved switch IsSaving.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the Shown handler assigns this, from MyConverter.Store. Because it is WithEvents, a
    ''' SelectedStoreChanged raised by the current store reloads the whole form.
    ''' </summary>
    Private WithEvents MyStore As Store   'Gültiger Store

    Private Sub MyStore_SelectedStoreChanged(ByVal StorStoreNo As Integer) Handles MyStore.SelectedStoreChanged
        ' The Shown handler never reads its arguments, so calling it with Nothing reloads the form
        ' for the new store. It does nothing while IsSaving or FormIsClosing is set.
        frmStoreCashAccountingProperties_Shown(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Header row of the current store. The export path, cash account and CSV checkbox bind to its
    ''' ExportPath, CashAccountNo and UseDatevCSVFile columns.
    ''' </summary>
    Private MyCashAccountingProperties As NorroDex.tabStoreCashAccountingPropertiesRow

    ''' <summary>
    ''' Grid DataSource. IsGridValid casts the grid's source back to a DataView and walks it, and
    ''' FormClosing accepts changes on its table.
    ''' </summary>
    Private MyCashAccountingTemplates As DataView  'Buchungsvorlagen 

    ''' <summary>
    ''' One provider serves both header fields. IsHeaderValid clears and sets its icons, which
    ''' always sit to the left of the field.
    ''' </summary>
    Private MyErrorProviderHeader As New ErrorProvider  'Fehlermeldungen

    ''' <summary>
    ''' Set only in FormClosing and never reset, so once closing has begun the Shown handler skips
    ''' every reload.
    ''' </summary>
    Private FormIsClosing As Boolean = False  'dlg ist im CLosing-Vorgang

    Private MyToolTip As New ToolTip

    ''' <summary>
    ''' Cash field list of the current store. It feeds the grid's combo column and is the outer loop
    ''' of IsTemplateConflict.
    ''' </summary>
    Private MyCashAccountingFields As DataView = Nothing

    ''' <summary>
    ''' True from ConverterSaving to ConverterSaved. While it is set, the validation, formatting and
    ''' reload handlers return at once, so saving is not held up by messages or cancelled
    ''' validation.
    ''' </summary>
    Private IsSaving As Boolean = False

    ''' <summary>
    ''' False until the first Shown pass. It gates the one-time lock and clear prompt, the
    ''' grid-level Validating check and the resync in VisibleChanged.
    ''' </summary>
    Private MyfShown As Boolean = False

    ''' <summary>
    ''' One keyword conflict found by AreKeywordsValid. Keyword is the user's keyword;
    ''' KeyWordCompare is the text returned by IsKeyWordConflict and is also the key
    ''' AddKeyWordToDuplicateList uses to drop repeats.
    ''' </summary>
    Private Structure KeyWordDuplicate
        Public Keyword As String
        Public KeyWordCompare As String
    End Structure

    ''' <summary>
    ''' Turns the form into a non-top-level, borderless child that fills its container, so the host
    ''' must place it in a control collection. Bindings and grid columns are created later, in
    ''' Shown.
    ''' </summary>
    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = False
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.CausesValidation = True
        Me.DataGridview1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Single

    End Sub

    ''' <summary>
    ''' Opens a folder browser preset to the current path. Its result is not checked: on cancel
    ''' SelectedPath keeps the preset, so a non-empty path is written back unchanged and checked
    ''' again.
    ''' </summary>
    Private Sub btnSelectExportPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectExportPath.Click
        Dim dlgSelectPath As New FolderBrowserDialog
        dlgSelectPath.SelectedPath = txtExportDataPath.Text
        dlgSelectPath.ShowNewFolderButton = True
        dlgSelectPath.ShowDialog()

        If dlgSelectPath.SelectedPath.Length > 0 Then
            ' Focus moves to the path box before its text changes. The later call to IsHeaderValid
            ' with that box then flags a missing directory at once, and shows the message too if
            ' the form is visible.
            txtExportDataPath.Focus()
            txtExportDataPath.Text = dlgSelectPath.SelectedPath
            IsHeaderValid(txtExportDataPath)
        End If

    End Sub

    ''' <summary>
    ''' Copies templates from another store into the current one after two confirmations: picking a
    ''' source store in the dialog, then OK on message 483, which shows the source and target store
    ''' numbers. If the dialog offers no templates, only message 298 appears. The dialog is disposed
    ''' on every path.
    ''' </summary>
    Private Sub btnCopyTemplate_Click(sender As Object, e As EventArgs) Handles btnCopyTemplate.Click

        'Einen anderen Store auswählen
        Dim CopyTemplate As New dlgCopyStoreAccountingTemplates(MyConverter)

        If CopyTemplate.TemplatesCount > 0 Then
            CopyTemplate.ShowDialog()

            ' SelectedStoreNo must be positive to count as a chosen source; And evaluates both
            ' operands.
            If CopyTemplate.DialogResult = DialogResult.OK And CopyTemplate.SelectedStoreNo > 0 Then
                If MyConverter.Messenger.Message(483).Show(CopyTemplate.SelectedStoreNo.ToString, MyConverter.Store.StoreNo.ToString) = MsgBoxResult.Ok Then
                    'User will Prozedur laufen lassen
                    DataGridview1.CancelEdit()
                    ' Unbound while the copy adds rows (Shown binds it again): Mono's grid takes a
                    ' row added to an empty list for a new row the user begins.
                    DataGridview1.DataSource = Nothing
                    Dim CR As ToshibaTecCash.CopyAccountingTemplatesResult = MyStore.ToshibaTec.Cash.CopyAccountingTemplates(CopyTemplate.SelectedStoreNo, MyConverter.Store.StoreNo)
                    ' Only a completed copy reloads the form through the Shown handler, which
                    ' rebinds the grid. Columns and rows are then sized, the header icons
                    ' refreshed without messages, and CopiesCount reported.
                    If CR.UserAbort = False Then
                        frmStoreCashAccountingProperties_Shown(Nothing, Nothing)
                        DataGridview1.AutoResizeColumns()
                        DataGridview1.AutoResizeRows()

                        IsHeaderValid(Nothing)  'Menueinstellungen aktualisieren
                        MyConverter.Messenger.Message(299).Show(CR.CopiesCount.ToString, CopyTemplate.SelectedStoreNo.ToString)
                    End If
                End If
            End If

        Else
            MyConverter.Messenger.Message(298).Show()  'Keine Buchungsvorlage in diesem Store vorhanden.
        End If
        CopyTemplate.Dispose()
    End Sub

    ''' <summary>
    ''' Removes the current template row. Grid validation is turned off while this runs, so deleting
    ''' an invalid or half-edited row raises neither RowValidating nor cell checks; it is turned
    ''' back on at the end.
    ''' </summary>
    Private Sub btnDeleteTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTemplate.Click
        DataGridview1.CausesValidation = False
        Dim CurrentIndex As Integer = -1
        Try
            CurrentIndex = DataGridview1.CurrentRow.Index
            ' The pending cell edit is discarded, then committed. If that changes which row is
            ' current, the removal is skipped, so a different row is never deleted.
            DataGridview1.CancelEdit()
            DataGridview1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            If DataGridview1.CurrentRow.Index = CurrentIndex Then
                DataGridview1.Rows.Remove(DataGridview1.CurrentRow)
            End If
        Catch ex As Exception
        End Try
        DataGridview1.CausesValidation = True
    End Sub

    Private Sub btnKeyCodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyCodes.Click
        ' Opens the key code dialog modally and disposes it afterwards. Nothing on this form is
        ' reloaded when it closes.
        Dim CashAccountingKeyCodes As New frmStoreCashAccountingKeycodes(MyConverter)
        CashAccountingKeyCodes.ShowDialog()
        CashAccountingKeyCodes.Dispose()
        CashAccountingKeyCodes = Nothing
    End Sub

    Private Sub btnNewTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTemplate.Click
        Try
            ' GetLastRow with DataGridViewElementStates.None gives the index of the grid's last
            ' row, and selecting its first cell takes the user to the bottom. With no rows it
            ' returns -1, the indexer throws, and the error is swallowed.
            DataGridview1.Rows(DataGridview1.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Never cancels: an invalid export path only gets an error icon, plus a message when the form
    ''' is visible, and focus may still leave the box.
    ''' </summary>
    Private Sub txtExportDataPath_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtExportDataPath.Validating
        If IsSaving = False Then
            e.Cancel = False
            IsHeaderValid(sender)
        End If
    End Sub

    ''' <summary>
    ''' Any non-zero code from IsHeaderValid cancels validation, so focus stays in the cash account
    ''' box until the value passes.
    ''' </summary>
    Private Sub txtCashAccount_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtCashAccount.Validating
        If IsSaving = False Then
            If IsHeaderValid(sender) > 0 Then e.Cancel = True
        End If
    End Sub

    Private Sub frmStoreCashAccountingProperties_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormIsClosing is set first, so a reload triggered during closing is skipped.
        ' AcceptChanges then sets every row of the header and template tables to Unchanged.
        FormIsClosing = True
        MyCashAccountingProperties.Table.AcceptChanges()
        MyCashAccountingTemplates.Table.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Closing validates on .NET only the focused control not yet validated: none once the focus has gone to Main's
    ''' lists or buttons, which validated the field left. Mono validates every field here, untouched ones too.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Not ContainsFocus OrElse MyBase.ValidateChildren()
    End Function

    ''' <summary>
    ''' Loads or reloads everything for MyConverter.Store. It syncs the template file fields,
    ''' rebinds the header, rebuilds the grid columns, sorts and refreshes the error icons. On the
    ''' very first pass it also offers to clear existing cash data, and keeps editing locked if the
    ''' user declines.
    ''' </summary>
    Private Sub frmStoreCashAccountingProperties_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If IsSaving = False And FormIsClosing = False Then
            MyStore = MyConverter.Store

            ' Syncing the templates to the L and R file fields runs before the properties,
            ' templates and field list are fetched below.
            MyStore.ToshibaTec.Cash.SyncCashAccountingTemplatesTo_L_FileFields()
            MyStore.ToshibaTec.Cash.SyncCashAccountingTemplatesTo_R_FileFields()

            Me.Text = "Kasse - Einstellungen Store " & MyStore.StoreNo.ToString
            MyCashAccountingProperties = MyStore.ToshibaTec.Cash.CashAccountingProperties
            MyCashAccountingTemplates = MyStore.ToshibaTec.Cash.CashAccountingTemplates
            MyCashAccountingFields = MyStore.ToshibaTec.Cash.CashAccountingFieldList

            ' The CSV checkbox and its label are hidden unless this accounting system is set. This
            ' form's code never shows them again, so they stay hidden for the life of the form.
            If MyConverter.AccountingSystem <> "Datev Kanzlei-Rewe" Then
                chkUseDatevCSVFile.Visible = False
                lblUseDatevCSVFile.Visible = False
            End If

            ' Mono's Clear leaves an old binding attached, so it is told to write nothing more to the store left.
            With txtExportDataPath
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                ' Each header control is unbound from the old row and bound to the current store's
                ' row. This rebinding is what moves the header to a newly selected store.
                .DataBindings.Add("Text", MyCashAccountingProperties, "ExportPath")
                MyToolTip.SetToolTip(txtExportDataPath, "Verzeichnis, in das die Buchungsdaten exportiert werden sollen. " & _
                                    vbCrLf & "Wenn Sie alle Buchungsdaten in das selbe Verzeichnis ausgeben möchten, stellen Sie die in 'Konverter - Einstellungen alle Stores' ein.")
                MyToolTip.SetToolTip(btnSelectExportPath, "Auswahl des storespezifischen Exportpfades über den Explorer.")
            End With

            With txtCashAccount
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Text", MyCashAccountingProperties, "CashAccountNo")
                CheckAfterBinding(txtCashAccount, AddressOf txtCashAccount_Validating)
            End With

            With chkUseDatevCSVFile
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Checked", MyCashAccountingProperties, "UseDatevCSVFile")
                MyToolTip.SetToolTip(chkUseDatevCSVFile, "Exportiert die Buchungen im Datev-CSV-Format für den Import nach Datev-Unternehmen-Online")
            End With

            ' DataSource and columns are cleared before rebinding, so no column from the previous
            ' store or accounting system survives. With AutoGenerateColumns off, only the columns
            ' added below appear, in the order they are added.
            With DataGridview1
                .DataSource = Nothing
                .Columns.Clear()
                .AutoGenerateColumns = False
                .DataSource = MyCashAccountingTemplates
                .MultiSelect = False
                .RowTemplate.MinimumHeight = 25
                .RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
                ' Rows grow with their wrapped text, but never below the 25-pixel row template
                ' minimum.
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

                ' Other methods address cells by column Name. TaxCodeContraAccount, TaxKeyAccount,
                ' CostCenter, CostUnit and BookWithoutCostCenter are created only under conditions
                ' that IsRowValid and IsAllocationConflict repeat before reading them, so a change
                ' to one condition must be mirrored there.
                If DataGridViewColumnExists(DataGridview1, "CashAccountingFieldID") = False Then
                    'KASSEN-Feld
                    Dim clmNew As New DataGridViewComboBoxColumn
                    clmNew.Name = "CashAccountingFieldID"
                    clmNew.DataSource = MyCashAccountingFields
                    clmNew.DisplayMember = "CashAccountingFieldName"
                    clmNew.ValueMember = "CashAccountingFieldID"
                    clmNew.DataPropertyName = "CashAccountingFieldID"
                    clmNew.HeaderText = "Kassen-" & vbCrLf & "Feld"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .MinimumWidth = 200
                        .Width = 200
                    End With
                    .Columns.Add(clmNew)
                End If

                If MyConverter.AccountingSystem = "Sage Office Line" Then
                    ' This column exists only for the one accounting system named here.
                    ' IsCellValid's check on U and V, and IsRowValid's pairing rule, apply only
                    ' under the same system.
                    If DataGridViewColumnExists(DataGridview1, "TaxCodeContraAccount") = False Then
                        '<St.Art Gegenkonto>
                        Dim clmNew As New DataGridViewTextBoxColumn
                        clmNew.Name = "TaxCodeContraAccount"
                        clmNew.HeaderText = "St.Art" & vbCrLf & "Gegen-" & vbCrLf & "konto"
                        clmNew.DataPropertyName = "TaxCodeContraAccount"
                        With clmNew
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .MinimumWidth = 40
                        End With
                        .Columns.Add(clmNew)
                    End If
                End If

                If DataGridViewColumnExists(DataGridview1, "TaxKeyContraAccount") = False Then
                    '<St.Schl.	Gegen-	konto>
                    Dim clmNew As New DataGridViewTextBoxColumn
                    clmNew.Name = "TaxKeyContraAccount"
                    clmNew.HeaderText = "St.Schl." & vbCrLf & "Gegen-" & vbCrLf & "konto"
                    clmNew.DataPropertyName = "TaxKeyContraAccount"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MinimumWidth = 40
                    End With
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "ContraAccount") = False Then
                    '<Gegen-	konto>
                    Dim clmNew As New DataGridViewTextBoxColumn
                    clmNew.Name = "ContraAccount"
                    clmNew.HeaderText = "Gegen-" & vbCrLf & "konto"
                    clmNew.DataPropertyName = "ContraAccount"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MinimumWidth = 40
                    End With
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "Doc1") = False Then
                    'Beleg 1
                    Dim clmNew As New DataGridViewTextBoxColumn
                    clmNew.Name = "DocNo1"
                    clmNew.HeaderText = "Beleg 1"
                    clmNew.DataPropertyName = "DocNo1"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .MinimumWidth = 50
                    End With
                    .Columns.Add(clmNew)
                End If

                If MyConverter.AccountingSystem = "SBW-Rewe 32" Then
                    ' This column exists only for the one system named here. For that same system,
                    ' IsAllocationConflict adds TaxKeyAccount to its duplicate key.
                    If DataGridViewColumnExists(DataGridview1, "TaxKeyAccount") = False Then
                        '<St.Schl. Konto>
                        Dim clmNew As New DataGridViewTextBoxColumn
                        clmNew.Name = "TaxKeyAccount"
                        clmNew.HeaderText = "St.Schl." & vbCrLf & "Konto"
                        clmNew.DataPropertyName = "TaxKeyAccount"
                        With clmNew
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .MinimumWidth = 20
                        End With
                        .Columns.Add(clmNew)
                    End If
                End If

                If DataGridViewColumnExists(DataGridview1, "Account") = False Then
                    '<Konto>
                    Dim clmNew As New DataGridViewTextBoxColumn
                    clmNew.Name = "Account"
                    clmNew.HeaderText = "Konto"
                    clmNew.DataPropertyName = "Account"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MinimumWidth = 40
                    End With
                    .Columns.Add(clmNew)
                End If

                ' The cost center and cost unit columns exist only when the store HasCostCenter.
                ' IsRowValid reads them only under the same condition.
                If MyStore.HasCostCenter Then
                    If DataGridViewColumnExists(DataGridview1, "CostCenter") = False Then
                        '<Kosten-	stelle>
                        Dim clmNew As New DataGridViewTextBoxColumn
                        clmNew.Name = "CostCenter"
                        clmNew.HeaderText = "Kosten-" & vbCrLf & "stelle"
                        clmNew.DataPropertyName = "CostCenter"
                        With clmNew
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .MinimumWidth = 40
                        End With
                        .Columns.Add(clmNew)
                    End If

                    If DataGridViewColumnExists(DataGridview1, "CostUnit") = False Then
                        '<Kosten-	träger>
                        Dim clmNew As New DataGridViewTextBoxColumn
                        clmNew.Name = "CostUnit"
                        clmNew.HeaderText = "Kosten-" & vbCrLf & "träger"
                        clmNew.DataPropertyName = "CostUnit"
                        With clmNew
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .MinimumWidth = 40
                        End With
                        .Columns.Add(clmNew)
                    End If
                End If

                If DataGridViewColumnExists(DataGridview1, "Text") = False Then
                    'Buchungstext 
                    Dim clmNew As New DataGridViewTextBoxColumn
                    clmNew.Name = "Text"
                    clmNew.HeaderText = "Buchungstext"
                    clmNew.DataPropertyName = "Text"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .MinimumWidth = 200
                    End With
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "Keywords") = False Then
                    '<Nur buchen, wenn folgende Schlüsselwörter enthalten sind>
                    Dim clmNew As New DataGridViewTextBoxColumn
                    ' The Name is "Keywords" while the bound data column is "KeyWords". Cell
                    ' lookups elsewhere go by Name, so they use "Keywords".
                    clmNew.Name = "Keywords"
                    clmNew.HeaderText = "Nur buchen, wenn folgende" & vbCrLf & "Schlüsselwörter enthalten sind"
                    clmNew.DataPropertyName = "KeyWords"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .MinimumWidth = 300
                    End With
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "ChangeSign") = False Then
                    'Vorzeichen- wechsel
                    Dim clmNew As New DataGridViewCheckBoxColumn
                    clmNew.HeaderText = "Vorzeichen-" & vbCrLf & "wechsel"
                    clmNew.Name = "ChangeSign"
                    clmNew.DataPropertyName = "ChangeSign"
                    clmNew.Width = 70
                    clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "round510") = False Then
                    '   auf volle 5 od. 10 € abrunden
                    Dim clmNew As New DataGridViewCheckBoxColumn
                    clmNew.HeaderText = "auf volle" & vbCrLf & "5 od. 10 €" & vbCrLf & "abrunden"
                    clmNew.Name = "round510"
                    clmNew.DataPropertyName = "round510"
                    clmNew.Width = 70
                    clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "ShowDetailPositions") = False Then
                    '   Auflösen in Einzelwerte (Petty-Cash)
                    Dim clmNew As New DataGridViewCheckBoxColumn
                    clmNew.HeaderText = "Auflösen" & vbCrLf & "in" & vbCrLf & "Einzelwerte" & vbCrLf & "(Petty-Cash)"
                    clmNew.Name = "ShowDetailPositions"
                    clmNew.DataPropertyName = "ShowDetailPositions"
                    clmNew.Width = 70
                    clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add(clmNew)
                End If

                If MyStore.HasCostCenter Then
                    If DataGridViewColumnExists(DataGridview1, "BookWithoutCostCenter") = False Then
                        ' Keine KSt buchen
                        Dim clmNew As New DataGridViewCheckBoxColumn
                        clmNew.HeaderText = "Ohne" & vbCrLf & "Kostenst. /" & vbCrLf & "Kostentr." & vbCrLf & "buchen"
                        clmNew.Name = "BookWithoutCostCenter"
                        clmNew.DataPropertyName = "BookWithoutCostCenter"
                        clmNew.Width = 70
                        clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Columns.Add(clmNew)
                    End If
                End If

                If DataGridViewColumnExists(DataGridview1, "CompressToDay") = False Then
                    '   Verdichten zu Tageswert
                    Dim clmNew As New DataGridViewCheckBoxColumn
                    clmNew.HeaderText = "Verdichten" & vbCrLf & "zu" & vbCrLf & "Tageswert"
                    clmNew.Name = "CompressToDay"
                    clmNew.DataPropertyName = "CompressToDay"
                    clmNew.Width = 70
                    clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "CompressToMonth") = False Then
                    '   Verdichten zu Monatswert
                    Dim clmNew As New DataGridViewCheckBoxColumn
                    clmNew.HeaderText = "Verdichten" & vbCrLf & "zu" & vbCrLf & "Monatswert"
                    clmNew.Name = "CompressToMonth"
                    clmNew.DataPropertyName = "CompressToMonth"
                    clmNew.Width = 70
                    clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add(clmNew)
                End If

                If DataGridViewColumnExists(DataGridview1, "ValueCorrectionFactor") = False Then
                    'Korrekturfaktor
                    Dim clmNew As New DataGridViewTextBoxColumn
                    clmNew.Name = "ValueCorrectionFactor"
                    clmNew.DataPropertyName = "ValueCorrectionFactor"
                    clmNew.HeaderText = "Korrektur-" & vbCrLf & "faktor"
                    With clmNew
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' The format "0.00" shows two decimals, matching IsCellValid, which
                        ' rejects more than two digits after a comma.
                        .DefaultCellStyle.Format = "0.00"
                        .MinimumWidth = 70
                    End With
                    .Columns.Add(clmNew)
                End If

                .AutoResizeColumns()
                ' The ascending sort on the contra account column is applied again on every load.
                .Sort(.Columns("ContraAccount"), System.ComponentModel.ListSortDirection.Ascending)

                ' Passing Nothing checks every header field and sets icons only; no message box
                ' appears during loading.
                IsHeaderValid(Nothing)
                If MyfShown = False Then
                    ' Reading IsFormValid refreshes the header icons and marks templates whose
                    ' accounts are both zero.
                    Dim IsvalidXX As Boolean = IsFormValid
                    MyfShown = True

                    ' If cash data is already loaded, editing is locked and message 494 asks to
                    ' clear it. OK runs ClearData(True) and unlocks; any other answer leaves the
                    ' controls locked, and because this block runs only once, they stay locked.
                    If MyStore.ToshibaTec.Cash.CashAccountingData IsNot Nothing Then
                        LockUnlock(True)
                        If MyConverter.Messenger.Message(494).Show() = MsgBoxResult.Ok Then
                            MyStore.ToshibaTec.Cash.ClearData(True)
                            LockUnlock(False)
                        End If
                    Else
                        LockUnlock(False)
                    End If

                    ' Focus goes to the grid only if it is enabled, which means the controls were
                    ' unlocked.
                    If DataGridview1.Enabled Then DataGridview1.Focus()
                End If

            End With
        End If

    End Sub

    Private Sub frmStoreCashAccountingProperties_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' When the form becomes visible again after its first show, the templates are re-synced to
        ' the L and R fields, and IsFormValid refreshes the header icons and row errors. The first
        ' appearance is left to Shown, because MyfShown is still False then.
        If IsSaving = False And Me.Visible = True Then
            If MyfShown = True Then
                MyStore.ToshibaTec.Cash.SyncCashAccountingTemplatesTo_L_FileFields()
                MyStore.ToshibaTec.Cash.SyncCashAccountingTemplatesTo_R_FileFields()

                Dim IsvalidXX As Boolean = IsFormValid
            End If
        End If
    End Sub

    ' Wird benötigt, sonst fliegt die Anwendung raus
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError
        e.Cancel = True
    End Sub

    Private Sub DataGridView1_RowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DataGridview1.RowValidating
        ' Blocks leaving an existing row that has changed while IsRowValid reports a problem. The
        ' new-row placeholder and saving are exempt.
        e.Cancel = False
        If IsSaving = False Then
            If DataGridview1.CurrentRow.IsNewRow = False Then
                If IsRowValid() > 0 Then e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DataGridView1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles DataGridview1.Validating
        e.Cancel = False
        ' When the grid as a whole loses focus after the first show, IsTemplateConflict checks
        ' every cash field over all rows, and a conflict keeps focus in the grid.
        If IsSaving = False And MyfShown = True Then
            If IsTemplateConflict(True) <> 0 Then e.Cancel = True
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DataGridview1.CellFormatting
        If IsSaving = False Then
            If e.Value Is Nothing Then Exit Sub
            e.FormattingApplied = False
            Select Case DataGridview1.Columns(e.ColumnIndex).Name.ToUpper
                Case ""
                ' A stored 0 in Account or ContraAccount is shown blank, while 4711 is left to
                ' default formatting. IsCellValid writes 0 back for empty input, so blank and zero
                ' stay interchangeable.
                Case "CONTRAACCOUNT", "ACCOUNT"
                    Dim i1 As Integer
                    If Integer.TryParse(e.Value.ToString, i1) Then
                        If i1 = 0 Then
                            e.Value = ""
                            e.FormattingApplied = True
                        End If
                    End If

            End Select
        End If
    End Sub

    Private Sub DataGridView1_CellValidated(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridview1.CellValidated
        If IsSaving = False Then
            If DataGridview1.CurrentRow.IsNewRow = False Then
                If DataGridview1.IsCurrentRowDirty Then
                    Select Case DataGridview1.Columns(e.ColumnIndex).Name
                        ' Editing either account clears the row errors that IsGridValid put on
                        ' Account for templates with both accounts zero.
                        Case "Account", "ContraAccount"
                            CType(CType(DataGridview1.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, NorroDex.tabStoreCashAccountingTemplatesRow).ClearErrors()
                        Case "CashAccountingFieldID"
                            Dim pKassenfeld As Integer
                            If Integer.TryParse(DataGridview1.CurrentCell.Value.ToString, pKassenfeld) Then
                                ' If the newly chosen cash field cannot show detail positions,
                                ' ShowDetailPositions is unticked, so IsRowValid's code 284 is not
                                ' raised for the switch alone.
                                If MyStore.ToshibaTec.Cash.GetCashAccountingFieldConversionProperties(pKassenfeld).CanShowDetailPositions = False Then 'wennn das neue Kassenfeld keine sub-fields hat, muss das Häckchen "Auflösen in Einzelposten" gelöscht werden.
                                    DataGridview1.CurrentRow.Cells("ShowDetailPositions").Value = False
                                End If
                            End If
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridview1.CellValidating
        e.Cancel = False
        If IsSaving = False Then
            ' Only a changed current cell is checked. Any non-zero code from IsCellValid cancels,
            ' which keeps the user in that cell.
            If DataGridview1.IsCurrentCellDirty Then
                If IsCellValid(DataGridview1.CurrentCell) > 0 Then e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DataGridView1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridview1.MouseWheel
        If Not DataGridview1.CurrentCell Is Nothing Then
            ' A wheel turn over a cell in edit mode ends the edit first, committing the typed
            ' value.
            If DataGridview1.CurrentCell.IsInEditMode Then
                DataGridview1.EndEdit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Locking disables the header's account and CSV controls, the template buttons and the grid.
    ''' The export path box and its browse button are not touched.
    ''' </summary>
    Private Sub LockUnlock(ByVal Lock As Boolean)
        txtCashAccount.Enabled = Not (Lock)
        chkUseDatevCSVFile.Enabled = Not (Lock)

        btnNewTemplate.Enabled = Not (Lock)
        btnCopyTemplate.Enabled = Not (Lock)
        btnDeleteTemplate.Enabled = Not (Lock)
        btnKeyCodes.Enabled = Not (Lock)
        DataGridview1.Enabled = Not (Lock)
    End Sub

    ''' <summary>
    ''' Checks the export path and then the cash account, or only the field whose control is passed.
    ''' Error icons are always updated; message boxes appear only for a single control on a visible
    ''' form. It returns 0 when everything passes; otherwise the code of the last field that failed,
    ''' so a cash account error outweighs a path error.
    ''' </summary>
    Friend Function IsHeaderValid(ByVal Control As Control) As Integer
        Dim iRC As Integer = 0
        Dim iReturnCode As Integer = 0
        Dim MyErrorArgument(1) As String
        Dim fShowMsg As Boolean = False
        Dim fIsFormValid As Boolean = False
        Dim strControlName As String = ""

        MyErrorProviderHeader.BlinkStyle = ErrorBlinkStyle.NeverBlink

        If Control Is Nothing Then 'Forminitialisierung oder Menüzuweisung
            fIsFormValid = True
        Else
            fIsFormValid = False
            fShowMsg = False
            strControlName = Control.Name
        End If

        ' fShowMsg stays False when Control is Nothing, so loading and menu refreshes never pop up
        ' messages.
        If Me.Visible And Not fIsFormValid Then fShowMsg = True

        If fIsFormValid Or strControlName = txtExportDataPath.Name Then
            iRC = 0
            MyErrorProviderHeader.SetError(txtExportDataPath, "")
            MyErrorProviderHeader.SetIconAlignment(txtExportDataPath, ErrorIconAlignment.MiddleLeft)
            ' An empty path is accepted; only a non-empty path that names a directory that does
            ' not exist yields 253.
            If txtExportDataPath.TextLength > 0 Then
                If Not System.IO.Directory.Exists(txtExportDataPath.Text) Then
                    iRC = 253
                    iReturnCode = iRC
                    MyErrorProviderHeader.SetError(txtExportDataPath, MyConverter.Messenger.Message(iRC).Text)
                    If fShowMsg Then MyConverter.Messenger.Message(iRC).Show()
                End If
            End If
            iRC = 0
        End If

        If fIsFormValid Or strControlName = txtCashAccount.Name Then

            MyErrorProviderHeader.SetError(txtCashAccount, "")
            MyErrorProviderHeader.SetIconAlignment(txtCashAccount, ErrorIconAlignment.MiddleLeft)
            ' The cash account must be an integer from 1 to 9999999. The results IsEmpty, IsZero
            ' and ContentsInvalidChars all map to 254, and OutOfRange maps to 256.
            Select Case IsNumericValueValid(txtCashAccount.Text, GetType(Integer), 1, 9999999)
                Case IsNumericValueValidResult.IsEmpty
                    iRC = 254 'Eingabe fehlt
                Case IsNumericValueValidResult.IsZero
                    iRC = 254 'Eingabe fehlt
                Case IsNumericValueValidResult.OutOfRange
                    iRC = 256
                Case IsNumericValueValidResult.ContentsInvalidChars
                    iRC = 254 'Eingabe fehlt
            End Select

            If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                If iRC = 0 Then 'ImpersonalAccountsLength
                    ' The account plus AccountProlongation must fit ImpersonalAccountsLength. For
                    ' example, "1000" with a two-character prolongation counts 6, which exceeds a
                    ' length of 5 and gives 375, but passes a length of 6.
                    If txtCashAccount.Text.Length + MyStore.AccountingProperties.AccountProlongation.Length > MyStore.AccountingProperties.ImpersonalAccountsLength Then iRC = 375
                End If

                If iRC <> 0 Then
                    iReturnCode = iRC
                    MyErrorProviderHeader.SetError(txtCashAccount, MyConverter.Messenger.Message(iRC).Text)
                    If fShowMsg Then MyConverter.Messenger.Message(iRC).Show()
                End If
            End If
        End If

        Return iReturnCode
    End Function


    ''' <summary>
    ''' Walks every template in the bound view. A row whose Account and ContraAccount are both 0 has
    ''' its errors cleared, gets message 502534 as its Account column error, and has AcceptChanges
    ''' called. Returns False if any row was marked.
    ''' </summary>
    Private Function IsGridValid() As Boolean
        Dim fRC As Boolean = True

        ' Relies on the grid being bound to a DataView: the cast and the For Each both use
        ' DataGridview1.DataSource.
        For Each MyTemplateView As DataRowView In CType(DataGridview1.DataSource, DataView)
            Dim MyTemplate As NorroDex.tabStoreCashAccountingTemplatesRow = CType(MyTemplateView.Row, NorroDex.tabStoreCashAccountingTemplatesRow)
            If MyTemplate.Account = 0 And MyTemplate.ContraAccount = 0 Then
                MyTemplate.ClearErrors()
                MyTemplate.SetColumnError("Account", MyConverter.Messenger.Message(502534).Text)
                MyTemplate.AcceptChanges()
                fRC = False
            End If
        Next

        Return fRC
    End Function

    ''' <summary>
    ''' Checks the current row only when it is bound to data and has uncommitted changes. Each cell
    ''' goes through IsCellValid and the first invalid one is selected; row rules then run in a
    ''' fixed order, mostly guarded by iRC = 0 so the first failure decides the code, and duplicates
    ''' come last. Returns 0 when the row passes.
    ''' </summary>
    Friend Function IsRowValid() As Integer
        Dim iRC As Integer = 0
        Dim fShowMsg As Boolean = False
        Dim fIsRowValid As Boolean = True

        If Me.Visible Then fShowMsg = True
        ' Reading CurrentRow.DataBoundItem throws when there is no current row; the check is then
        ' skipped and 0 returned.
        Try
            If Not DataGridview1.CurrentRow.DataBoundItem Is Nothing Then
                fIsRowValid = True
            End If
        Catch ex As Exception
            fIsRowValid = False
        End Try

        If fIsRowValid Then
            Dim HighlightCount As Decimal = 0

            'Felder einer Zeile auf Gültigkeit prüfen, wenn Datensatz sich geändert hat
            If DataGridview1.IsCurrentRowDirty Then
                Try
                    ' Every cell of the row is deselected first, so afterwards only the first
                    ' invalid cell shows as selected.
                    For Each dgc As DataGridViewCell In DataGridview1.CurrentRow.Cells
                        dgc.Selected = False
                    Next

                    ' erstes ungültiges Feld bekommt die Eingabemarke
                    For Each dgc As DataGridViewCell In DataGridview1.CurrentRow.Cells
                        iRC = IsCellValid(dgc)
                        If iRC > 0 Then
                            dgc.Selected = True
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try

                If iRC = 0 Then
                    ' HighlightCount takes the row's correction factor. It is read only after all
                    ' cells passed IsCellValid, whose check ensures the factor converts to
                    ' Decimal.
                    HighlightCount = CType(DataGridview1.CurrentRow.Cells("ValueCorrectionFactor").Value, Decimal)
                End If

                If iRC = 0 Then
                    'St.Art GK darf nur für bestimmtes Konto vergeben werden
                    If MyConverter.AccountingSystem = "Sage Office Line" _
                    AndAlso DataGridview1.CurrentRow.Cells("TaxCodeContraAccount").EditedFormattedValue.ToString.Trim.Length > 0 _
                    AndAlso DataGridview1.CurrentRow.Cells("TaxKeyContraAccount").EditedFormattedValue.ToString.Trim.Length = 0 Then
                        iRC = 502660
                        If fShowMsg Then
                            MyConverter.Messenger.Message(iRC).Show()
                        End If
                    End If

                    'Weder Konto, noch Gegenkonto erfasst
                    If Convert.ToInt32(DataGridview1.CurrentRow.Cells("ContraAccount").Value) = 0 And Convert.ToInt32(DataGridview1.CurrentRow.Cells("Account").Value) = 0 Then
                        If Convert.ToInt32(DataGridview1.CurrentRow.Cells("ContraAccount").Value) = 0 Then
                            DataGridview1.CurrentCell = DataGridview1.CurrentRow.Cells("ContraAccount")
                            DataGridview1.CurrentRow.Cells("ContraAccount").Selected = True
                        Else
                            DataGridview1.CurrentCell = DataGridview1.CurrentRow.Cells("Account")
                            DataGridview1.CurrentRow.Cells("Account").Selected = True
                        End If
                        iRC = 296
                        If fShowMsg Then
                            MyConverter.Messenger.Message(iRC).Show()
                        End If
                    End If

                    If iRC = 0 Then  'Show Detail Position gesetzt
                        ' ShowDetailPositions ticked on a cash field whose conversion properties
                        ' disallow it gives 284, and moves the user to that checkbox.
                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("ShowDetailPositions").Value) Then
                            Dim MyCashAccountignFieldID As Integer = Convert.ToInt32(DataGridview1.CurrentRow.Cells("CashAccountingFieldID").Value)
                            If MyStore.ToshibaTec.Cash.GetCashAccountingFieldConversionProperties(MyCashAccountignFieldID).CanShowDetailPositions = False Then
                                DataGridview1.CurrentCell = DataGridview1.CurrentRow.Cells("ShowDetailPositions")
                                DataGridview1.CurrentRow.Cells("ShowDetailPositions").Selected = True
                                iRC = 284
                                If fShowMsg Then
                                    MyConverter.Messenger.Message(iRC).Show()
                                End If
                            End If
                        End If
                    End If

                    If iRC = 0 Then  'Show Detailpositions können nicht monatlich verdichtet werden
                        ' A row may not both resolve detail positions and compress to a month;
                        ' that combination gives 285.
                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("ShowDetailPositions").Value) And Convert.ToBoolean(DataGridview1.CurrentRow.Cells("CompressToMonth").Value) Then
                            DataGridview1.CurrentCell = DataGridview1.CurrentRow.Cells("ShowDetailPositions")
                            DataGridview1.CurrentRow.Cells("ShowDetailPositions").Selected = True
                            iRC = 285
                            If fShowMsg Then
                                MyConverter.Messenger.Message(iRC).Show()
                            End If
                        End If
                    End If

                    If iRC = 0 Then ' Monatsbuchungen dürfen nicht den Platzhalter #Tag# oder #Datei# enthalten
                        ' A row compressed to a month may not use #Tag# or #Datei# in its text,
                        ' checked case-insensitively. For example, "Umsatz #tag#" with
                        ' CompressToMonth ticked gives 297.
                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("CompressToMonth").Value) Then
                            If DataGridview1.CurrentRow.Cells("Text").Value.ToString.ToUpper.Contains("#TAG#") Or DataGridview1.CurrentRow.Cells("Text").Value.ToString.ToUpper.Contains("#DATEI#") Then
                                DataGridview1.CurrentCell = DataGridview1.CurrentRow.Cells("Text")
                                DataGridview1.CurrentRow.Cells("Text").Selected = True
                                iRC = 297
                                If fShowMsg Then
                                    MyConverter.Messenger.Message(iRC).Show()
                                End If
                            End If
                        End If
                    End If

                    If iRC = 0 Then 'Ohne Kostenstelle buchen: Kostenstelle und Kostenträger müssen leer sein
                        If MyStore.HasCostCenter Then
                            ' With BookWithoutCostCenter ticked, CostCenter and CostUnit must both
                            ' be blank. Either one filled gives 502696, and the message is shown
                            ' once even when both are filled.
                            If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("BookWithoutCostCenter").Value) Then
                                If Not DataGridview1.CurrentRow.Cells("CostCenter").Value Is Nothing Then
                                    If DataGridview1.CurrentRow.Cells("CostCenter").Value.ToString.Trim.Length > 0 Then
                                        iRC = 502696
                                    End If
                                End If
                                If Not DataGridview1.CurrentRow.Cells("CostUnit").Value Is Nothing Then
                                    If DataGridview1.CurrentRow.Cells("CostUnit").Value.ToString.Trim.Length > 0 Then
                                        iRC = 502696
                                    End If
                                End If
                                If fShowMsg = True And iRC <> 0 Then MyConverter.Messenger.Message(iRC).Show()
                            End If
                        End If
                    End If

                    ' A non-zero correction factor rules out compression, rounding, sign change
                    ' and fields that can show detail positions. With a factor of 1.50:
                    ' CompressToMonth gives 502684, CompressToDay 502685, round510 502686, and
                    ' ChangeSign or a detail-capable field 502687. A factor of 0 skips all of
                    ' these.
                    If HighlightCount <> 0 Then
                        If iRC = 0 Then  'Verdichten ist nicht möglich
                            If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("CompressToMonth").Value) Then
                                iRC = 502684
                            End If
                        End If

                        If iRC = 0 Then  'Verdichten ist nicht möglich
                            If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("CompressToDay").Value) Then
                                iRC = 502685
                            End If
                        End If

                        If iRC = 0 Then
                            If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("round510").Value) Then
                                iRC = 502686
                            End If
                        End If

                        If iRC = 0 Then
                            If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("ChangeSign").Value) Then
                                iRC = 502687
                            End If
                        End If

                        If iRC = 0 Then
                            Dim MyCashAccountignFieldID As Integer = Convert.ToInt32(DataGridview1.CurrentRow.Cells("CashAccountingFieldID").Value)
                            If MyStore.ToshibaTec.Cash.GetCashAccountingFieldConversionProperties(MyCashAccountignFieldID).CanShowDetailPositions Then
                                iRC = 502687
                            End If
                        End If


                        If iRC <> 0 Then
                            If fShowMsg Then
                                MyConverter.Messenger.Message(iRC).Show()
                            End If
                        End If
                    End If

                    'Sind doppelte Eintragungen enthalten
                    If iRC = 0 Then
                        ' The duplicate check runs only after every other rule passed.
                        ' IsAllocationConflict shows its message even when the form is hidden.
                        iRC = IsAllocationConflict(True)
                    End If
                End If
            End If
        End If

        Return iRC
    End Function

    ''' <summary>
    ''' Returns the error code for one cell, judged by its EditedFormattedValue, which is the text
    ''' as typed before commit; the column is chosen by its Name in upper case, and 0 means valid.
    ''' Messages appear only while the form is visible. CostCenter, CostUnit and Text throw
    ''' ApplicationException for an accounting system they don't list, so a new system must be added
    ''' to all three.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer
        Dim fShowMsg As Boolean = False
        Dim iRc As Integer = 0

        If Me.Visible = True Then
            fShowMsg = True
        End If

        Select Case DataGridview1.Columns(dgc.ColumnIndex).Name.ToUpper
            Case "CASHACCOUNTINGFIELDID"
                ' A cash field combo left empty gives 264.
                If dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then
                    iRc = 264
                    If fShowMsg Then MyConverter.Messenger.Message(iRc).Show()
                End If

            Case "TAXCODECONTRAACCOUNT"
                If MyConverter.AccountingSystem = "Sage Office Line" Then
                    ' Only U, V or blank are allowed, case-insensitively: "u" passes, while "X"
                    ' gives 502658.
                    Select Case dgc.EditedFormattedValue.ToString.Trim.ToUpper
                        Case "U", "V", ""
                        Case Else
                            iRc = 502658
                            If fShowMsg Then MyConverter.Messenger.Message(iRc).Show()
                    End Select
                End If

            Case "TAXKEYCONTRAACCOUNT"
                ' The tax key must be an integer from 1 to 9999. Non-numeric input gives 265 and
                ' out-of-range input 266; every other result, including empty, is accepted.
                Select Case IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 1, 9999)
                    Case IsNumericValueValidResult.ContentsInvalidChars
                        iRc = 265
                    Case IsNumericValueValidResult.OutOfRange
                        iRc = 266
                    Case Else
                        'OK
                End Select
                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "CONTRAACCOUNT"
                ' Allowed range is -1 to 9999999. Empty input is stored as 0, which CellFormatting
                ' then shows as blank.
                Dim ContraAccountResult As IsNumericValueValidResult = IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), -1, 9999999)
                Select Case ContraAccountResult
                    Case IsNumericValueValidResult.ContentsInvalidChars
                        iRc = 268
                    Case IsNumericValueValidResult.OutOfRange
                        iRc = 269
                    Case IsNumericValueValidResult.IsEmpty
                        dgc.Value = 0
                    Case Else
                        'OK
                End Select

                If ContraAccountResult = 0 Then 'Länge des Firmenkontos prüfen
                    Dim strContraAccount As String = dgc.EditedFormattedValue.ToString.Trim
                    If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                        ' This length check allows one more character than the header's. With
                        ' ImpersonalAccountsLength 4 and a one-character prolongation, "1234"
                        ' counts 5 and passes, while "12345" counts 6 and gives 270.
                        If strContraAccount.Length + MyStore.AccountingProperties.AccountProlongation.Length > MyStore.AccountingProperties.ImpersonalAccountsLength + 1 Then
                            iRc = 270
                        End If
                    End If
                End If
                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "TAXKEYACCOUNT"
                ' TaxKeyAccount accepts 0 to 9999. Non-numeric input gives 271 and out-of-range
                ' input 272.
                Select Case IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 9999)
                    Case IsNumericValueValidResult.ContentsInvalidChars
                        iRc = 271
                    Case IsNumericValueValidResult.OutOfRange
                        iRc = 272
                    Case Else
                        'OK
                End Select
                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "ACCOUNT"
                ' Same range, empty-to-zero rule and length check as ContraAccount, with codes
                ' 273, 274 and 275.
                Dim AccountResult As IsNumericValueValidResult = IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), -1, 9999999)
                Select Case AccountResult
                    Case IsNumericValueValidResult.ContentsInvalidChars
                        iRc = 273
                    Case IsNumericValueValidResult.OutOfRange
                        iRc = 274
                    Case IsNumericValueValidResult.IsEmpty
                        dgc.Value = 0
                    Case Else
                        'OK
                End Select
                If AccountResult = 0 Then 'Länge des Firmenkontos prüfen
                    Dim strAccount As String = dgc.EditedFormattedValue.ToString.Trim
                    If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                        If strAccount.Length + MyStore.AccountingProperties.AccountProlongation.Length > MyStore.AccountingProperties.ImpersonalAccountsLength + 1 Then
                            iRc = 275
                        End If
                    End If
                End If
                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "COSTCENTER"
                Select Case MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        Select Case IsDatevCostCenterOrUnit_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                            Case IsCostCenterOrUnitValidResult.OutOfRange
                                iRc = 277 'Die Kostenstelle kann maximal 3 Stellen umfassen"
                            Case IsCostCenterOrUnitValidResult.IsZero
                                iRc = 276 'Die Kostenstelle muss mindestens eine Stelle umfassen."
                        End Select
                    Case "SBW-Rewe 32"
                        Select Case IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 1, 9999999)
                            Case IsNumericValueValidResult.IsZero
                                iRc = 278 'Bei der SBW muss die Kostenstelle mindestens eine Ziffer aufweisen und darf maximal 7-stellig sein."
                            Case IsNumericValueValidResult.OutOfRange
                                iRc = 279 'Bei der SBW muss die Kostenstelle mindestens eine Ziffer aufweisen und darf maximal 7-stellig sein."
                            Case IsNumericValueValidResult.ContentsInvalidChars
                                iRc = 280 'Die Kostenstelle ist nicht numerisch.
                            Case Else
                                'OK
                        End Select
                    Case "Sage Office Line"
                        If IsSageCostCenter_Or_Unit_Valid(dgc.EditedFormattedValue.ToString) <> 0 Then
                            iRc = 502650
                        End If
                    Case Else
                        Throw New ApplicationException("Nicht unterstützte Finanzbuchhaltung")
                End Select
                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "COSTUNIT"
                Select Case MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        Select Case IsDatevCostCenterOrUnit_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                            Case IsCostCenterOrUnitValidResult.OutOfRange
                                iRc = 502692 'Der Kostenträger kann maximal 9 Stellen umfassen"
                            Case IsCostCenterOrUnitValidResult.IsZero
                                iRc = 502691 'Der Kostenträger muss mindestens eine Stelle umfassen."
                        End Select
                    Case "SBW-Rewe 32"
                        ' The upper bound 999999999999D is a Decimal literal of twelve nines, far
                        ' larger than the cost center's 9999999.
                        Select Case IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 1, 999999999999D)
                            Case IsNumericValueValidResult.IsZero
                                iRc = 502691
                            Case IsNumericValueValidResult.OutOfRange
                                iRc = 502693
                            Case IsNumericValueValidResult.ContentsInvalidChars
                                iRc = 502694
                            Case Else
                                'OK
                        End Select
                    Case "Sage Office Line"
                        If IsSageCostCenter_Or_Unit_Valid(dgc.EditedFormattedValue.ToString) <> 0 Then
                            iRc = 502651
                        End If
                    Case Else
                        Throw New ApplicationException("Nicht unterstützte Finanzbuchhaltung")
                End Select

                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "KEYWORDS"
                ' For a non-empty keyword cell, the current row's cash field must allow keywords,
                ' otherwise 502478. If the field can show detail positions, ShowDetailPositions is
                ' ticked on the current row as a side effect. AreKeywordsValid then looks for
                ' conflicts.
                If dgc.EditedFormattedValue.ToString.Trim.Length > 0 Then
                    Dim MyCashAccountignFieldID As Integer = Convert.ToInt32(DataGridview1.CurrentRow.Cells("CashAccountingFieldID").Value)
                    Dim MyCashAccountingFieldConversionProperties As ToshibaTecCash.GetCashAccountingFieldConversionPropertiesResult = MyStore.ToshibaTec.Cash.GetCashAccountingFieldConversionProperties(MyCashAccountignFieldID)
                    If Not MyCashAccountingFieldConversionProperties.CanKeywords Then
                        iRc = 502478
                        If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()
                    Else
                        If MyCashAccountingFieldConversionProperties.CanShowDetailPositions Then
                            DataGridview1.CurrentRow.Cells("ShowDetailPositions").Value = True
                        End If
                        iRc = AreKeywordsValid(fShowMsg)
                    End If
                End If

            Case "TEXT"
                Dim strTextValue As String = dgc.EditedFormattedValue.ToString().Trim
                ' Each placeholder may appear at most once, counted with GetSubstringCount on the
                ' exact spelling, which gives 286 or 287.
                If GetSubstringCount(strTextValue, "#Tag#") > 1 Then iRc = 286
                If iRc = 0 Then
                    If GetSubstringCount(strTextValue, "#Datei#") > 1 Then iRc = 287
                End If
                If iRc = 0 Then
                    Dim TextLen As Integer = strTextValue.Length
                    ' For the length check each placeholder counts as its expanded width: #Tag# (5
                    ' characters) counts 10 and #Datei# (7) counts 12. For example, "Kasse #Tag#"
                    ' is 11 characters and counts as 16.
                    If strTextValue.ToUpper.Contains("#TAG#") Then TextLen = TextLen + 10 - 5
                    If strTextValue.ToUpper.Contains("#DATEI#") Then TextLen = TextLen + 12 - 7
                    Select Case MyConverter.AccountingSystem
                        Case "Datev Kanzlei-Rewe"
                            ' iRc is preset to the failure code and reset to 0 only if the text
                            ' fits. The limit is 60 with code 502682, or 30 with code 288 when
                            ' AccountingExportFormatID is 2. Text counting 35 passes the first and
                            ' fails the second.
                            Dim BookingtextDatevMax As Integer = 60
                            iRc = 502682
                            If MyConverter.GeneralProperties.AccountingExportFormatID = 2 Then
                                BookingtextDatevMax = 30
                                iRc = 288
                            End If
                            If TextLen <= BookingtextDatevMax Then iRc = 0

                        Case "SBW-Rewe 32"
                            If TextLen <= 250 Then
                                'OK
                            Else
                                iRc = 289 'Der Buchungstext darf maximal 250 Stellen aufweisen.
                            End If
                        Case "Sage Office Line"
                            If TextLen <= 255 Then
                                'OK
                            Else
                                iRc = 502655 'Der Buchungstext darf maximal 255 Stellen aufweisen.
                            End If
                        Case Else
                            Throw New ApplicationException("Buchungstextprüfung für nicht unterstütztes Fibu-System")
                    End Select
                End If
                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

            Case "VALUECORRECTIONFACTOR"
                iRc = 0

                ' The factor must convert with CDec and must not be negative. If its decimal text
                ' has a comma, at most two digits may follow it. Empty or non-numeric text throws
                ' and gives 502683, as do "-1" and a value printing as "1,125"; "1,5" passes.
                Try
                    Dim d1 As Decimal
                    d1 = 0
                    d1 = CDec(dgc.EditedFormattedValue.ToString.Trim)

                    If d1 < 0 Then iRc = 502683
                    If iRc = 0 Then
                        Dim MyCompont() As String
                        MyCompont = d1.ToString.Trim.Split(New String() {","}, StringSplitOptions.None)
                        If Not MyCompont Is Nothing Then
                            If MyCompont.Count = 2 Then
                                If MyCompont(1).Trim.Length > 2 Then
                                    iRc = 502683
                                End If
                            End If
                        End If

                    End If
                Catch ex As Exception
                    iRc = 502683
                End Try

                If fShowMsg And iRc <> 0 Then MyConverter.Messenger.Message(iRc).Show()

        End Select

        Return iRc
    End Function

    ''' <summary>
    ''' Compares the current row with every other grid row on cash field, keywords (trimmed,
    ''' case-insensitive), TaxKeyContraAccount, ContraAccount and Account, plus TaxKeyAccount for
    ''' one system. The first identical row gives 502495, shows it at once regardless of fShowMsg,
    ''' and stops. When the current row is the new-row placeholder, nothing is compared.
    ''' </summary>
    Private Function IsAllocationConflict(ByVal fShowMsg As Boolean) As Integer
        Dim iRC As Integer = 0
        Dim fIsCurrentRow As Boolean = False

        If DataGridview1.CurrentRow IsNot Nothing Then
            If DataGridview1.CurrentRow.IsNewRow = False Then
                fIsCurrentRow = True
            End If
        End If

        'Enthält der eigene Datensatz ein doppelteintrag?

        If fIsCurrentRow Then
            Dim CurrentTemplate As DataGridViewRow = DataGridview1.CurrentRow

            For Each MyDgr As DataGridViewRow In DataGridview1.Rows
                ' Skips the current row itself, so a row never counts as its own duplicate.
                If Not CurrentTemplate.Equals(MyDgr) Then
                    'Falls nicht derselbe Datensatz

                    If CurrentTemplate.Cells("CashAccountingFieldID").EditedFormattedValue.ToString = MyDgr.Cells("CashAccountingFieldID").EditedFormattedValue.ToString Then
                        'Im selben Kassenfeld

                        If MyConverter.AccountingSystem = "SBW-Rewe 32" Then
                            ' For example, two rows on the same field with keywords "abc" and "ABC
                            ' ", and equal tax keys and accounts, give 502495.
                            If Convert.ToInt32(CurrentTemplate.Cells("CashAccountingFieldID").Value) = Convert.ToInt32(MyDgr.Cells("CashAccountingFieldID").Value) _
                            AndAlso CurrentTemplate.Cells("Keywords").EditedFormattedValue.ToString.Trim.ToUpper = MyDgr.Cells("Keywords").EditedFormattedValue.ToString.Trim.ToUpper _
                            AndAlso CurrentTemplate.Cells("TaxKeyContraAccount").EditedFormattedValue.ToString = MyDgr.Cells("TaxKeyContraAccount").EditedFormattedValue.ToString _
                            AndAlso CurrentTemplate.Cells("ContraAccount").EditedFormattedValue.ToString = MyDgr.Cells("ContraAccount").EditedFormattedValue.ToString _
                            AndAlso CurrentTemplate.Cells("TaxKeyAccount").EditedFormattedValue.ToString = MyDgr.Cells("TaxKeyAccount").EditedFormattedValue.ToString _
                            AndAlso CurrentTemplate.Cells("Account").EditedFormattedValue.ToString = MyDgr.Cells("Account").EditedFormattedValue.ToString _
                                Then
                                'Gleicher Datensatz
                                iRC = 502495
                                MyConverter.Messenger.Message(iRC).Show()
                                Exit For
                            End If
                        Else
                            If Convert.ToInt32(CurrentTemplate.Cells("CashAccountingFieldID").Value) = Convert.ToInt32(MyDgr.Cells("CashAccountingFieldID").Value) _
                            AndAlso CurrentTemplate.Cells("Keywords").EditedFormattedValue.ToString.Trim.ToUpper = MyDgr.Cells("Keywords").EditedFormattedValue.ToString.Trim.ToUpper _
                            AndAlso CurrentTemplate.Cells("TaxKeyContraAccount").EditedFormattedValue.ToString = MyDgr.Cells("TaxKeyContraAccount").EditedFormattedValue.ToString _
                            AndAlso CurrentTemplate.Cells("ContraAccount").EditedFormattedValue.ToString = MyDgr.Cells("ContraAccount").EditedFormattedValue.ToString _
                            AndAlso CurrentTemplate.Cells("Account").EditedFormattedValue.ToString = MyDgr.Cells("Account").EditedFormattedValue.ToString _
                            Then
                                'Gleicher Datensatz
                                iRC = 502495
                                MyConverter.Messenger.Message(iRC).Show()
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If

        Return iRC
    End Function

    ''' <summary>
    ''' For each cash field in the list it counts the rows using it: in total, with keywords,
    ''' without keywords, and with detail positions. It then applies four rules in ElseIf order. The
    ''' first field that breaks a rule sets the code and ends the loop, and with fShowMsg the
    ''' message names the field and moves the user to a related cell.
    ''' </summary>
    Private Function IsTemplateConflict(ByVal fShowMsg As Boolean) As Integer
        Dim iRc As Integer = 0

        If Not DataGridview1.CurrentRow Is Nothing Then
            If DataGridview1.RowCount > 0 Then 'Für alle Kassenfelder
                For Each MyCashAccountingFieldView As DataRowView In MyCashAccountingFields
                    Dim MyCashAccountingField As NorroDex.tabStoreCashAccountingFieldListRow = CType(MyCashAccountingFieldView.Row, NorroDex.tabStoreCashAccountingFieldListRow)

                    Dim iCountKeywordField As Integer = 0
                    Dim iCountNoKeywordField As Integer = 0
                    Dim iCountExistingField As Integer = 0
                    Dim iCountDetailPositions As Integer = 0
                    Dim iDuplicateRowIndexKeyword As Integer = -1
                    Dim iDuplicateRowIndexDetailPositions As Integer = -1

                    Dim CashAccountingFieldName As String = MyStore.ToshibaTec.Cash.GetCashAccountingFieldName(MyCashAccountingField.CashAccountingFieldID)


                    ' If the cash field combo is the current cell, the current cell moves one
                    ' column to the right before the rows are counted. This happens on every pass
                    ' of the field loop.
                    If DataGridview1.CurrentCell.Equals(DataGridview1.CurrentRow.Cells("CashAccountingFieldID")) Then
                        DataGridview1.CurrentCell = DataGridview1.CurrentRow.Cells(DataGridview1.CurrentCell.ColumnIndex + 1)
                    End If
                    For Each MyDgr As DataGridViewRow In DataGridview1.Rows
                        If Not MyDgr Is Nothing Then
                            If Not MyDgr.IsNewRow Then
                                If MyCashAccountingField.CashAccountingFieldID = Convert.ToInt32(MyDgr.Cells("CashAccountingFieldID").Value) Then
                                    iCountExistingField += 1
                                    ' Other rows are read by their committed Value, so only
                                    ' committed keywords and checkboxes count here.
                                    If MyDgr.Cells("Keywords").Value.ToString.Trim.Length <> 0 Then
                                        iCountKeywordField += 1
                                        iDuplicateRowIndexKeyword = MyDgr.Index
                                    Else
                                        iCountNoKeywordField += 1
                                        iDuplicateRowIndexKeyword = MyDgr.Index
                                    End If
                                    If Convert.ToBoolean(MyDgr.Cells("ShowDetailPositions").Value) Then
                                        iCountDetailPositions += 1
                                        iDuplicateRowIndexDetailPositions = MyDgr.Index
                                    End If
                                End If
                            End If
                        End If
                    Next

                    ' Keyword rows with no keyword-free row on the same field give 502481; for
                    ' example, a single row with keywords "ABC".
                    If iCountKeywordField > 0 And iCountNoKeywordField = 0 Then
                        iRc = 502481 'Ohne Schlüsselwörter dürfen auch mit Schlüsselwörter belegte Felder nicht vorhanden sein. ({0})
                        If fShowMsg = True Then
                            MyConverter.Messenger.Message(iRc).Show(CashAccountingFieldName)
                            Exit For
                        Else
                            Exit For
                        End If
                    ElseIf iCountKeywordField > 0 And iCountNoKeywordField > 1 Then
                        iRc = 502479 'Es sind unzulässigerweise doppelte Buchungsvorlagen mit Kassenfeld "{0}" vorhanden. Fügen Sie dem Kassenfeld einen Unterschied (Schlüsselwort).
                        If fShowMsg = True Then
                            MyConverter.Messenger.Message(iRc).Show(CashAccountingFieldName)
                            DataGridview1.CurrentCell = DataGridview1.Rows(iDuplicateRowIndexKeyword).Cells("Keywords")
                            DataGridview1.CurrentCell.Selected = True
                            Exit For
                        Else
                            Exit For
                        End If
                    ElseIf iCountNoKeywordField > 1 And iCountDetailPositions > 0 Then
                        iRc = 502483 'Ohne Schlüsselwörter dürfen nicht aufgelöste doppelte Kassenfelder nicht vorhanden sein ({0})"
                        If fShowMsg = True Then
                            MyConverter.Messenger.Message(iRc).Show(CashAccountingFieldName)
                            DataGridview1.CurrentCell = DataGridview1.Rows(iDuplicateRowIndexKeyword).Cells("Keywords")
                            DataGridview1.CurrentCell.Selected = True
                            Exit For
                        Else
                            Exit For
                        End If
                    ElseIf iCountExistingField <> iCountDetailPositions And iCountDetailPositions > 0 Then
                        iRc = 502482 'Falls ein Kassenfeld aufgelöst wird ("Auflösen in Einzelpositionen"), müssen alle doppelten Kassenfelder aufgelöst werden ({0}). Prüfen Sie die Buchungsvorlagen."
                        If fShowMsg = True Then
                            MyConverter.Messenger.Message(iRc).Show(CashAccountingFieldName)
                            DataGridview1.CurrentCell = DataGridview1.Rows(iDuplicateRowIndexDetailPositions).Cells("ShowDetailPositions")
                            DataGridview1.CurrentCell.Selected = True
                            Exit For
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
        Return iRc
    End Function


    ''' <summary>
    ''' Checks the keywords being typed in the current row. First it looks for conflicts between
    ''' keywords of the same cell, which gives 502485. Only if there are none does it compare them
    ''' with the keywords of every other row on the same cash field, which gives 502484. Works only
    ''' when the current cell is a non-empty Keywords cell of an existing row; otherwise 0.
    ''' </summary>
    Private Function AreKeywordsValid(ByVal fShowMsg As Boolean) As Integer
        Dim iRC As Integer = 0
        Dim fCheckRow As Boolean = True
        Dim MyCurrentCell As DataGridViewCell = Nothing
        Dim CurrentKassenfeldID As Integer = -1
        Dim CurrentRowIndex As Integer = -1
        Dim MyKeyWordArray() As String = {}
        Dim MyKeyWordDuplicates As New List(Of KeyWordDuplicate)
        Dim DoubleKeyWordErrorInLine As Boolean = False
        Dim MyConflictAccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow = Nothing

        'Check if Grid is valid for the current cell
        If Not DataGridview1.CurrentCell Is Nothing Then
            If DataGridview1.CurrentRow.IsNewRow = False Then
                MyCurrentCell = DataGridview1.CurrentCell

                If DataGridview1.Columns(MyCurrentCell.ColumnIndex).Name = "Keywords" Then
                    If MyCurrentCell.EditedFormattedValue.ToString.Trim.Length = 0 Then
                        fCheckRow = False
                    End If
                Else
                    fCheckRow = False
                End If
            Else
                fCheckRow = False
            End If
        Else
            fCheckRow = False
        End If

        If fCheckRow Then
            CurrentKassenfeldID = Convert.ToInt32(DataGridview1.CurrentRow.Cells("CashAccountingFieldID").Value)
            CurrentRowIndex = DataGridview1.CurrentRow.Index
            ' Keywords are separated by semicolons, so "ABC;%X%" yields the two keywords "ABC" and
            ' "%X%".
            MyKeyWordArray = MyCurrentCell.EditedFormattedValue.ToString.Trim.Split(Convert.ToChar(";"))
            If MyKeyWordArray.Length = 0 Then fCheckRow = False
        End If

        If fCheckRow Then

            ' Every ordered pair of different positions is compared. The inner loop stops at a
            ' keyword's first conflict and the outer loop stops once one is recorded, so at most
            ' one conflict is reported within a row; for example, "ABC;%B%" reports "%B%".
            For PKeyWordIndex1 As Integer = 0 To MyKeyWordArray.Length - 1
                Dim strKeyWord1 As String = MyKeyWordArray(PKeyWordIndex1)
                For PKeyWordIndex2 As Integer = 0 To MyKeyWordArray.Length - 1
                    Dim strKeyWord2 As String = MyKeyWordArray(PKeyWordIndex2)

                    If PKeyWordIndex1 <> PKeyWordIndex2 Then
                        Dim strKeyWordConflict As String = IsKeyWordConflict(strKeyWord1, strKeyWord2)
                        If strKeyWordConflict <> "" Then
                            AddKeyWordToDuplicateList(strKeyWord1, strKeyWordConflict, MyKeyWordDuplicates)
                            Exit For
                        End If
                    End If

                Next

                If MyKeyWordDuplicates.Count > 0 Then
                    fCheckRow = False
                    DoubleKeyWordErrorInLine = True
                    Exit For
                End If

            Next
        End If

        'Check for the whole grid
        If fCheckRow Then
            ' The current row's keywords come from the edited text, and other rows' keywords from
            ' the committed Value. Every conflict found is collected, with repeats dropped by
            ' AddKeyWordToDuplicateList.
            For Each MyRow As DataGridViewRow In DataGridview1.Rows
                If MyRow.Index <> CurrentRowIndex Then
                    Dim MyCashAccountingFieldID As Integer = Convert.ToInt32(MyRow.Cells("CashAccountingFieldID").Value)
                    If CurrentKassenfeldID = MyCashAccountingFieldID Then
                        'The row is the same Cash_Accounting_field -> compare the keywords for duplicates

                        MyConflictAccountingTemplate = CType(MyRow.DataBoundItem, DataRowView).Row

                        'Check if there are no duplicates in the given row:
                        If MyRow.Cells("Keywords").Value.ToString.Trim.Length > 0 Then
                            Dim MyKeyWordArrayCompare() As String = MyRow.Cells("Keywords").Value.ToString.Trim.Split(Convert.ToChar(Convert.ToChar(";")))
                            If MyKeyWordArrayCompare.Length > 0 Then
                                For Each KeyWordCheck As String In MyKeyWordArray
                                    For Each KeyWordCheckCompare As String In MyKeyWordArrayCompare
                                        Dim strKeyWordConflict As String = IsKeyWordConflict(KeyWordCheck, KeyWordCheckCompare)
                                        If strKeyWordConflict <> "" Then AddKeyWordToDuplicateList(KeyWordCheck, strKeyWordConflict, MyKeyWordDuplicates)
                                    Next
                                Next
                            End If

                        End If

                    End If

                End If

            Next

        End If

        If MyKeyWordDuplicates.Count > 0 Then
            'The current row is valid and there might be keywords conflicts
            Dim CashAccountingFieldName As String = ""
            If Not MyConflictAccountingTemplate Is Nothing Then
                CashAccountingFieldName = MyStore.ToshibaTec.Cash.GetCashAccountingFieldName(MyConflictAccountingTemplate.CashAccountingFieldID)
            End If
            ' Lists the user's keywords that conflict, joined with ", ", as the message's second
            ' argument.
            Dim ConflictKeywordArray As String = ""
            For Each MyKeywordDuplicate As KeyWordDuplicate In MyKeyWordDuplicates
                If ConflictKeywordArray.Length > 0 Then ConflictKeywordArray = ConflictKeywordArray & ", "
                ConflictKeywordArray = ConflictKeywordArray & MyKeywordDuplicate.Keyword
            Next
            If DoubleKeyWordErrorInLine Then
                iRC = 502485 'Es sind doppelte Schlüsselwörter innerhalb der Zeile vorhanden.({0})"
            Else
                iRC = 502484 'Es sind doppelte, sich überschneidende Schlüsselwörter zu einem Kassenfeld erfasst
            End If
            If fShowMsg Then
                MyConverter.Messenger.Message(iRC).Show(CashAccountingFieldName, ConflictKeywordArray)
            End If
        End If
        Return iRC
    End Function

    ''' <summary>
    ''' Appends a conflict unless an entry with the same KeyWordCompare is already there. For
    ''' example, "%AB%" conflicts with both "ABC" and "XAB", returning "%AB%" each time, so only one
    ''' entry is kept.
    ''' </summary>
    Private Sub AddKeyWordToDuplicateList(ByVal KeyWord As String, ByVal KeywordCompare As String, ByRef KeyWordDuplicateList As List(Of KeyWordDuplicate))
        Dim fIsPart As Boolean = False
        For Each MyELement As KeyWordDuplicate In KeyWordDuplicateList
            If MyELement.KeyWordCompare = KeywordCompare Then
                fIsPart = True
                Exit For
            End If
        Next

        If Not fIsPart Then
            Dim MyNewElement As New KeyWordDuplicate
            MyNewElement.Keyword = KeyWord
            MyNewElement.KeyWordCompare = KeywordCompare
            KeyWordDuplicateList.Add(MyNewElement)
        End If
    End Sub


    ''' <summary>
    ''' Returns the conflicting keyword in upper case, or an empty string if there is none. Keywords
    ''' are equal after trimming and upper-casing, or one is a %pattern% whose middle occurs in the
    ''' other. For example, "abc" and " ABC " give "ABC", and "%ABC%" and "xabcy" give "%ABC%".
    ''' </summary>
    Private Function IsKeyWordConflict(ByVal KeyWord1 As String, ByVal KeyWord2 As String) As String
        'Prüft ob zwei Schlüsselwörter (KeyWord)Doppelungen 
        Dim strKeyWordConflict As String = ""
        KeyWord1 = KeyWord1.Trim.ToUpper
        KeyWord2 = KeyWord2.Trim.ToUpper

        If KeyWord1 = KeyWord2 Then
            strKeyWordConflict = KeyWord1
        End If

        If strKeyWordConflict = "" Then
            Dim strSearchString As String = ""
            ' Only a keyword longer than two characters can be a pattern, so "%%" is compared
            ' literally, while "%A%" searches for "A".
            If KeyWord1.Length > 2 Then
                If KeyWord1.Substring(0, 1) = "%" And KeyWord1.Substring(KeyWord1.Length - 1, 1) = "%" Then
                    strSearchString = KeyWord1.Substring(1, KeyWord1.Length - 2)
                    If KeyWord2.Contains(strSearchString) Then
                        strKeyWordConflict = KeyWord1
                    End If
                End If
            End If
        End If

        ' The second keyword is tested as a pattern only if the first gave nothing. For "%AB%"
        ' against "%ABC%", the second contains "AB", so "%AB%" is returned.
        If strKeyWordConflict = "" Then
            If KeyWord2.Length > 2 Then
                Dim strSearchString As String = ""
                If KeyWord2.Substring(0, 1) = "%" And KeyWord2.Substring(KeyWord2.Length - 1, 1) = "%" Then
                    strSearchString = KeyWord2.Substring(1, KeyWord2.Length - 2)
                    If KeyWord1.Contains(strSearchString) Then
                        strKeyWordConflict = KeyWord2
                    End If
                End If
            End If

        End If
        Return strKeyWordConflict
    End Function

    ''' <summary>
    ''' Both checks always run, because they are separate Ifs, so IsGridValid marks rows even when
    ''' the header already failed. The header is checked in silent, all-fields mode.
    ''' </summary>
    Private ReadOnly Property IsFormValid() As Boolean
        Get
            Dim fRC As Boolean = True

            If Me.IsHeaderValid(Nothing) <> 0 Then
                fRC = False
            End If

            If Not IsGridValid() Then
                fRC = False
            End If

            Return fRC
        End Get
    End Property

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' From here until ConverterSaved, the validation, formatting and reload handlers do
        ' nothing.
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        ' Turns the form's checks and reloads back on once the converter has finished saving.
        IsSaving = False
    End Sub

    Private Sub DataGridview1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridview1.CellContentClick

    End Sub
End Class
