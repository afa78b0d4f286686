' Hosts the application's main window. The constructor loads the message file, reads the licence
' and initialises the converter in that order, and each stage runs only if the one before
' succeeded; any failure sets a flag that closes the window as soon as it is shown. Init fills the
' store box from the converter and the function box from the licence. Choosing a function closes
' the form embedded in Panel1, checks the selected store, its interfaces and its data, and then
' either embeds the matching form or shows one message. Closing the window closes the embedded
' forms and saves the database.
Imports ixnoviaUniversal

Public Class Main
  Dim MyLicence As New Licence
  Dim MyMessenger As New Messenger
  Friend WithEvents MyConverter As New Converter
  Friend WithEvents MyStore As Store
  ''' <summary>
  ''' Gate for the function handler. It is switched off while the store list is rebound and while
  ''' the window closes, so those programmatic changes cannot reopen a function form.
  ''' </summary>
  Dim DoCbxFunctionsInnerEvents As Boolean = True
  ''' <summary>
  ''' Set only by the converter's DataBaseCreated event. It must already be True when Init runs for
  ''' the new-database branch there to apply.
  ''' </summary>
  Dim fDataBaseCreated As Boolean = False
  ''' <summary>
  ''' Set when any constructor stage fails. The window is closed from Main_Shown instead of from the
  ''' constructor, because the form is not yet shown while it is being built.
  ''' </summary>
  Dim fApplicationExit As Boolean = False
  Dim fEmergencyExit As Boolean = False
  ''' <summary>
  ''' Index of the last function opened through the handler, or -1 for none. Main_SizeChanged puts
  ''' it back into the box.
  ''' </summary>
  Dim cbxFunctionsLastCommittedIndex As Integer = -1
  ''' <summary>
  ''' The ComboBox hosted by the toolbar box. It is declared WithEvents so its
  ''' SelectionChangeCommitted can be handled; it is assigned in Init, so no such event is handled
  ''' before Init.
  ''' </summary>
  Private WithEvents cbxFunctionsInner As System.Windows.Forms.ComboBox

#Region "Main"
  Public Sub New()
    ' Carries success through the stages. After a False, every later stage is skipped.
    Dim ReturnValue As Boolean = True

    InitializeComponent()
    Me.WindowState = FormWindowState.Maximized
    MyConverter.Parentform = Me

    'Meldungsdatei einlesen
    Try
      MyMessenger.LoadMessageFile(My.Application.Info.DirectoryPath & "\GarriZaMsgs.XML")
    Catch ex As Exception
      ReturnValue = False
      MsgBox("Die Fehlermeldungsdatei ist nicht vorhanden bzw. konnte nicht geöffnet werden." & vbCrLf & _
             "Möglicherweise wurde der Ixtenix-Datenkonverter nicht korrekt installiert." & vbCrLf & _
             "Führen Sie die Installation erneut aus oder verständigen Sie den Support." & vbCrLf & _
             "Der Konverter kann nicht gestartet werden!", MsgBoxStyle.Critical, "Schwerer Fehler")
    End Try

    If ReturnValue = True Then
      'Lizenziertung aufrufen
      Try
        MyLicence.Messenger = Messenger
        ' Read returning 0 counts as a valid licence; any other value ends start-up without a
        ' message from here.
        If MyLicence.Read = 0 Then
        Else
          ReturnValue = False
        End If
      Catch ex As Exception
        MyMessenger.Message(0).Show()
        ReturnValue = False
      End Try
    End If

    If ReturnValue = True Then
      'Datenbank initialisieren
      Try
        MyConverter.Messenger = Messenger
        If MyConverter.Init(MyLicence) Then
        Else
          ReturnValue = False
        End If
      Catch ex As Exception
        ' Each known database exception type maps to its own message number, and the text shows
        ' the exception message plus the stack trace. fHandled records whether any type matched,
        ' so message 480 appears only for exceptions none of the checks recognise.
        Dim fHandled As Boolean = False
        ReturnValue = False
        If TypeOf (ex) Is ixnoviaUniversal.xmlDBManager.DataBaseCanNotLockException Then
          fHandled = True
          Messenger.Message(502512).Show(ex.Message & vbCrLf & ex.StackTrace)
        End If
        If TypeOf (ex) Is ixnoviaUniversal.xmlDBManager.DataBaseCanNotUnlockException Then
          fHandled = True
          Messenger.Message(502513).Show(ex.Message & vbCrLf & ex.StackTrace)
        End If
        If TypeOf (ex) Is ixnoviaUniversal.xmlDBManager.DataBaseUpdateException Then
          fHandled = True
          ' For an update failure the message also receives the converter's database version, in
          ' front of the exception text.
          Messenger.Message(502514).Show(MyConverter.DataBaseVersion, ex.Message & vbCrLf & ex.StackTrace)
        End If
        If TypeOf (ex) Is ixnoviaUniversal.xmlDBManager.UserAbortedException Then
          fHandled = True
          Messenger.Message(502515).Show()
        End If
        If TypeOf (ex) Is ixnoviaUniversal.xmlDBManager.DataBaseCreateException Then
          fHandled = True
          Messenger.Message(502517).Show(ex.Message & vbCrLf & ex.StackTrace)
        End If
        If TypeOf (ex) Is ixnoviaUniversal.xmlDBManager.NoRightsToSetDataPathException Then
          fHandled = True
          Messenger.Message(502587).Show(ex.Message & vbCrLf & ex.StackTrace)
        End If
        If fHandled = False Then
          Messenger.Message(480).Show(ex.Message & vbCrLf & ex.StackTrace)
        End If
      End Try
    End If

    If ReturnValue = True Then
      ' Runs only after the licence and the converter are both ready, because Init reads the store
      ' list, the store object and the licensed functions from them.
      Init()
    End If

    If ReturnValue = False Then
      fApplicationExit = True
    End If
  End Sub
  Friend ReadOnly Property Messenger As Messenger
    Get
      Return MyMessenger
    End Get
  End Property

  Private Sub Init()
    ' Keeps the converter's store in the WithEvents field so StorePropertiesChanged reaches this
    ' form.
    MyStore = MyConverter.Store

    Dim StoreInfos As List(Of String) = MyConverter.GetStoreInfos
    cbxStores.ComboBox.DataSource = StoreInfos
    ' Limits the store drop-down height to 25 rows. With 10 stores it shows 10 rows; with 40
    ' stores it shows 25 and scrolls.
    If StoreInfos.Count <= 25 Then
      cbxStores.MaxDropDownItems = StoreInfos.Count
    Else
      cbxStores.MaxDropDownItems = 25
    End If

    Dim LicencedFunctions As List(Of String) = MyLicence.GetLicencedFunctions
    cbxFunctions.ComboBox.DataSource = LicencedFunctions
    cbxFunctions.MaxDropDownItems = LicencedFunctions.Count
    cbxFunctionsInner = cbxFunctions.ComboBox

    'Initial Store Einstellen
    MyStore.SelectStore(cbxStores.Text)

    If fDataBaseCreated = True Then
      'Initial funktion Einstellen
      MyMessenger.Message(29).Show()    'Hinweismeldung, dass die Datenbank neu angelegt wurde.
      ' Selects the last licensed function after a new database has been created. The handler is
      ' called directly because setting SelectedIndex in code does not raise
      ' SelectionChangeCommitted.
      cbxFunctionsInner.SelectedIndex = cbxFunctionsInner.Items.Count - 1
      cbxFunctionsInner_SelectionChangeCommitted(Nothing, Nothing)
    Else
      cbxFunctionsInner.SelectedIndex = -1
    End If
    ShowPeriod()
    ' Selecting the first store raises SelectedIndexChanged. That handler selects the store again,
    ' reruns the function handler and refreshes the period label.
    cbxStores.SelectedIndex = 0
  End Sub
  Private Sub ShowPeriod()
    ' A year or a month of 0 means no accounting period is set. In that case the fixed notice is
    ' shown instead of the period text.
    If MyStore.CurrentPeriodYear = 0 Or MyStore.CurrentPeriodMonth = 0 Then
      lblCurrentPeriod.Text = "Kein Abrechnungszeitraum eingestellt."
    Else
      lblCurrentPeriod.Text = "    Abrechnungszeitraum " & MyStore.CurrentPeriodText & "     "
    End If
  End Sub

  Private Sub cbxFunctions_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbxFunctions.KeyPress
    'Startet die "Imperatorfunktionen".  ACHT! Das Passwort des Imperators ist für normale Mitarbeiter nicht bekannt!!!
    If e.KeyChar = "@" Then
      Dim ImperatorPasswordDialog As New dlgGetPassword
      ImperatorPasswordDialog.Prompt = "Passwort interner Bereich:"
      Dim FirstRun As Boolean = True
      ' Loops while the password is wrong, showing message 502527 each time. Cancelling the dialog
      ' leaves the loop without opening anything.
      Do While FirstRun = True
        FirstRun = False
        ImperatorPasswordDialog.ShowDialog()
        If ImperatorPasswordDialog.DialogResult = Windows.Forms.DialogResult.OK Then
          If ImperatorPasswordDialog.Password <> MyConverter.ImperatorPasssword Then
            MyConverter.Messenger.Message(502527).Show()
            FirstRun = True
          Else
            'Hier alles rein, was nicht öffentlich zugänglich sein darf, z.B.
            'Fall ccode anlegen zum Logo Nicht mehr vorhandender STores

            Dim frmInternal As New frmInternalFunctions
            frmInternal.Converter = MyConverter
            ' The internal functions form is modal, so it is closed and disposed only after the
            ' user leaves it.
            frmInternal.ShowDialog()
            frmInternal.Close()
            frmInternal.Dispose()
          End If
        End If
      Loop
      ImperatorPasswordDialog.Close()
      ImperatorPasswordDialog.Dispose()
      e.KeyChar = ""
      ' Marking the key handled keeps the @ out of the function box.
      e.Handled = True
    End If
  End Sub
  Private Sub btnInfo_Click(sender As Object, e As System.EventArgs) Handles btnInfo.Click
    Dim MySplash As New SplashScreen(MyConverter.ProductName, MyConverter.SerialNo, MyConverter.ProgrammVersion, MyConverter.DataBaseVersion, "", "", 0)
    MySplash.ShowDialog()
    MySplash.Close()
    MySplash.Dispose()
  End Sub
  Private Sub ToolStripButtonSave_Click(sender As Object, e As System.EventArgs) Handles ToolStripButtonSave.Click
    'Datenbank sicherung auslösen
    cbxFunctions.Focus()
    ' Moving the focus to the function box makes the field the user left validate. If that check
    ' refuses, the focus stays where it was, Focused is False, and the save is skipped.
    If cbxFunctions.Focused = True Then
      'Datenbank sichern
      If MyConverter IsNot Nothing Then
        MyConverter.SaveDataBase(False)
      End If
    End If
  End Sub
  Private Sub btnQuit_Click(sender As Object, e As System.EventArgs) Handles btnQuit.Click
    'Kann das Fenster schließen
    cbxFunctions.Focus()
    ' Same validation gate as Save. The window closes only once the field just left has accepted
    ' its value.
    If cbxFunctions.Focused = True Then
      'Konverter beenden
      Me.Close()
    End If
  End Sub
  Private Sub btnHelp_Click(sender As Object, e As System.EventArgs) Handles btnHelp.Click
    Try
      System.Diagnostics.Process.Start("https://manuals.ixnovia.de/antara/")
    Catch ex As Exception
      ' If the help page cannot be opened, the cursor is reset and message 485 is shown instead.
      System.Windows.Forms.Cursor.Current = Cursors.Default
      If MyMessenger IsNot Nothing Then
        MyConverter.Messenger.Message(485).Show()
      End If
    End Try
  End Sub
  Private Sub Main_Deactivate(sender As Object, e As System.EventArgs) Handles MyBase.Deactivate
    'Sorgt dafür, dass das vorherige Hauptfunktionsfenster immer aktuell ist
    For Each MyControl As Control In Panel1.Controls
      If TypeOf MyControl Is Form Then
        Dim MyForm As Form = CType(MyControl, Form)
        Me.Focus()
      End If
    Next
  End Sub
  ''' <summary>
  ''' As the window is activated (after a message box, too), Mono selects its active control anew through the embedded
  ''' form, which leaves and validates the field that kept the focus: a refused check showed its message again. Made the
  ''' window's own active control first, the field is selected again without a leave, as .NET gives it the focus back.
  ''' </summary>
  Protected Overrides Sub WndProc(ByRef m As Message)
    ' &H6 is WM_ACTIVATE, and a non-zero WParam means the window is being activated rather than
    ' deactivated.
    If m.Msg = &H6 AndAlso m.WParam <> IntPtr.Zero AndAlso ActiveControl IsNot Nothing Then
      Dim Field As Control = ActiveControl
      ' Walks down nested containers to the innermost focused control. For example Main, then the
      ' embedded form, then its text field, so the field itself becomes the window's active
      ' control.
      While TypeOf Field Is ContainerControl AndAlso CType(Field, ContainerControl).ActiveControl IsNot Nothing
        Field = CType(Field, ContainerControl).ActiveControl
      End While
      ActiveControl = Field
    End If
    MyBase.WndProc(m)
  End Sub
  Private Sub Main_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    ' Ends the message loop, so any other open windows close with the main window.
    Application.Exit()
  End Sub
  Private Sub Main_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
    If fApplicationExit = True Then
      Me.Close()
    End If
  End Sub
  Private Sub Main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    'Datenbank speichern und schließen
    For Each MyForm As Form In Panel1.Controls
      MyForm.Close()
      MyForm.Dispose()
    Next
    ' The order matters here. Embedded forms close first, then the converter, and the function
    ' handler is blocked before saving, so no focus or selection change during shutdown opens
    ' another function.
    MyConverter.Close()
    DoCbxFunctionsInnerEvents = False
    ' The EmergencyExit flag set from elsewhere is passed on to the save.
    MyConverter.SaveDataBase(fEmergencyExit)
    cbxFunctions.Focus()
  End Sub
  ''' <summary>
  ''' Closing validates on .NET only the focused control not yet validated; Mono validates every child here, the
  ''' embedded form's untouched fields too. The focus goes to the function box first, as Beenden does, which validates
  ''' the field left.
  ''' </summary>
  Public Overrides Function ValidateChildren() As Boolean
    cbxFunctions.Focus()
    ' Returns True only if the focus really moved, which means the field left passed its
    ' validation.
    Return cbxFunctions.Focused
  End Function
#End Region

#Region "GUI update"
  Private Sub cbxStores_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbxStores.SelectedIndexChanged
    'Aktualisiert die Infopanel beim Wechsel des ausgewählten STores
    If cbxStores.SelectedItem IsNot Nothing AndAlso cbxStores.SelectedItem.ToString.Length > 0 Then
      MyConverter.Store.SelectStore(cbxStores.SelectedItem.ToString)
      cbxFunctionsInner_SelectionChangeCommitted(Nothing, Nothing)
      ShowPeriod()
    End If
  End Sub
  Private Sub cbxFunctionsInner_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbxFunctionsInner.SelectionChangeCommitted
    'Öffnet die ausgewählte Funktion im Panel
    Dim MessageNo As Integer
    ' Runs only while the gate is open and a function is selected. The empty item clears the
    ' remembered index.
    If DoCbxFunctionsInnerEvents = True AndAlso cbxFunctions.SelectedItem IsNot Nothing Then
      If cbxFunctions.SelectedItem.ToString.Length > 0 Then
        ' 0 means every check passed; any other value is the number of the message to show.
        MessageNo = 0
        'Geöffnete Formulare aus dem Panel entfernen
        For Each MyControl As Control In Panel1.Controls
          If TypeOf MyControl Is Form Then
            Dim MyForm As Form = CType(MyControl, Form)
            MyForm.Close()
            Panel1.Controls.Remove(MyForm)
            MyForm.Dispose()
          End If
        Next
        Select Case cbxFunctions.SelectedItem.ToString
          Case MyLicence.FuncStoreTransferToshTectFiles
            'Daten importieren
            Dim MyImport As New dlgImport
            MyImport.Converter = MyConverter
            MyImport.ShowDialog()
            cbxFunctions.ComboBox.SelectedIndex = -1
            cbxFunctionsInner.SelectedIndex = -1
            MyImport.Dispose()
          Case MyLicence.FuncGeneralProperties
            Dim frmGP As New frmMainProperties
            frmGP.Converter = MyConverter
            Panel1.Controls.Add(frmGP)
            frmGP.Show()
          Case MyLicence.FuncStoreProperties
            Dim frmSP As New frmStoreProperties
            frmSP.Converter = MyConverter
            Panel1.Controls.Add(frmSP)
            frmSP.Show()
          Case MyLicence.FuncWageProperties
            Dim StoreOK As Boolean = True
            ' A store number of 0 or less means no store is selected. That check comes first, and
            ' the interface check runs only if it passed.
            If MyConverter.Store.StoreNo <= 0 Then
              MessageNo = 38
              StoreOK = False
            End If
            If StoreOK = True AndAlso MyConverter.WageSystem = "<Kein>" Then
              'keine Lohnschnittstelle, nichts tun
              StoreOK = False
              MessageNo = 144
            End If
            If StoreOK = True Then
              Dim frmSWP As New frmStoreWageProperties
              frmSWP.Converter = MyConverter
              Panel1.Controls.Add(frmSWP)
              frmSWP.Show()
            End If
          Case MyLicence.FuncWagePersKon
            Dim StoreOK As Boolean = True
            ' Here both checks run independently. If both fail, message 144 is shown because it is
            ' assigned last.
            If MyConverter.Store.StoreNo <= 0 Then
              MessageNo = 482
              StoreOK = False
            End If
            If MyConverter.WageSystem = "<Kein>" Then
              'keine Lohnschnittstelle, nichts tun
              MessageNo = 144
              StoreOK = False
            End If
            If StoreOK = True Then
              Dim frmSPM As New frmStorePersMapping
              frmSPM.Converter = MyConverter
              Panel1.Controls.Add(frmSPM)
              frmSPM.Show()
            End If
          Case MyLicence.FuncWageBooking
            Dim StoreOK As Boolean = True
            If MyConverter.Store.StoreNo <= 0 Then
              MessageNo = 38
              StoreOK = False
            End If
            If MyConverter.WageSystem = "<Kein>" Then
              'keine Lohnschnittstelle, nichts tun
              MessageNo = 144
              StoreOK = False
            End If
            If StoreOK = True Then
              ' The booking form needs wage file data for the store. Without it, message 243 is
              ' shown.
              If MyStore.ToshibaTec.Wage.Has_P_FileData = False Then
                'Keine Daten vorhanden, nichts tun
                MessageNo = 243
                StoreOK = False
              End If
            End If

            If StoreOK = True Then
              ' Wage templates that are not mapped block the booking. An unmapped wage template
              ' (502554) is checked before an unmapped advance template (502555), and only the
              ' first hit counts.
              Dim HasPettyTemplatesResult As ToshibaTecWage.HasPettyTemplatesResult = MyStore.ToshibaTec.Wage.HasPettyTemplates

              If HasPettyTemplatesResult.HasUnmappedWageTemplate = True Then
                StoreOK = False
                MessageNo = 502554
              End If
              If StoreOK = True AndAlso HasPettyTemplatesResult.HasUnmappedWageAdvanceTemplate = True Then
                StoreOK = False
                MessageNo = 502555
              End If

            End If


            If StoreOK = True Then
              Dim frmSWD As New frmStoreWageData
              frmSWD.Converter = MyConverter
              Panel1.Controls.Add(frmSWD)
              frmSWD.Show()
            End If
          Case MyLicence.FuncWagePersData
            Dim CoWorkerList As New frmCoworkerList
            CoWorkerList.Converter = MyConverter
            Panel1.Controls.Add(CoWorkerList)
            CoWorkerList.Show()
          Case MyLicence.FuncAccountingProperties
            Dim StoreOK As Boolean = True
            If MyConverter.Store.StoreNo <= 0 Then
              MessageNo = 249
              StoreOK = False
            End If
            If StoreOK = True AndAlso MyConverter.AccountingSystem = "<Kein>" Then
              'keine Abrechnungsschnittstelle, nichts tun
              MessageNo = 250
              StoreOK = False
            End If
            If StoreOK = True Then
              Dim MyForm As New frmStoreAccountingProperties
              MyForm.Converter = MyConverter
              Panel1.Controls.Add(MyForm)
              MyForm.Show()
            End If
          Case MyLicence.FuncCashProperties
            Dim StoreOK As Boolean = True
            If MyConverter.Store.StoreNo <= 0 Then
              MessageNo = 361
              StoreOK = False
            End If
            If StoreOK = True AndAlso MyConverter.AccountingSystem = "<Kein>" Then
              'keine Abrechnungsschnittstelle, nichts tun
              MessageNo = 250
              StoreOK = False
            End If
            If StoreOK = True Then
              Dim MyForm As New frmStoreCashAccountingProperties
              MyForm.Converter = MyConverter
              Panel1.Controls.Add(MyForm)
              MyForm.Show()
            End If

          Case MyLicence.FuncCashBooking
            Dim StoreOK As Boolean = True
            If MyConverter.Store.StoreNo <= 0 Then
              MessageNo = 249
              StoreOK = False
            End If
            If StoreOK = True AndAlso MyConverter.AccountingSystem = "<Kein>" Then
              'keine Abrechnungsschnittstelle, nichts tun
              MessageNo = 250
              StoreOK = False
            End If
            If StoreOK = True Then
              If MyStore.ToshibaTec.Cash.Has_D_T_FileData = False Then
                'Keine Kassendaten, nichts tun
                MessageNo = 302
                StoreOK = False
              End If
            End If
            If StoreOK = True Then
              ' nur für Cassen 2.8.1 und höher
              If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then

                Dim MissingCashMappingsL As ToshibaTecCash.GetMappedUnmapped_L_FielFieldsResult = MyStore.ToshibaTec.Cash.GetMappedUnmapped_L_FielFields
                Dim MissingCashMappingsR As ToshibaTecCash.GetMappedUnmapped_R_FielFieldsResult = MyStore.ToshibaTec.Cash.GetMappedUnmapped_R_FielFields

                ' Any unmapped cash accounting field in either result, L or R, blocks the booking
                ' with message 502535.
                If MissingCashMappingsL.UnMapped_CashAccountingFields.Count > 0 Or _
                   MissingCashMappingsR.UnMapped_CashAccountingFields.Count > 0 Then
                  MessageNo = 502535
                  StoreOK = False
                End If
              End If
            End If

            If StoreOK = True Then
              If MyStore.ToshibaTec.Cash.AreTemplatesAccountsComplete = False Then
                'Nicht alle Templates sind Kontomäßig zugeordnet
                MessageNo = 502562
                StoreOK = False
              End If
            End If


            If StoreOK = True Then
              ' The same data form serves both bookings. The constructor argument chooses cash
              ' data here and the other invoice data in the last case.
              Dim MyForm As New frmStoreAccountingData(Converter.AccountingDataTypes.CashData)
              MyForm.Converter = MyConverter
              Panel1.Controls.Add(MyForm)
              MyForm.Show()
            End If

          Case MyLicence.FuncQSProperties
            Dim StoreOK As Boolean = True
            If MyConverter.Store.StoreNo <= 0 Then
              'kein Store ausgewählt
              MessageNo = 361
              StoreOK = False
            End If
            If StoreOK = True AndAlso MyConverter.AccountingSystem = "<Kein>" Then
              'keine Abrechnungsschnittstelle, nichts tun
              MessageNo = 250
              StoreOK = False
            End If
            If StoreOK = True Then
              Dim MyForm As New frmStoreZalbeViaAccountingProperties()
              MyForm.Converter = MyConverter
              Panel1.Controls.Add(MyForm)
              MyForm.Show()
            End If
          Case MyLicence.FuncQSBooking
            Dim StoreOK As Boolean = True
            If MyConverter.Store.StoreNo <= 0 Then
              'kein Store ausgewählt
              MessageNo = 249
              StoreOK = False
            End If
            If StoreOK = True AndAlso MyConverter.AccountingSystem = "<Kein>" Then
              'keine Abrechnungsschnittstelle, nichts tun
              MessageNo = 250
              StoreOK = False
            End If
            ' This data check runs even when an earlier check failed, so when there is no invoice
            ' data, message 436 replaces the earlier message.
            If MyStore.ZalbeVia.HasInvoiceData = False Then
              'keine Daten vorhanden
              MessageNo = 436
              StoreOK = False
            End If
            If StoreOK = True Then
              Dim MyForm As New frmStoreAccountingData(Converter.AccountingDataTypes.ZalbeViaData)
              MyForm.Converter = MyConverter
              Panel1.Controls.Add(MyForm)
              MyForm.Show()
            End If
        End Select
        ' Any failed check shows its message and clears the selection, so the function does not
        ' stay selected. It is set twice: a data-bound ComboBox goes to item 0 on the first -1 (the
        ' ToolStripComboBox's own SelectedIndex throws there under Mono, so its ComboBox is set).
        If MessageNo <> 0 Then
          MyConverter.Messenger.Message(MessageNo).Show()
          cbxFunctions.ComboBox.SelectedIndex = -1
          cbxFunctionsInner.SelectedIndex = -1
        End If
        ' Remembers the committed index; after a failed check this is the cleared value.
        cbxFunctionsLastCommittedIndex = cbxFunctions.SelectedIndex
      Else
        cbxFunctionsLastCommittedIndex = -1
      End If

    End If
  End Sub
  Private Sub Main_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged
    If cbxFunctions IsNot Nothing Then
      ' Restores the last committed function after a resize. If that index is no longer valid, the
      ' box is cleared instead. Setting it in code does not raise SelectionChangeCommitted, so no
      ' form is reopened.
      Try
        'Makes Sure, the statusbar is visible
        cbxFunctions.SelectedIndex = cbxFunctionsLastCommittedIndex
      Catch ex As Exception
        cbxFunctions.SelectedIndex = -1
      End Try
    End If
  End Sub
  Private Sub MyStore_StorePropertiesChanged(StorStoreNo As Integer) Handles MyStore.StorePropertiesChanged
    'aktualisiert die Combobox mit der Storeliste, der aktuell ausgewählte Store bleibt ausgewählt
    Dim StoreIndex As Integer = 0

    Try
      ' Keeps the current store index; if reading it fails, the first store is used.
      StoreIndex = cbxStores.SelectedIndex
    Catch ex As Exception
      'if error, do not set the Index
    End Try


    ' Rebinding the data source resets the selection. Restoring the index then raises
    ' SelectedIndexChanged, which selects the store again, but the closed gate stops the function
    ' handler from reopening the current form.
    DoCbxFunctionsInnerEvents = False
    cbxStores.ComboBox.DataSource = MyConverter.GetStoreInfos()
    cbxStores.SelectedIndex = StoreIndex
    ShowPeriod()
    DoCbxFunctionsInnerEvents = True
  End Sub
  Private Sub MyConverter_DataBaseCreated() Handles MyConverter.DataBaseCreated
    fDataBaseCreated = True
  End Sub
  ''' <summary>
  ''' Decides which flag FormClosing passes to SaveDataBase.
  ''' </summary>
  Friend Property EmergencyExit As Boolean
    Get
      Return fEmergencyExit
    End Get
    Set(value As Boolean)
      fEmergencyExit = value
    End Set
  End Property

