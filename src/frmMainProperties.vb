''' <summary>
''' Edits the converter's general options row through data-bound controls: the folder paths, the
''' accounting and wage systems with the export format, the data support type, auto backup and
''' txtDatevBeraterNo. The Converter property must be set before the form is first shown, because
''' the Shown handler reads the store, the row, the lookup tables and the licence from it. That
''' handler binds every control to the row and enables controls by licence, and it runs again after
''' a system change. IsFormValid is the single checker: each Validating handler passes it one
''' control and lets it show messages, while a full check only sets error icons. A DoEvents flag
''' stops re-entry while bindings are rebuilt, and AcceptChanges commits the row on validation, on
''' the FTP test and on closing.
''' </summary>
Public Class frmMainProperties

    ''' <summary>
    ''' WithEvents is needed for the ConverterSaving and ConverterSaved handlers at the end of the
    ''' class, which keep IsSaving up to date.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    Private MyStore As Store
    Private MyErrorProvider As New ErrorProvider
    ''' <summary>
    ''' The row that all the bindings write to. It is empty until the first Shown call copies it
    ''' from the converter, so any handler that uses it before then fails. The key handler writes
    ''' the same row through MyConverter.GeneralProperties.
    ''' </summary>
    Private MyGeneralProperties As NorroDex.tabGeneralOptionsRow
    Private MyToolTip As New ToolTip
    ''' <summary>
    ''' Display text of the accounting system at the last Shown call. The selection handler compares
    ''' the combo text with it to find a real change, and uses it to put the old entry back when a
    ''' change is refused.
    ''' </summary>
    Private CurrentAccountSystem As String = ""
    Private CurrentWageSystem As String = ""
    ''' <summary>
    ''' True between the converter's ConverterSaving and ConverterSaved events. While it is set, the
    ''' Shown handler does nothing, so no rebinding happens during a save.
    ''' </summary>
    Private IsSaving As Boolean = False
    ''' <summary>
    ''' Guard against re-entry. While it is False, IsFormValid returns 0 at once, the Shown handler
    ''' returns, and the selection handlers skip their checks. Code that sets it False must set it
    ''' True again, or validation stays off.
    ''' </summary>
    Private DoEvents As Boolean = True
    ''' <summary>
    ''' Marks that the form has been shown at least once.
    ''' </summary>
    Private fShown As Boolean = False

    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            MyConverter = value
        End Set
    End Property

    ''' <summary>
    ''' With TopLevel False and no border, the form can be placed inside another container as a
    ''' child control that fills it. KeyPreview lets the form's KeyPress handler see the "@" key
    ''' before the focused control does.
    ''' </summary>
    Friend Sub New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True

        MyToolTip.SetToolTip(Me.txtGeneralStoreDataImportPath, "Verzeichnis, in dem alle Store-Daten (Kasse und Lohn) zwischengespeichert werden.")
        MyToolTip.SetToolTip(Me.btnSelectImportPath, "Auswahl des Standard-Importpfades über den Explorer.")

        MyToolTip.SetToolTip(Me.txtGeneralZalbeViaImportPath, "Verzeichnis, in dem ZalbeVia-Eingangsrechnungsdaten für den Import bereitgestellt werden." & vbCrLf & "Wenn Sie die Daten für jeden Store in ein eigenes Import-Verzeichnis angeben möchten, können Sie dieses bei 'ZalbeVia - Einstellungen' des jeweiligen Stores festlegen.")
        MyToolTip.SetToolTip(Me.txtGeneralZalbeViaWorkPath, "Verzeichnis, in dem ZalbeVia-Eingangsrechnungsdaten für den Import bearbeitet werden. Das Verzeichnis darf KEINE anderen Daten enthalten." & vbCrLf & "Wenn Sie für jeden Store in ein eigenes Arbeits-Verzeichnis angeben möchten, können Sie dieses bei 'ZalbeVia - Einstellungen' des jeweiligen Stores festlegen.")
        MyToolTip.SetToolTip(Me.txtGeneralZalbeViaArchivePath, "Verzeichnis, in dem ZalbeVia-Eingangsrechnungsdaten nach erfolgreichem Import archiviert werden. Das Verzeichnis darf KEINE anderen Daten enthalten." & vbCrLf & "Wenn Sie für jeden Store in ein eigenes Archiv-Verzeichnis angeben möchten, können Sie dieses bei 'ZalbeVia - Einstellungen' des jeweiligen Stores festlegen.")
        MyToolTip.SetToolTip(Me.btnSelectGeneralZalbeViaImportPath, "Auswahl des ZalbeVia Standard-Importpfades über den Explorer.")
        MyToolTip.SetToolTip(Me.btnSelectGeneralZalbeViaWorkPath, "Auswahl des ZalbeVia Standard-Arbeitspfades über den Explorer.")
        MyToolTip.SetToolTip(Me.btnSelectGeneralZalbeViaArchivPath, "Auswahl des ZalbeVia Standard-Archivpfades über den Explorer.")

        MyToolTip.SetToolTip(Me.txtGeneralWageExportPath, "Verzeichnis, in dem die Daten für die Lohnbuchhaltung bereitgestellt werden sollen." & vbCrLf & "Wenn Sie die Daten für jeden Store in ein eigenes Export-Verzeichnis angeben möchten, können Sie dieses bei 'Lohn - Einstellungen' des jeweiligen Stores festlegen." & vbCrLf & "Bei SBS-Lohn genügt die Angabe des SBS-W-Lohn Verzeichnisses.")
        MyToolTip.SetToolTip(Me.btnSelecWagePath, "Auswahl des Standard-Exportpfades für Lohndaten")

        MyToolTip.SetToolTip(Me.txtGeneralAccountExportPath, "Legen Sie hier den Export-Pfad für Finanzbuchhaltungsdaten fest." & vbCrLf & _
                                                          "Wenn Sie die Daten für jeden Store in ein eigenes Verzeichnis exportieren möchten, " & vbCrLf & _
                                                          "können Sie dieses bei 'Kasse - Einstellungen' bzw. bei 'ZalbeVia - Einstellungen' des jeweiligen Stores festlegen.")
        MyToolTip.SetToolTip(Me.btnSelectAccountPath, "Auswahl des Standard-Exportpfades für Finanzbuchhaltungsdaten")

        MyToolTip.SetToolTip(Me.cbxDataSupport, "FTP = Abruf der Daten vom Toshiba-Tec Server." & vbCrLf & "Manuell = Storedaten-Zip-Datei muss im Importverzeichnis für Storedaten bereitstehen.")
        MyToolTip.SetToolTip(Me.btnFTPTest, "Führt einen Test der Datenverbindung durch." & vbCrLf & "Nur möglich, wenn der Datenabruf auf 'FTP' eingestellt ist.")
        MyToolTip.SetToolTip(Me.btnFTPProperties, "Erweiterte FTP-Einstellungen - Nur für Experten!")

    End Sub

    Private Sub btnSelectImportPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectImportPath.Click
        Me.SelectPath(txtGeneralStoreDataImportPath)
    End Sub

    Private Sub btnSelectGeneralZalbeViaImportPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectGeneralZalbeViaImportPath.Click
        Me.SelectPath(txtGeneralZalbeViaImportPath)
    End Sub

    Private Sub btnSelectGeneralZalbeViaWorkPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectGeneralZalbeViaWorkPath.Click
        Me.SelectPath(txtGeneralZalbeViaWorkPath)
    End Sub

    Private Sub btnSelectGeneralZalbeViaArchivPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectGeneralZalbeViaArchivPath.Click
        Me.SelectPath(txtGeneralZalbeViaArchivePath)
    End Sub

    Private Sub btnSelecWagePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecWagePath.Click
        Me.SelectPath(txtGeneralWageExportPath)
    End Sub

    Private Sub btnSelectAccountPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAccountPath.Click
        Me.SelectPath(txtGeneralAccountExportPath)
    End Sub

    ''' <summary>
    ''' Opens a folder dialog that starts at the box's current text. The dialog result is not
    ''' checked, so after Cancel the preset path comes back. In that case the box keeps the same
    ''' text but is still checked again. With an empty box and Cancel, the path is empty and nothing
    ''' happens.
    ''' </summary>
    Private Sub SelectPath(ByVal Control As TextBox)
        Dim fd As New FolderBrowserDialog
        fd.SelectedPath = Control.Text
        fd.ShowNewFolderButton = True
        fd.ShowDialog()
        If fd.SelectedPath.Length > 0 Then
            ' Focus goes to the box before the text is set, so leaving the box later raises its
            ' Validating handler again. The IsFormValid call after it shows the result at once,
            ' with a message.
            Control.Focus()
            Control.Text = fd.SelectedPath
            Me.IsFormValid(True, Control)
        End If
    End Sub

    ''' <summary>
    ''' Runs a connection test with the FTP parameters and reports the result with message 70 on
    ''' success or message 69 on failure.
    ''' </summary>
    Private Sub btnFTPTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPTest.Click
        ' Commits the row's pending edits before the data provider builds the FTP parameters.
        MyGeneralProperties.AcceptChanges()
        Dim SFTPParams As ToshibaTecDataProvider.SFTPParams = MyStore.ToshibaTec.DataProvider.GetFTPParams(True)
        ' GetFTPParams has shown its message already; the progress text below needs the host.
        If SFTPParams Is Nothing Then Exit Sub
        Dim frmProgress As New frmProgress
        frmProgress.ProcesName = "SFTP - Test"
        frmProgress.CurrentStepName = "Verbindungsaufbau SFTP-Server " & SFTPParams.Hostname & " ..."
        frmProgress.Min = 0
        frmProgress.Max = 0
        frmProgress.Value = 0
        frmProgress.AutocloseWhenComplete = True
        frmProgress.UseTimer(0, 300)
        ' The progress form is shown without blocking, and the test then runs on the same thread.
        ' The progress form is closed before either result message appears.
        frmProgress.Show()
        If (Not SFTPParams Is Nothing) Then
            Try
                MyStore.ToshibaTec.DataProvider.sFTPTest(SFTPParams)
                frmProgress.Close()
                frmProgress.Dispose()
                MyConverter.Messenger.Message(70).Show()
            Catch ex As Exception
                frmProgress.Close()
                frmProgress.Dispose()
                ' On failure the message gets the exception text and the stack trace as its
                ' argument.
                MyConverter.Messenger.Message(69).Show(ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        frmProgress.Close()
        frmProgress.Dispose()
    End Sub

    Private Sub btnLizenInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLizenInfo.Click
        MyConverter.Licence.ShowDialog()
    End Sub

    ''' <summary>
    ''' The FTP dialog gets the same row object, so its edits land in the row this form is bound to
    ''' and are committed with it.
    ''' </summary>
    Private Sub btnFTPProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPProperties.Click
        Dim frmProp As New frmMainPropertiesFTP
        frmProp.Converter = MyConverter
        frmProp.GeneralProperties(MyGeneralProperties)
        frmProp.ShowDialog()
        frmProp.Dispose()
    End Sub

    Private Sub cbxDataSupport_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDataSupport.SelectionChangeCommitted
        EnableFTPButtons()
    End Sub

    ''' <summary>
    ''' The adviser number box is shown only for the three named system entries. Otherwise its error
    ''' icon is cleared, so a hidden box leaves no stale icon. IsFormValid checks the box by
    ''' Enabled, not Visible, so hiding it does not skip that check.
    ''' </summary>
    Private Sub ShowDatevControls()
        If Me.cbxAccSystem.Text = "Datev Kanzlei-Rewe" Or Me.cbxWageSystem.Text = "Datev Lohn & Gehalt" Or Me.cbxWageSystem.Text = "Datev Lodas" Then
            txtDatevBeraterNo.Visible = True
            LabelDatevBeraterNo.Visible = True
            Me.IsFormValid(False, txtDatevBeraterNo)
        Else
            Me.MyErrorProvider.SetError(Me.txtDatevBeraterNo, "")
            txtDatevBeraterNo.Visible = False
            LabelDatevBeraterNo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A data support value above 0 disables the FTP test and FTP settings buttons. Convert.ToInt32
    ''' turns a missing selection (Nothing) into 0, so with no selection both buttons are enabled.
    ''' </summary>
    Private Sub EnableFTPButtons()
        If Convert.ToInt32(cbxDataSupport.SelectedValue) > 0 Then
            btnFTPTest.Enabled = False
            btnFTPProperties.Enabled = False
        Else
            btnFTPTest.Enabled = True
            btnFTPProperties.Enabled = True
        End If
    End Sub

    Private Sub btnExclude_P_FileFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExclude_P_FileFields.Click
        Dim dlg As New dlgExclude_P_FileFields(MyConverter)
        dlg.ShowDialog()
        dlg.Close()
        dlg.Dispose()
    End Sub

    Private Sub btnExtraOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExtraOptions.Click
        Dim frmExtraVatProperties As New frmMainSpecialProperties(MyConverter)
        frmExtraVatProperties.ShowDialog()
        frmExtraVatProperties.Close()
        frmExtraVatProperties.Dispose()
    End Sub

    ''' <summary>
    ''' Hidden shortcut. Typing "@" anywhere on the form, after confirmation with message 502601,
    ''' lets the user pick one base folder. Six fixed subfolders under it are then created as needed
    ''' and written into the general options.
    ''' </summary>
    Private Sub frmMainProperties_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim DoCorrection As Boolean = True
        Dim NewPath As String = ""
        ' Any other key returns at once and is passed on to the focused control unchanged.
        If e.KeyChar <> "@"c Then DoCorrection = False
        If DoCorrection Then
            If MyConverter.Messenger.Message(502601).Show() = MsgBoxResult.Yes Then
                'Pfade anpassen
            Else
                DoCorrection = False
            End If
        End If
        If Not DoCorrection Then Return

        'New Paths
        DoCorrection = False

        ' The folder dialog's start folder. It comes from the converter's database path, and an
        ' empty string is used when that folder does not exist.
        Dim BasePath As String = ""
        Dim OldBasePath As String = MyConverter.DataBasePath
        Dim DirReached As Boolean = False
        ' Walks the database path from the end and collects characters only after the last
        ' backslash has been passed. BasePath therefore becomes the parent folder without a
        ' trailing backslash. For example, "D:\PRIROLOR\Data.mdb" gives "D:\PRIROLOR", and a path
        ' without any backslash gives "".
        For i As Integer = OldBasePath.Length - 1 To 0 Step -1
            Dim c As String = OldBasePath.Substring(i, 1)
            If DirReached Then BasePath = c & BasePath
            If c = "\" Then
                DirReached = True
            End If
        Next
        If Not System.IO.Directory.Exists(BasePath) Then BasePath = ""

        Dim fd As New FolderBrowserDialog
        fd.SelectedPath = BasePath
        fd.ShowNewFolderButton = True
        ' Only OK accepts. Cancel returns without changing any path.
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            DoCorrection = True
            NewPath = fd.SelectedPath
        End If
        fd.Dispose()
        If Not DoCorrection Then Return

        ' Example: choosing "E:\Data" sets the store import path to "E:\Data\Import Store" and the
        ' wage export path to "E:\Data\Export Lohn". Each folder is created only if it is missing.
        ' AcceptChanges then commits the six new values.
        With MyConverter.GeneralProperties
            .GeneralStoreDataImportPath = NewPath & "\Import Store"
            If Not System.IO.Directory.Exists(.GeneralStoreDataImportPath) Then System.IO.Directory.CreateDirectory(.GeneralStoreDataImportPath)

            .GeneralZalbeViaImportPath = NewPath & "\Import ZalbeVia"
            If Not System.IO.Directory.Exists(.GeneralZalbeViaImportPath) Then System.IO.Directory.CreateDirectory(.GeneralZalbeViaImportPath)
            .GeneralZalbeViaWorkPath = NewPath & "\ZalbeVia Work"
            If Not System.IO.Directory.Exists(.GeneralZalbeViaWorkPath) Then System.IO.Directory.CreateDirectory(.GeneralZalbeViaWorkPath)
            .GeneralZalbeViaArchivePath = NewPath & "\ZalbeVia Archiv"
            If Not System.IO.Directory.Exists(.GeneralZalbeViaArchivePath) Then System.IO.Directory.CreateDirectory(.GeneralZalbeViaArchivePath)

            .GeneralAccountExportPath = NewPath & "\Export Fibu"
            If Not System.IO.Directory.Exists(.GeneralAccountExportPath) Then System.IO.Directory.CreateDirectory(.GeneralAccountExportPath)

            .GeneralWageExportPath = NewPath & "\Export Lohn"
            If Not System.IO.Directory.Exists(.GeneralWageExportPath) Then System.IO.Directory.CreateDirectory(.GeneralWageExportPath)

            .AcceptChanges()
        End With

        ' The row already holds the new paths. Each box is also set directly, so the screen shows
        ' the new paths before the full validation below.
        txtGeneralStoreDataImportPath.Text = MyConverter.GeneralProperties.GeneralStoreDataImportPath

        txtGeneralZalbeViaImportPath.Text = MyConverter.GeneralProperties.GeneralZalbeViaImportPath
        txtGeneralZalbeViaWorkPath.Text = MyConverter.GeneralProperties.GeneralZalbeViaWorkPath
        txtGeneralZalbeViaArchivePath.Text = MyConverter.GeneralProperties.GeneralZalbeViaArchivePath

        txtGeneralAccountExportPath.Text = MyConverter.GeneralProperties.GeneralAccountExportPath
        txtGeneralWageExportPath.Text = MyConverter.GeneralProperties.GeneralWageExportPath
        ' Calls this class's override. The caller here is not named WmClose, so every child is
        ' validated and each box's Validating handler can show its message.
        Me.ValidateChildren()

        ' Marks the key as handled so the "@" is not typed into the focused box.
        e.KeyChar = Nothing
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs on first display, and again when a selection handler calls it directly with Nothing
    ''' arguments. Each run clears and rebuilds every binding, because WinForms rejects a second
    ''' binding on the same control property.
    ''' </summary>
    Private Sub frmMainProperties_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not DoEvents Then Return
        If IsSaving Then Return

        ' DoEvents stays False until the end of this method, so the SelectedValue changes caused
        ' by rebinding do not start validation or a system change.
        Me.DoEvents = False
        Me.MyStore = MyConverter.Store
        Me.MyGeneralProperties = MyConverter.GeneralProperties

        With cbxAccSystem
            .DataBindings.Clear()
            .DataSource = MyConverter.AccountingSystems
            .DisplayMember = "AccountingSystemName"
            .ValueMember = "AccountingSystemID"
            .DataBindings.Add("SelectedValue", MyGeneralProperties, "AccountingSystemID")
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With
        ' Must come after cbxAccSystem is bound, because it reads that combo's SelectedValue to
        ' choose the list of formats.
        SetCbxAccExportFormatIDDataBindings()

        With cbxWageSystem
            .DataBindings.Clear()
            .DataSource = MyConverter.WageSystems
            .DisplayMember = "WageSystemName"
            .ValueMember = "WageSystemID"
            .DataBindings.Add("SelectedValue", MyGeneralProperties, "WageSystemID")
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With

        txtDatevBeraterNo.DataBindings.Clear()
        txtDatevBeraterNo.DataBindings.Add("Text", MyGeneralProperties, "DatevBeraterNo")

        txtGeneralStoreDataImportPath.DataBindings.Clear()
        txtGeneralStoreDataImportPath.DataBindings.Add("Text", MyGeneralProperties, "GeneralStoreDataImportPath")

        txtGeneralZalbeViaImportPath.DataBindings.Clear()
        txtGeneralZalbeViaImportPath.DataBindings.Add("Text", MyGeneralProperties, "GeneralZalbeViaImportPath")

        txtGeneralZalbeViaWorkPath.DataBindings.Clear()
        txtGeneralZalbeViaWorkPath.DataBindings.Add("Text", MyGeneralProperties, "GeneralZalbeViaWorkPath")

        txtGeneralZalbeViaArchivePath.DataBindings.Clear()
        txtGeneralZalbeViaArchivePath.DataBindings.Add("Text", MyGeneralProperties, "GeneralZalbeViaArchivePath")

        txtGeneralAccountExportPath.DataBindings.Clear()
        txtGeneralAccountExportPath.DataBindings.Add("Text", MyGeneralProperties, "GeneralAccountExportPath")

        txtGeneralWageExportPath.DataBindings.Clear()
        txtGeneralWageExportPath.DataBindings.Add("Text", MyGeneralProperties, "GeneralWageExportPath")

        CheckBoxDoAutoBackup.DataBindings.Clear()
        CheckBoxDoAutoBackup.DataBindings.Add("Checked", MyGeneralProperties, "DoAutoBackup")

        cbxDataSupport.DataBindings.Clear()
        cbxDataSupport.DataSource = MyConverter.DataSupportTypes
        cbxDataSupport.DisplayMember = "DataSupportTypeName"
        cbxDataSupport.ValueMember = "DataSupportTypeID"
        cbxDataSupport.DataBindings.Add("SelectedValue", MyGeneralProperties, "DataSupportTypeID")
        cbxDataSupport.DropDownStyle = ComboBoxStyle.DropDownList

        ' Stores the loaded system names for the change checks in the two SelectionChangeCommitted
        ' handlers.
        CurrentAccountSystem = MyConverter.AccountingSystem
        CurrentWageSystem = MyConverter.WageSystem

        Me.ShowDatevControls()

        Me.EnableFTPButtons()



        ' Everything is disabled first and then enabled per licence. Cash or ZalbeVia enables the
        ' accounting system and its export folder. Wage enables the wage system and its export
        ' folder. Wage or Cash enables the store data import. ZalbeVia enables the three ZalbeVia
        ' folders.
        cbxAccSystem.Enabled = False
        ' Every path box and its browse button are disabled first. The licence checks below then
        ' turn on only the licensed ones, so a licence removed between runs also disables its
        ' controls.
        cbxWageSystem.Enabled = False
        txtGeneralStoreDataImportPath.Enabled = False
        btnSelectImportPath.Enabled = False
        txtGeneralZalbeViaImportPath.Enabled = False
        btnSelectGeneralZalbeViaImportPath.Enabled = False
        txtGeneralZalbeViaWorkPath.Enabled = False
        btnSelectGeneralZalbeViaWorkPath.Enabled = False
        txtGeneralZalbeViaArchivePath.Enabled = False
        btnSelectGeneralZalbeViaArchivPath.Enabled = False
        txtGeneralAccountExportPath.Enabled = False
        btnSelectAccountPath.Enabled = False
        txtGeneralWageExportPath.Enabled = False
        btnSelecWagePath.Enabled = False

        If MyConverter.Licence.CashLicence Or MyConverter.Licence.ZalbeViaLicence Then cbxAccSystem.Enabled = True
        If MyConverter.Licence.WageLicence Then cbxWageSystem.Enabled = True
        If MyConverter.Licence.WageLicence Or MyConverter.Licence.CashLicence Then
            txtGeneralStoreDataImportPath.Enabled = True
            btnSelectImportPath.Enabled = True
        Else
            ' Without the matching licence the folder box is shown empty. For ZalbeVia only the
            ' import folder is cleared; the work and archive boxes keep their text.
            txtGeneralStoreDataImportPath.Text = ""
        End If

        If MyConverter.Licence.ZalbeViaLicence Then
            txtGeneralZalbeViaImportPath.Enabled = True
            btnSelectGeneralZalbeViaImportPath.Enabled = True
            txtGeneralZalbeViaWorkPath.Enabled = True
            btnSelectGeneralZalbeViaWorkPath.Enabled = True
            txtGeneralZalbeViaArchivePath.Enabled = True
            btnSelectGeneralZalbeViaArchivPath.Enabled = True
        Else
            txtGeneralZalbeViaImportPath.Text = ""
        End If

        If MyConverter.Licence.ZalbeViaLicence Or MyConverter.Licence.CashLicence Then
            txtGeneralAccountExportPath.Enabled = True
            btnSelectAccountPath.Enabled = True
        Else
            txtGeneralAccountExportPath.Text = ""
        End If

        If MyConverter.Licence.WageLicence Then
            txtGeneralWageExportPath.Enabled = True
            btnSelecWagePath.Enabled = True
        Else
            txtGeneralWageExportPath.Text = ""
        End If

        If Not fShown Then
            fShown = True
            cbxAccSystem.Focus()
        End If
        cbxAccSystem.Focus()

        ' Validation is switched on again only after all bindings and licence states are in place.
        ' Then one full check sets the error icons without messages, because IsFormValid
        ' suppresses messages when checking everything.
        DoEvents = True


        Me.IsFormValid(False, Nothing)
    End Sub

    ''' <summary>
    ''' Rebinds the export format combo to the formats of the selected accounting system. With no
    ''' system selected it returns after clearing the binding, and the combo is left unbound.
    ''' </summary>
    Private Sub SetCbxAccExportFormatIDDataBindings()
        cbxAccExportFormatID.DataBindings.Clear()
        If IsNothing(cbxAccSystem.SelectedValue) Then Return

        cbxAccExportFormatID.Enabled = True
        ' The row's format is read before rebinding, because the new binding may push a different
        ' value into the row.
        Dim CurrentAccountingExportFormatID As Converter.AccountingExportFormatIDs = MyGeneralProperties.AccountingExportFormatID
        Dim AccountingSystemID As Converter.AccountingSystemIDs
            AccountingSystemID = cbxAccSystem.SelectedValue
        Dim AccFormats As NorroDex.tabCurrentAccountingExportFormatsDataTable = MyConverter.GetAccountingExportFormats(AccountingSystemID)

        With cbxAccExportFormatID
            .DataBindings.Clear()
            .DataSource = AccFormats
            .DisplayMember = "AccountingExportFormatDescription"
            .ValueMember = "AccountingExportFormatID"
            .DataBindings.Add("SelectedValue", MyGeneralProperties, "AccountingExportFormatID")
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With

        ' If the row's format is not in the new list, or the row holds the None value, the first
        ' format is written to the row and selected. Example: after a system change sets the
        ' format to -1, nothing matches, so the row gets row 0's format ID.
        If cbxAccExportFormatID.SelectedValue Is Nothing Or CurrentAccountingExportFormatID = GarriZa.Converter.AccountingExportFormatIDs.None Then
            MyGeneralProperties.AccountingExportFormatID = CType(AccFormats.Rows(0), NorroDex.tabCurrentAccountingExportFormatsRow).AccountingExportFormatID
            cbxAccExportFormatID.SelectedItem = cbxAccExportFormatID.Items(0)
        End If

        ' With a single format there is no choice, so the combo is disabled while still showing
        ' that format.
        If AccFormats.Rows.Count = 1 Then cbxAccExportFormatID.Enabled = False
    End Sub

    Private Sub frmMainProperties_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Commits the row's last edits, then selects the store again by its current store number.
        MyGeneralProperties.AcceptChanges()
        MyConverter.Store.SelectStore(MyConverter.Store.StoreNo)
    End Sub

    ''' <summary>
    ''' Closing validates on .NET only the focused control not yet validated: none once the focus has gone to Main's
    ''' lists or buttons, which validated the field left. Mono validates every field here, untouched ones too. The "@"
    ''' handler's own call (made with the focus gone, after its dialogs) is not Mono's close (WmClose): it checks all.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        ' StackFrame(1) is the direct caller of this override. The shortcut returns True only when
        ' that caller is named WmClose and no child has focus. Every other call runs the base
        ' validation of all children.
        Return (Not ContainsFocus AndAlso New StackFrame(1).GetMethod().Name = "WmClose") OrElse MyBase.ValidateChildren()
    End Function

    ''' <summary>
    ''' Commits the row once the form as a whole has been validated.
    ''' </summary>
    Private Sub MainProperties_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
        MyGeneralProperties.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Never cancels. It only refreshes every error icon without messages, so leaving the form is
    ''' never blocked.
    ''' </summary>
    Private Sub MainProperties_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        e.Cancel = False
        IsFormValid(False, Nothing)
    End Sub

    ''' <summary>
    ''' Checks one control, or all controls when Control is Nothing, and sets or clears each
    ''' control's error icon. Messages are shown only when fShowMsg is True, the form is visible and
    ''' a single control is checked. It returns the code held in j, and returns 0 at once while
    ''' DoEvents is False.
    ''' </summary>
    Friend Function IsFormValid(ByVal fShowMsg As Boolean, ByVal Control As Control) As Integer
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim CheckAll As Boolean = False
        Dim ControlName As String = ""

        If Not DoEvents Then Exit Function

        If Control Is Nothing Then
            CheckAll = True
        Else
            CheckAll = False
            ControlName = Control.Name
        End If
        If Not (Me.Visible) Or CheckAll Then fShowMsg = False
        MyErrorProvider.BlinkStyle = ErrorBlinkStyle.NeverBlink

        ' The accounting system entry "<Kein>" is an error only with a Cash licence. The icon is
        ' cleared first, so a fixed value loses its old icon.
        If CheckAll Or ControlName = cbxAccSystem.Name Then
            MyErrorProvider.SetError(Me.cbxAccSystem, "")
            MyErrorProvider.SetIconAlignment(Me.cbxAccSystem, ErrorIconAlignment.MiddleLeft)
            If MyConverter.Licence.CashLicence Then
                If Me.cbxAccSystem.Text = "<Kein>" Then
                    i = 18
                    j = i
                    MyErrorProvider.SetError(Me.cbxAccSystem, Main.Messenger.Message(i).Text)
                    If fShowMsg Then MyConverter.Messenger.Message(i).Show()
                End If
            End If
        End If

        If CheckAll Or ControlName = cbxAccExportFormatID.Name Then
            MyErrorProvider.SetError(Me.cbxAccExportFormatID, "")
            MyErrorProvider.SetIconAlignment(Me.cbxAccExportFormatID, ErrorIconAlignment.MiddleLeft)
            If MyConverter.Licence.CashLicence Then
                If Not Me.cbxAccSystem.Text = "<Kein>" Then
                    ' A missing selection or -1, the value the accounting change handler writes,
                    ' counts as no format. This is checked only when an accounting system other
                    ' than "<Kein>" is chosen.
                    If cbxAccExportFormatID.SelectedValue Is Nothing OrElse CType(cbxAccExportFormatID.SelectedValue, Integer) = -1 Then
                        i = 502681
                        j = i
                        MyErrorProvider.SetError(Me.cbxAccExportFormatID, Main.Messenger.Message(i).Text)
                        If fShowMsg Then MyConverter.Messenger.Message(i).Show()
                    End If
                End If
            End If
        End If

        If CheckAll Or ControlName = cbxWageSystem.Name And i = 0 Then
            i = 0
            MyErrorProvider.SetError(Me.cbxWageSystem, "")
            MyErrorProvider.SetIconAlignment(Me.cbxWageSystem, ErrorIconAlignment.MiddleLeft)
            If MyConverter.Licence.WageLicence Then
                If Me.cbxWageSystem.Text = "<Kein>" Then
                    i = 19
                    j = i
                    MyErrorProvider.SetError(Me.cbxWageSystem, MyConverter.Messenger.Message(i).Text)
                    If fShowMsg Then MyConverter.Messenger.Message(i).Show()
                End If
            End If
        End If

        ' Runs only while the box is Enabled, and only for the same three system entries that
        ' ShowDatevControls tests. The text must be an Integer from 1000 to 9999999. Empty, zero
        ' and out-of-range values give code 22, and invalid characters give code 23.
        If (CheckAll Or ControlName = txtDatevBeraterNo.Name) And txtDatevBeraterNo.Enabled Then
            i = 0
            MyErrorProvider.SetError(Me.txtDatevBeraterNo, "")
            MyErrorProvider.SetIconAlignment(Me.txtDatevBeraterNo, ErrorIconAlignment.MiddleLeft)
            If Me.cbxAccSystem.Text = "Datev Kanzlei-Rewe" Or Me.cbxWageSystem.Text = "Datev Lohn & Gehalt" Or Me.cbxWageSystem.Text = "Datev Lodas" Then
                Select Case Tools.IsNumericValueValid(Me.txtDatevBeraterNo.Text, GetType(Integer), 1000, 9999999)
                    Case Tools.IsNumericValueValidResult.IsEmpty : i = 22
                    Case Tools.IsNumericValueValidResult.IsZero : i = 22
                    Case Tools.IsNumericValueValidResult.OutOfRange : i = 22
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars : i = 23
                End Select
                If i <> 0 Then
                    j = i
                    MyErrorProvider.SetError(Me.txtDatevBeraterNo, MyConverter.Messenger.Message(i).Text)
                    If fShowMsg Then MyConverter.Messenger.Message(i).Show()
                End If
            End If
        End If

        ' The store import path is required. IsImportPathValid gives the code, and the message
        ' text gets the box's text length as its argument.
        If CheckAll Or ControlName = txtGeneralStoreDataImportPath.Name Then
            i = 0
            MyErrorProvider.SetIconAlignment(Me.txtGeneralStoreDataImportPath, ErrorIconAlignment.MiddleLeft)
            MyErrorProvider.SetError(Me.txtGeneralStoreDataImportPath, "")
            i = IsImportPathValid()
            If i = 17 Then
                MyErrorProvider.SetError(Me.txtGeneralStoreDataImportPath, MyConverter.Messenger.Message(i).Text(Me.txtGeneralStoreDataImportPath.TextLength.ToString))
            End If
            If i <> 0 Then
                j = i
                MyErrorProvider.SetError(Me.txtGeneralStoreDataImportPath, MyConverter.Messenger.Message(i).Text(Me.txtGeneralStoreDataImportPath.TextLength.ToString))
                If fShowMsg Then MyConverter.Messenger.Message(i).Show()
            End If
            j = 0
        End If

        ' The export folders may be empty. Text that is not empty must name an existing folder, or
        ' code 26 (accounting) or 27 (wage) is set.
        If CheckAll Or ControlName = txtGeneralAccountExportPath.Name Then
            'Not mandatory!
            i = 0
            MyErrorProvider.SetError(Me.txtGeneralAccountExportPath, "")
            MyErrorProvider.SetIconAlignment(Me.txtGeneralAccountExportPath, ErrorIconAlignment.MiddleLeft)
            If Me.txtGeneralAccountExportPath.TextLength > 0 AndAlso _
                (Not System.IO.Directory.Exists(Me.txtGeneralAccountExportPath.Text)) Then
                i = 26
                MyErrorProvider.SetError(Me.txtGeneralAccountExportPath, MyConverter.Messenger.Message(i).Text)
                If fShowMsg Then MyConverter.Messenger.Message(i).Show()
            End If
            j = 0
        End If

        If CheckAll Or ControlName = txtGeneralWageExportPath.Name Then
            'Not mandatory!
            i = 0
            MyErrorProvider.SetError(Me.txtGeneralWageExportPath, "")
            MyErrorProvider.SetIconAlignment(Me.txtGeneralWageExportPath, ErrorIconAlignment.MiddleLeft)
            If Me.txtGeneralWageExportPath.TextLength > 0 AndAlso _
                (Not System.IO.Directory.Exists(Me.txtGeneralWageExportPath.Text)) Then
                i = 27
                MyErrorProvider.SetError(Me.txtGeneralWageExportPath, MyConverter.Messenger.Message(i).Text)
                If fShowMsg Then MyConverter.Messenger.Message(i).Show()
            End If
            j = 0
        End If
        ' ZalbeVia folders are checked only while enabled, and the Shown handler enables them only
        ' with a ZalbeVia licence.
        If (CheckAll Or ControlName = txtGeneralZalbeViaImportPath.Name) And Me.txtGeneralZalbeViaImportPath.Enabled Then
            'ZALBEVIA Einstellungen
            i = 0
            ' Same rule for the three ZalbeVia folders: an empty path is allowed, and a path that
            ' is set must exist. The codes are 502578, 502579 and 502580.
            MyErrorProvider.SetError(Me.txtGeneralZalbeViaImportPath, "")
            MyErrorProvider.SetIconAlignment(Me.txtGeneralZalbeViaImportPath, ErrorIconAlignment.MiddleLeft)
            If txtGeneralZalbeViaImportPath.TextLength > 0 AndAlso (Not System.IO.Directory.Exists(Me.txtGeneralZalbeViaImportPath.Text)) Then
                i = 502578
                MyErrorProvider.SetError(Me.txtGeneralZalbeViaImportPath, MyConverter.Messenger.Message(i).Text)
                If fShowMsg Then MyConverter.Messenger.Message(i).Show()
            End If
            j = 0
        End If

        If (CheckAll Or ControlName = txtGeneralZalbeViaWorkPath.Name) And Me.txtGeneralZalbeViaWorkPath.Enabled Then
            'ZALBEVIA Einstellungen
            i = 0
            MyErrorProvider.SetError(Me.txtGeneralZalbeViaWorkPath, "")
            MyErrorProvider.SetIconAlignment(Me.txtGeneralZalbeViaWorkPath, ErrorIconAlignment.MiddleLeft)
            If txtGeneralZalbeViaWorkPath.TextLength > 0 AndAlso (Not System.IO.Directory.Exists(Me.txtGeneralZalbeViaWorkPath.Text)) Then
                i = 502579
                MyErrorProvider.SetError(Me.txtGeneralZalbeViaWorkPath, MyConverter.Messenger.Message(i).Text)
                If fShowMsg Then MyConverter.Messenger.Message(i).Show()
            End If
            j = 0
        End If


        If (CheckAll Or ControlName = txtGeneralZalbeViaArchivePath.Name) And Me.txtGeneralZalbeViaArchivePath.Enabled Then
            'ZALBEVIA Einstellungen
            i = 0
            MyErrorProvider.SetError(Me.txtGeneralZalbeViaArchivePath, "")
            MyErrorProvider.SetIconAlignment(Me.txtGeneralZalbeViaArchivePath, ErrorIconAlignment.MiddleLeft)
            If txtGeneralZalbeViaArchivePath.TextLength > 0 AndAlso (Not System.IO.Directory.Exists(Me.txtGeneralZalbeViaArchivePath.Text)) Then
                i = 502580
                MyErrorProvider.SetError(Me.txtGeneralZalbeViaArchivePath, MyConverter.Messenger.Message(i).Text)
                If fShowMsg Then MyConverter.Messenger.Message(i).Show()
            End If
            j = 0
        End If

        IsFormValid = j
    End Function

    ''' <summary>
    ''' Result codes are 0 for valid, 15 for empty, 16 for a missing folder, 17 for a path too long
    ''' for SBS-Windows-Lohn, and 459 for the same folder as the store's ZalbeVia import path.
    ''' </summary>
    Private Function IsImportPathValid() As Integer
        ' Works on the trimmed text, so leading and trailing spaces do not count toward the
        ' existing-folder or length tests.
        IsImportPathValid = 0
        Dim path As String = txtGeneralStoreDataImportPath.Text.Trim
        If path.Length > 0 Then
            If System.IO.Directory.Exists(path) Then
                If Me.cbxWageSystem.Text = "SBS-Windows-Lohn" Then
                    ' Example: an existing path of 140 characters gives 17 when the wage combo
                    ' shows "SBS-Windows-Lohn". A path of 139 characters passes.
                    If path.Length > 139 Then
                        IsImportPathValid = 17
                    End If
                End If
                ' The ZalbeVia clash is checked only if the length test passed and a ZalbeVia
                ' licence exists. An empty ZalbeVia path never clashes.
                If IsImportPathValid = 0 AndAlso MyConverter.Licence.ZalbeViaLicence Then
                    Dim ImportPath As String = MyStore.ZalbeVia.GetImportPath.Trim
                    ' The comparison is an exact, case-sensitive string match of the trimmed
                    ' paths. So "C:\Data" and "c:\data" do not clash, and neither do "C:\Data" and
                    ' "C:\Data\".
                    If ImportPath.Length > 0 AndAlso path = ImportPath Then IsImportPathValid = 459
                End If
            Else
                'Pfad nicht vorhanden
                IsImportPathValid = 16
            End If
        Else
            'Kein Pfad 
            IsImportPathValid = 15
        End If
    End Function

    ''' <summary>
    ''' If the current system is "&lt;Kein&gt;", any new choice is accepted without asking.
    ''' Otherwise a change needs a different entry that is not "&lt;Kein&gt;" and OK on message 463.
    ''' A refused change, or a switch to "&lt;Kein&gt;", puts the old entry back by its text.
    ''' </summary>
    Private Sub cbxAccSystem_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAccSystem.SelectionChangeCommitted
        Dim DoChangeSystem As Boolean = True
        If Not DoEvents Then DoChangeSystem = False
        If DoChangeSystem Then
            If Not CurrentAccountSystem = "<Kein>" Then
                DoChangeSystem = False
                If Not cbxAccSystem.Text = "<Kein>" Then
                    If Not CurrentAccountSystem = cbxAccSystem.Text Then
                        If MyConverter.Messenger.Message(463).Show = MsgBoxResult.Ok Then DoChangeSystem = True
                    End If
                Else
                    DoChangeSystem = False
                End If

            End If
            If Not DoChangeSystem Then cbxAccSystem.SelectedIndex = cbxAccSystem.FindStringExact(CurrentAccountSystem)
        End If

        If DoChangeSystem Then
            DoEvents = False
            ' DoEvents is False for the whole switch. The new system ID and the format -1 are
            ' committed on both the row and its table before the converter switches systems.
            MyGeneralProperties.AccountingSystemID = Convert.ToInt32(cbxAccSystem.SelectedValue)
            MyGeneralProperties.AccountingExportFormatID = -1
            MyGeneralProperties.AcceptChanges()
            MyGeneralProperties.Table.AcceptChanges()
            MyConverter.ChangeAccountingSytem()
            ' Under Mono the converter's AcceptChanges of all tables clears the lists' selection, and
            ' the Shown call below returns at once while DoEvents is False, so the entries are set again.
            cbxAccSystem.SelectedValue = MyGeneralProperties.AccountingSystemID
            cbxWageSystem.SelectedValue = MyGeneralProperties.WageSystemID
            cbxDataSupport.SelectedValue = MyGeneralProperties.DataSupportTypeID
            ' Reads the row reference again from the converter, so the field and later bindings
            ' use the row the converter holds after the switch.
            MyGeneralProperties = MyConverter.GeneralProperties
            CurrentAccountSystem = MyConverter.AccountingSystem
            ' Rebinds the format combo. With the format at -1, it falls back to the new system's
            ' first format.
            SetCbxAccExportFormatIDDataBindings()
            Me.ShowDatevControls()
            Me.frmMainProperties_Shown(Nothing, Nothing)
            MyConverter.Messenger.Message(464).Show()
            DoEvents = True
        End If
    End Sub

    Private Sub cbxAccSystem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxAccSystem.Validating
        e.Cancel = False
        IsFormValid(True, sender)
        IsFormValid(False, txtDatevBeraterNo)
    End Sub

    ''' <summary>
    ''' If the current wage system is "&lt;Kein&gt;", the new choice stays without confirmation or a
    ''' call to ChangeWageSystem. Otherwise a different entry needs OK on message 465, and a refusal
    ''' puts the old entry back.
    ''' </summary>
    Private Sub cbxWageSystem_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxWageSystem.SelectionChangeCommitted
        If Not DoEvents Then Return

        DoEvents = False
        If CurrentWageSystem <> "<Kein>" Then
            If CurrentWageSystem <> cbxWageSystem.Text Then
                If MyConverter.Messenger.Message(465).Show <> MsgBoxResult.Ok Then
                    cbxWageSystem.SelectedIndex = cbxWageSystem.FindStringExact(CurrentWageSystem)
                Else
                    MyGeneralProperties.WageSystemID = Convert.ToInt32(cbxWageSystem.SelectedValue)
                    MyGeneralProperties.AcceptChanges()
                    MyGeneralProperties.Table.AcceptChanges()
                    MyConverter.ChangeWageSystem()
                    ' DoEvents is set True before the Shown call, so the Shown handler really
                    ' rebuilds all bindings here. This differs from the accounting handler, where
                    ' the Shown call returns at once.
                    DoEvents = True
                    Me.frmMainProperties_Shown(Nothing, Nothing)
                    MyConverter.Messenger.Message(464).Show()
                End If

            End If
        End If
        ' Except after a confirmed change, DoEvents is still False at this point.
        ' ShowDatevControls then only switches visibility, and its validation call returns at
        ' once.
        Me.ShowDatevControls()
        DoEvents = True
    End Sub

    ''' <summary>
    ''' The adviser number check depends on both system combos, so after this combo is checked with
    ''' a message, the number box is checked again without one.
    ''' </summary>
    Private Sub cbxWageSystem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxWageSystem.Validating
        e.Cancel = False
        IsFormValid(True, sender)
        IsFormValid(False, txtDatevBeraterNo)
    End Sub

    ''' <summary>
    ''' These Validating handlers never cancel. An invalid entry gets an icon and, where allowed, a
    ''' message, but the focus still moves on.
    ''' </summary>
    Private Sub txtDatevBeraterNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDatevBeraterNo.Validating

        e.Cancel = False
        IsFormValid(True, sender)
    End Sub

    Private Sub txtDataPathRoot_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeneralStoreDataImportPath.Validating
        IsFormValid(True, sender)
        e.Cancel = False
    End Sub

    Private Sub txtGeneralZalbeViaImportPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeneralZalbeViaImportPath.Validating
        IsFormValid(True, sender)
        e.Cancel = False
    End Sub

    Private Sub txtGeneralZalbeViaWorkPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeneralZalbeViaWorkPath.Validating
        IsFormValid(True, sender)
        e.Cancel = False
    End Sub

    Private Sub txtGeneralZalbeViaArchivePath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeneralZalbeViaArchivePath.Validating
        IsFormValid(True, sender)
        e.Cancel = False
    End Sub

    Private Sub txtGeneralAccountExportPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeneralAccountExportPath.Validating
        IsFormValid(True, sender)
    End Sub

    Private Sub txtGeneralWageExportPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeneralWageExportPath.Validating
        IsFormValid(True, sender)
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub

    ''' <summary>
    ''' While the converter saves, IsSaving makes the Shown handler do nothing until ConverterSaved
    ''' clears the flag.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        IsSaving = True
    End Sub
End Class
