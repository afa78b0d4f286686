Imports System.ComponentModel

''' <summary>
''' Child form shown inside Main's panel. The header edits the store's ZalbeVia accounting row,
''' the grid the store's account transcodes, which can also be copied from another store.
''' </summary>
Friend Class frmStoreZalbeViaAccountingProperties
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' This must be set before the form is shown, because Shown reads the store from it. The saving
    ''' events of the converter pause all validation.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property

    Private WithEvents MyStore As Store   'Gültiger Store

    Private MyAccountingProperties As NorroDex.tabStoreZalbeViaAccountingPropertiesRow

    Private MyAccountingTranscodings As DataView  'Kontoumschlüsselungen

    Private MyErrorProviderHeader As New ErrorProvider  'Fehlermeldungen

    Private FormIsClosing As Boolean = False  'dlg ist im CLosing-Vorgang

    Private MyToolTip As New ToolTip

    Private IsSaving As Boolean = False

    ''' <summary>
    ''' TopLevel False and Dock Fill let the form be hosted inside another control, without a
    ''' border.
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

        MyToolTip.SetToolTip(txtExportPath, "Verzeichnis, in das die ZalbeVia-Buchungsdaten exportiert werden sollen. " & _
                            vbCrLf & "Wenn Sie alle Buchungsdaten in das selbe Verzeichnis ausgeben möchten, stellen Sie die in 'Konverter - Einstellungen alle Stores' ein.")
        MyToolTip.SetToolTip(txtImportPath, "Verzeichnis, in dem die ZalbeVia-Eingangsrechnungen dieses Stores für den Import bereitgestellt werden." & _
                            vbCrLf & "Ohne Angabe gilt das Import-Verzeichnis aus 'Konverter - Einstellungen alle Stores'.")
        MyToolTip.SetToolTip(txtArchivePath, "Verzeichnis, in dem die ZalbeVia-Eingangsrechnungen dieses Stores nach dem Import archiviert werden." & _
                            vbCrLf & "Ohne Angabe gilt das Archiv-Verzeichnis aus 'Konverter - Einstellungen alle Stores'.")
    End Sub

    ''' <summary>
    ''' A store change reloads the form for the new store.
    ''' </summary>
    Private Sub MyStore_SelectedStoreChanged(ByVal StorStoreNo As Integer) Handles MyStore.SelectedStoreChanged
        frmStoreZalbeViaAccountingProperties_Shown(Nothing, Nothing)
    End Sub

    Private Sub btnSelectExportPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectExportPath.Click
        SelectPath(txtExportPath)
    End Sub

    Private Sub btnSelectImportPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectImportPath.Click
        SelectPath(txtImportPath)
    End Sub

    Private Sub btnSelectArchivePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectArchivePath.Click
        SelectPath(txtArchivePath)
    End Sub

    ''' <summary>
    ''' Copies the transcodes of another store into this one, replacing its own. Nothing happens
    ''' unless another store has transcodes, one is chosen and the user confirms message 430.
    ''' </summary>
    Private Sub btnCopyTranscodings_Click(sender As Object, e As EventArgs) Handles btnCopyTranscodings.Click

        'Einen anderen Store auswählen
        Dim CopyTranscodings As New dlgCopyStoreZalbeViaTranscodings(MyConverter)

        If CopyTranscodings.TemplatesCount > 0 Then
            CopyTranscodings.ShowDialog()

            If CopyTranscodings.DialogResult = DialogResult.OK And CopyTranscodings.SelectedStoreNo > 0 Then
                If MyConverter.Messenger.Message(430).Show(CopyTranscodings.SelectedStoreNo.ToString, MyStore.StoreNo.ToString) = MsgBoxResult.Ok Then
                    DataGridview1.CancelEdit()
                    Dim CopiesCount As Integer = MyStore.ZalbeVia.CopyAccountTranscodings(CopyTranscodings.SelectedStoreNo, MyStore.StoreNo)
                    frmStoreZalbeViaAccountingProperties_Shown(Nothing, Nothing)
                    MyConverter.Messenger.Message(431).Show(CopiesCount.ToString, CopyTranscodings.SelectedStoreNo.ToString)
                End If
            End If

        Else
            MyConverter.Messenger.Message(432).Show()  'Keine Kontoumschlüsselungen in anderen Stores vorhanden.
        End If
        CopyTranscodings.Dispose()
    End Sub

    ''' <summary>
    ''' A missing folder only shows the error icon; focus may still leave the box.
    ''' </summary>
    Private Sub txtPath_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtExportPath.Validating, txtImportPath.Validating, txtArchivePath.Validating
        If IsSaving = False Then IsHeaderValid(CType(sender, Control))
    End Sub

    ''' <summary>
    ''' An invalid creditor number or clearing account keeps focus in the box.
    ''' </summary>
    Private Sub txtAccount_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtCreditorNo.Validating, txtClearingAccount.Validating
        If IsSaving = False Then
            If IsHeaderValid(CType(sender, Control)) > 0 Then e.Cancel = True
        End If
    End Sub

    Private Sub frmStoreZalbeViaAccountingProperties_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormIsClosing = True
        MyAccountingProperties.Table.AcceptChanges()
        MyAccountingTranscodings.Table.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Closing validates on .NET only the focused control not yet validated: none once the focus has gone to Main's
    ''' lists or buttons, which validated the field left. Mono validates every field here, untouched ones too.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Not ContainsFocus OrElse MyBase.ValidateChildren()
    End Function

    ''' <summary>
    ''' Rebuilds the bindings and grid columns for the current store. This is also called when the
    ''' store changes and after transcodes are copied. It does nothing while saving or closing.
    ''' </summary>
    Private Sub frmStoreZalbeViaAccountingProperties_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If IsSaving = False And FormIsClosing = False Then
            MyStore = MyConverter.Store

            Me.Text = "ZalbeVia - Einstellungen Store " & MyStore.StoreNo.ToString
            MyAccountingProperties = MyStore.ZalbeVia.AccountingProperties
            MyAccountingTranscodings = MyStore.ZalbeVia.AccountingTranscodings

            BindField(txtExportPath, "Text", "ExportPath")
            BindField(txtImportPath, "Text", "ImportPath")
            BindField(txtArchivePath, "Text", "ArchivePath")
            BindField(txtCreditorNo, "Text", "CreditorNo")
            BindField(txtClearingAccount, "Text", "ClearingAccount")
            CheckAfterBinding(txtCreditorNo, AddressOf txtAccount_Validating)
            CheckAfterBinding(txtClearingAccount, AddressOf txtAccount_Validating)
            BindField(chkBookDifferences, "Checked", "BookDifferences")
            BindField(chkTransCodeAlways, "Checked", "TransCodeAlways")
            BindField(chkBookAlways, "Checked", "BookAlways")
            BindField(chkExportWithDocuments, "Checked", "ExportWithDocuments")

            With DataGridview1
                ' The cost columns follow the store's cost centre setting, so the columns are built
                ' anew for each store, in the order they are added.
                .DataSource = Nothing
                .Columns.Clear()
                .AutoGenerateColumns = False
                .DataSource = MyAccountingTranscodings
                .MultiSelect = False

                .Columns.Add(NewTextColumn("AccountOrigin", "Konto" & vbCrLf & "ZalbeVia"))
                .Columns.Add(NewComboColumn("AccountingValueTypeID", "Wertart", MyConverter.AccountingValueTypes, "AVTDescription"))
                .Columns.Add(NewComboColumn("VATTypeID", "MwSt.-Satz", MyConverter.VATTypes, "VATDescription"))
                .Columns.Add(NewComboColumn("BookingAmountTypeID", "Buchungs-" & vbCrLf & "betrag", MyConverter.BookingAmountTypes, "BADescription"))
                .Columns.Add(NewTextColumn("AccountNew", "Konto" & vbCrLf & "neu"))
                .Columns.Add(NewTextColumn("TaxKeyAccount", "St.Schl." & vbCrLf & "Konto"))

                If MyStore.HasCostCenter Then
                    .Columns.Add(NewTextColumn("CostCenter", "Kosten-" & vbCrLf & "stelle"))
                    .Columns.Add(NewTextColumn("CostUnit", "Kosten-" & vbCrLf & "träger"))

                    ' Keine KSt buchen
                    Dim clmNew As New DataGridViewCheckBoxColumn
                    clmNew.HeaderText = "Ohne" & vbCrLf & "Kostenst. /" & vbCrLf & "Kostentr." & vbCrLf & "buchen"
                    clmNew.Name = "BookWithoutCostCenter"
                    clmNew.DataPropertyName = "BookWithoutCostCenter"
                    clmNew.Width = 70
                    clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add(clmNew)
                End If

                .AutoResizeColumns()
            End With

            IsHeaderValid(Nothing)
            ' Marks the transcodes that still lack the new account.
            MyStore.ZalbeVia.AreAccountTranscodingsValid()
        End If

    End Sub

    ' Wird benötigt, sonst fliegt die Anwendung raus
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' After each row edit the marks for missing new accounts are refreshed.
    ''' </summary>
    Private Sub DataGridView1_RowValidated(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridview1.RowValidated
        If IsSaving = False And FormIsClosing = False Then MyStore.ZalbeVia.AreAccountTranscodingsValid()
    End Sub

#Region "Functions"

    ''' <summary>
    ''' The folder dialog starts at the current path. On Cancel the selected path keeps that start
    ''' value, so the text box is written back unchanged.
    ''' </summary>
    Private Sub SelectPath(ByVal PathBox As TextBox)
        Dim dlgSelectPath As New FolderBrowserDialog
        dlgSelectPath.SelectedPath = PathBox.Text
        dlgSelectPath.ShowNewFolderButton = True
        dlgSelectPath.ShowDialog()

        If dlgSelectPath.SelectedPath.Length > 0 Then
            ' Focus moves to the path box before the text is set, so the box is validated again
            ' when the user leaves it.
            PathBox.Focus()
            PathBox.Text = dlgSelectPath.SelectedPath
            IsHeaderValid(PathBox)
        End If
    End Sub

    ''' <summary>
    ''' WinForms refuses a second binding to the same property, so the old binding goes first. Mono's
    ''' Clear leaves it attached to the control, so it is told to write nothing more to its store's row.
    ''' </summary>
    Private Sub BindField(ByVal Control As Control, ByVal PropertyName As String, ByVal DataMember As String)
        For Each OldBinding As Binding In Control.DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
        Control.DataBindings.Clear()
        Control.DataBindings.Add(PropertyName, MyAccountingProperties, DataMember)
    End Sub

    Private Function NewTextColumn(ByVal ColumnName As String, ByVal HeaderText As String) As DataGridViewTextBoxColumn
        Dim clmNew As New DataGridViewTextBoxColumn
        clmNew.Name = ColumnName
        clmNew.DataPropertyName = ColumnName
        clmNew.HeaderText = HeaderText
        clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        clmNew.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        clmNew.MinimumWidth = 40
        Return clmNew
    End Function

    ''' <summary>
    ''' The list tables name their key like the transcode column, so the column name is also the
    ''' value member.
    ''' </summary>
    Private Function NewComboColumn(ByVal ColumnName As String, ByVal HeaderText As String, ByVal DataSource As Object, ByVal DisplayMember As String) As DataGridViewComboBoxColumn
        Dim clmNew As New DataGridViewComboBoxColumn
        clmNew.Name = ColumnName
        clmNew.DataSource = DataSource
        clmNew.DisplayMember = DisplayMember
        clmNew.ValueMember = ColumnName
        clmNew.DataPropertyName = ColumnName
        clmNew.HeaderText = HeaderText
        clmNew.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        clmNew.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        clmNew.MinimumWidth = 150
        Return clmNew
    End Function

    ''' <summary>
    ''' With Nothing, all header fields are checked and no message box appears, only error icons.
    ''' With a control, only that field is checked, and a message box appears while the form is
    ''' visible. Returns the last non-zero error code of the account fields, or 0; the paths are
    ''' only marked.
    ''' </summary>
    Friend Function IsHeaderValid(ByVal Control As Control) As Integer
        Dim iReturnCode As Integer = 0
        Dim fIsFormValid As Boolean = Control Is Nothing
        Dim fShowMsg As Boolean = Me.Visible And Not fIsFormValid

        ' The error icons stay steady.
        MyErrorProviderHeader.BlinkStyle = ErrorBlinkStyle.NeverBlink

        ' Empty paths are accepted (the general paths apply then); a given one must exist.
        If fIsFormValid OrElse Control Is txtExportPath Then
            SetHeaderError(txtExportPath, If(IsMissingPath(txtExportPath), 448, 0), fShowMsg, txtExportPath.Text)
        End If
        If fIsFormValid OrElse Control Is txtImportPath Then
            SetHeaderError(txtImportPath, If(IsMissingPath(txtImportPath), 502578, 0), fShowMsg)
        End If
        If fIsFormValid OrElse Control Is txtArchivePath Then
            SetHeaderError(txtArchivePath, If(IsMissingPath(txtArchivePath), 502580, 0), fShowMsg)
        End If

        ' ConvertInvoices needs both accounts (messages 435 and 502665).
        If fIsFormValid OrElse Control Is txtCreditorNo Then
            If SetHeaderError(txtCreditorNo, If(IsAccountValid(txtCreditorNo), 0, 435), fShowMsg) <> 0 Then iReturnCode = 435
        End If
        If fIsFormValid OrElse Control Is txtClearingAccount Then
            If SetHeaderError(txtClearingAccount, If(IsAccountValid(txtClearingAccount), 0, 502665), fShowMsg) <> 0 Then iReturnCode = 502665
        End If

        Return iReturnCode
    End Function

    Private Function IsMissingPath(ByVal PathBox As TextBox) As Boolean
        Return PathBox.TextLength > 0 AndAlso Not System.IO.Directory.Exists(PathBox.Text)
    End Function

    Private Function IsAccountValid(ByVal AccountBox As TextBox) As Boolean
        Return IsNumericValueValid(AccountBox.Text, GetType(Integer), 1, 999999999) = IsNumericValueValidResult.Ok
    End Function

    ''' <summary>
    ''' Clears the box's error icon and, for a message number other than 0, sets it again with the
    ''' message text and shows the message if asked to. Returns the message number.
    ''' </summary>
    Private Function SetHeaderError(ByVal Box As TextBox, ByVal MessageNo As Integer, ByVal fShowMsg As Boolean, ByVal ParamArray Args() As String) As Integer
        MyErrorProviderHeader.SetError(Box, "")
        MyErrorProviderHeader.SetIconAlignment(Box, ErrorIconAlignment.MiddleLeft)
        If MessageNo <> 0 Then
            MyErrorProviderHeader.SetError(Box, MyConverter.Messenger.Message(MessageNo).Text(Args))
            If fShowMsg Then MyConverter.Messenger.Message(MessageNo).Show(Args)
        End If
        Return MessageNo
    End Function

#End Region

    ''' <summary>
    ''' From ConverterSaving until ConverterSaved, every validation handler is skipped.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub
End Class