#End Region

#Region "Remote Help "
  Private Sub ToolStripButtonRemoteHelp_Click(sender As Object, e As System.EventArgs) Handles ToolStripButtonRemoteHelp.Click
    'startet die Firmeninterne Remote Support Funktion
    Try
      Dim portNr As Integer = 0
      ' The port is stored as text; anything that is not a whole number becomes 0. For example
      ' "21" gives 21 and "abc" gives 0.
      If Integer.TryParse(MyConverter.GeneralProperties.ProxyFTPPort, portNr) = False Then
        portNr = 0
      End If

      ' Starts remote support with the proxy settings from the general properties; the server name
      ' is trimmed and the program folder is passed as well.
      ixnoviaUniversal.Web.RemoteSupport.StartRemoteSupport(MyConverter.GeneralProperties.ProxyFTPServerName.Trim, portNr, MyConverter.GeneralProperties.ProxyUserName, MyConverter.GeneralProperties.ProxyPassword, My.Application.Info.DirectoryPath)

    Catch ex As Exception
      ' Any failure resets the cursor and shows message 485, the same message as a failed help
      ' page.
      System.Windows.Forms.Cursor.Current = Cursors.Default
      If MyMessenger IsNot Nothing Then
        MyConverter.Messenger.Message(485).Show()
      End If
    End Try
  End Sub

#End Region

End Class
