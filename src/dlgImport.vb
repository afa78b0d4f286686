' A modal dialog that collects an import request for the current store: single call or global
' call, one data type (store data or ZalbeVia invoices), and a year and month. Setting the
' Converter property fills the controls from the licence, the store table and the last saved
' settings. OK saves the choices and runs the single or global import. During a global call the
' form loops over all stores allowed for it, shows progress, lets Cancel stop it between stores
' and restores the originally selected store after each one. The data provider's version-change
' event fills a list, cleared at the start of each import, that decides the final messages.
Partial Friend Class dlgImport
    Private MyConverter As Converter = Nothing
    Private MyStore As Store = Nothing

    ''' <summary>
    ''' WithEvents connects FFWINVersionChanged to the handler at the end of this class once a
    ''' provider is assigned; dlgImport_FormClosing disconnects it again.
    ''' </summary>
    Private WithEvents MyToshibaTecDataProvider As ToshibaTecDataProvider = Nothing
    ''' <summary>
    ''' Previous period compared with the combo selection in ImportSingleCall. A value of 0 counts
    ''' as "no previous period", so the data is cleared without asking.
    ''' </summary>
    Private OldYear As Integer = 0
    Private OldMonth As Integer = 0
    Private fShown As Boolean = False
    ''' <summary>
    ''' True only while the store loop in ImportGlobalCall runs. It turns the Cancel button into a
    ''' stop request instead of closing the form.
    ''' </summary>
    Private fGlobalCallInProgress As Boolean = False
    ''' <summary>
    ''' Set by Cancel during a global call and checked before each store, so the store in progress
    ''' always finishes first.
    ''' </summary>
    Private fCancelGlobalCallInProgress As Boolean = False

    ''' <summary>
    ''' Collects the NewVersion of every FFWINVersionChanged event during one import. Both import
    ''' paths create it and clear it before reading any data, so the event handler never sees
    ''' Nothing.
    ''' </summary>
    Private MyChangedFFWINVersions As List(Of String)

    ''' <summary>
    ''' Sticky flag: once any version-change event reports changed modes of employment, it stays
    ''' True until the next import resets it.
    ''' </summary>
    Private MyModesOfEmploymentChanged As Boolean = False

    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.CenterToScreen()

        ' The global-call status widgets stay hidden until ImportGlobalCall shows them, and are
        ' hidden again when its loop ends.
        Me.ToolStripLabelSammelabruf.Visible = False
        Me.ToolStripProgressBarSammelabruf.Visible = False
        Me.ToolStripProgressBarSammelabruf.Style = ProgressBarStyle.Continuous
        Me.ToolStripSeparator1.Visible = False

    End Sub

    ''' <summary>
    ''' Must be set before the dialog is shown, because Init and the Shown handler read MyConverter.
    ''' Assigning the provider to the WithEvents field here is what attaches the version-change
    ''' handler.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
            MyStore = MyConverter.Store
            MyToshibaTecDataProvider = MyStore.ToshibaTec.DataProvider
            Me.Init()
        End Set
    End Property

    ''' <summary>
    ''' Init starts both data-type buttons disabled and unchecked. It then enables them from the
    ''' licence, preselects the last mode and period, and rechecks a last-used data type only if its
    ''' button ended up enabled.
    ''' </summary>
    Private Sub Init()

        Dim GlobCallStoresCount As Integer = 0

        With Me.rdBtnZalbeViaData
            .Enabled = False
            .Checked = False
        End With

        With Me.rdBtnStoreData
            .Enabled = False
            .Checked = False
        End With

        If MyConverter.Licence.ZalbeViaLicence Then
            Me.rdBtnZalbeViaData.Enabled = True
        End If

        ' Store data is offered if either the cash or the wage licence is present.
        If MyConverter.Licence.CashLicence Or MyConverter.Licence.WageLicence Then
            Me.rdBtnStoreData.Enabled = True
        End If

        If MyConverter.GeneralProperties.LastImportMode = GarriZa.Converter.ImportModes.GlobalCall Then
            Me.rdBtnRundRuf.Checked = True
        End If
        If MyConverter.GeneralProperties.LastImportMode = GarriZa.Converter.ImportModes.SingleCall Then
            Me.rdBtNEinzelabruf.Checked = True
        End If

        Me.rdBtNEinzelabruf.Text = "Einzelabruf Store " & MyStore.StoreNo.ToString
        Dim MyGlobalCallStoresTable As DataView
        ' Counts only rows with GlobalCallAllowed set. The label shows "x von y": for example, 3
        ' of 10 stores allowed gives "Rundruf (3 von 10 Stores)".
        MyGlobalCallStoresTable = New DataView(MyConverter.StoresProperties, "GlobalCallAllowed=True", "", DataViewRowState.CurrentRows)

        GlobCallStoresCount = MyGlobalCallStoresTable.Count
        Me.rdBtnRundRuf.Text = "Rundruf (" & GlobCallStoresCount.ToString & " von " & MyConverter.StoresProperties.Rows.Count.ToString & " Stores)"
        MyGlobalCallStoresTable.Dispose()
        Me.rdBtnRundRuf.Enabled = True
        Me.rdBtNEinzelabruf.Enabled = True
        ' With no store allowed, global call cannot be chosen, so single call is forced even if it
        ' was the last saved mode.
        If GlobCallStoresCount = 0 Then
            Me.rdBtnRundRuf.Enabled = False
            Me.rdBtnRundRuf.Checked = False
            Me.rdBtNEinzelabruf.Checked = True
        End If

        ' Builds a descending year list from the current year down to 2009. If Now.Year were 2012,
        ' the array would have 4 slots holding 2012, 2011, 2010 and 2009.
        Dim list As Integer() = New Integer((Now.Year - 2008) - 1) {}
        Dim listidx As Integer = Now.Year

        For i As Integer = 0 To (Now.Year - 2008) - 1
            list(i) = listidx
            listidx = listidx - 1
        Next i

        cbxJahr.DataSource = list
        cbxJahr.Text = Now.Year.ToString
        ' Later code takes SelectedIndex + 1 as the month number, so index 0 of this list must be
        ' month 1.
        Me.cbxMonat.DataSource = ixnoviaUniversal.DateTime.MonthList()
        Me.cbxMonat.Text = ixnoviaUniversal.DateTime.GetMonthName(Now.Month)

        ' A saved period replaces the current month only when both its year and month are
        ' non-zero.
        If MyConverter.GeneralProperties.LastImportedYear <> 0 And MyConverter.GeneralProperties.LastImportedMonth <> 0 Then
            Me.cbxJahr.Text = MyConverter.GeneralProperties.LastImportedYear.ToString
            Me.cbxMonat.Text = ixnoviaUniversal.DateTime.GetMonthName(MyConverter.GeneralProperties.LastImportedMonth)
        End If

        If MyConverter.GeneralProperties.LastImportedStoreData = True And Me.rdBtnStoreData.Enabled Then
            Me.rdBtnStoreData.Checked = True
        End If

        If MyConverter.GeneralProperties.LastImportedZalbeVia = True And Me.rdBtnZalbeViaData.Enabled Then
            Me.rdBtnZalbeViaData.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' When data comes by stick, a hint is shown once the dialog is visible.
    ''' </summary>
    Private Sub dlgImport_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If MyConverter.GeneralProperties.DataSupportTypeID = NorroDex.DataSupportTypeIDs.Stick Then
            MyConverter.Messenger.Message(NorroDex.InfoTexts.Hint_FFW_mode_with_Mobile_impoct).Show()
        End If
    End Sub


    ''' <summary>
    ''' AutoCheck is off for both data-type buttons, so the click checks the button itself (set, not
    ''' toggled: Mono's RadioButton toggles itself on a click even so) and then sets the other one
    ''' to the opposite state. This keeps at most one checked while both are enabled, and a
    ''' disabled partner is left untouched.
    ''' </summary>
    Private Sub rdBtnZalbeViaData_Click(sender As Object, e As System.EventArgs) Handles rdBtnZalbeViaData.Click
        If Me.rdBtnZalbeViaData.Enabled = True Then
            Me.rdBtnZalbeViaData.Checked = True
        End If
        If Me.rdBtnStoreData.Enabled = True Then
            Me.rdBtnStoreData.Checked = Not Me.rdBtnZalbeViaData.Checked
        End If
    End Sub

    Private Sub rdBtnStoreData_Click(sender As System.Object, e As System.EventArgs) Handles rdBtnStoreData.Click
        If Me.rdBtnStoreData.Enabled = True Then
            Me.rdBtnStoreData.Checked = True
        End If

        If Me.rdBtnZalbeViaData.Enabled = True Then
            Me.rdBtnZalbeViaData.Checked = Not Me.rdBtnStoreData.Checked
        End If
    End Sub

    ''' <summary>
    ''' Opens the import protocol modally. ImportGlobalCall also calls it directly with Nothing
    ''' arguments, which works because sender and e are unused.
    ''' </summary>
    Private Sub ToolStripButtonImportProtocol_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonImportProtocol.Click
        Dim frmImportProtocol As frmImportProtoCol
        frmImportProtocol = New frmImportProtoCol(MyConverter)
        frmImportProtocol.ShowDialog()
        frmImportProtocol.Close()
        frmImportProtocol.Dispose()
    End Sub

    ''' <summary>
    ''' During a global call this only raises the cancel flag. Setting DialogResult to None keeps
    ''' the form open so the loop can finish its current store and then report the cancel.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As System.EventArgs) Handles Button_Cancel.Click
        If fGlobalCallInProgress Then
            fCancelGlobalCallInProgress = True
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button_OK_Click(sender As System.Object, e As System.EventArgs) Handles Button_OK.Click

        Dim ok As Boolean = True

        ' A data type must be chosen. Without one, nothing is saved and no import starts.
        If Me.rdBtnStoreData.Checked = False And Me.rdBtnZalbeViaData.Checked = False Then
            ok = False
            MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Data_selct_for_import_sourceData).Show()
        End If

        If ok Then
            ' The settings are committed before any import runs, so they are kept even if the user
            ' later declines a prompt or the import fails.
            With MyConverter.GeneralProperties
                ' Stores the import mode chosen in the dialog, so the next opening preselects it.
                .LastImportMode = If(Me.rdBtnRundRuf.Checked, GarriZa.Converter.ImportModes.GlobalCall, GarriZa.Converter.ImportModes.SingleCall)
                .LastImportedYear = Me.cbxJahr.Text
                ' Month is stored as index + 1, for example index 2 is saved as 3.
                .LastImportedMonth = Me.cbxMonat.SelectedIndex + 1

                If Me.rdBtnZalbeViaData.Checked = False Then
                    .LastImportedZalbeVia = False
                Else
                    .LastImportedZalbeVia = True
                End If


                If Me.rdBtnStoreData.Checked = False Then
                    .LastImportedStoreData = False
                Else
                    .LastImportedStoreData = True
                End If


                .AcceptChanges()
            End With

            ' Only one of the two mode buttons runs an import.
            If Me.rdBtNEinzelabruf.Checked Then
                Call ImportSingleCall()
            End If

            If Me.rdBtnRundRuf.Checked Then
                ' Both global-call flags are reset here, so a cancel left over from an earlier run
                ' cannot stop the new one.
                fGlobalCallInProgress = False
                fCancelGlobalCallInProgress = False
                Call ImportGlobalCall()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Undoes the MyStore.DoEvents = False set by a global call and leaves the provider's events,
    ''' whichever way the dialog is closed.
    ''' </summary>
    Private Sub dlgImport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MyStore.DoEvents = True
        MyToshibaTecDataProvider = Nothing
    End Sub

    ''' <summary>
    ''' Decides whether the chosen period differs from the previous one and needs confirmation. On
    ''' confirmation it clears the store and writes the new period, checks the licence, then runs
    ''' the import for each checked data type.
    ''' </summary>
    Private Sub ImportSingleCall()

        Dim ImportOK As Boolean = True
        Dim PeriodChanged As Boolean = False
        Dim ClearData As Boolean = False

        If MyChangedFFWINVersions Is Nothing Then
            MyChangedFFWINVersions = New List(Of String)
        End If
        MyChangedFFWINVersions.Clear()

        MyModesOfEmploymentChanged = False

        ' A non-zero previous period that differs from the selection asks the user. OK clears the
        ' data; any other answer stops the import.
        If OldYear <> Nothing Then

            If OldYear <> CType(Me.cbxJahr.SelectedItem, Integer) Or OldMonth <> Me.cbxMonat.SelectedIndex + 1 Then
                Dim Answer As MsgBoxResult = MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Period_Changed).Show(MyStore.CurrentPeriodText)
                PeriodChanged = True
                If Answer <> MsgBoxResult.Ok Then
                    ImportOK = False
                Else
                    ClearData = True
                End If

            End If
        Else
            ClearData = True
        End If

        ' The new period is written before the licence check below, so IsLicenceValid compares
        ' against the period just chosen.
        If ImportOK And ClearData Then
            MyStore.ClearData(True)
            With MyStore.Properties
                .PeriodYear = CType(Me.cbxJahr.SelectedItem, Integer)
                .PeriodMonth = Me.cbxMonat.SelectedIndex + 1
            End With
            MyStore.Properties.AcceptChanges()
        End If

        If ImportOK = True Then
            If IsLicenceValid() = False Then
                ImportOK = False
            End If
        End If

        ' Nur Import bei aktueller Lizenz
        ' Gültige durchgehende Eingabe des Zeitraums im laufenden Job, = Termination-Datum in der Lizenzdatei
        ' Liegt der Zeitraum der eingegeben in der Vergangenheit kein Import mehr, weil viel Müll in den
        ' Transferdateien vorhanden ( Dateien, die in ferner Zeit erstellt wurden, sind immer noch vorhanden.

        If ImportOK = True Then
            MyConverter.ImportMode = GarriZa.Converter.ImportModes.SingleCall
            MyConverter.LastImportMode = GarriZa.Converter.ImportModes.SingleCall
            ' Not PeriodChanged skips the second prompt when the user has already confirmed the
            ' period change.
            If Me.rdBtnStoreData.Checked = True Then ImportSingleStoreData(Not PeriodChanged)
            If Me.rdBtnZalbeViaData.Checked = True Then ImportSingleZalbeViaData(Not PeriodChanged)
        End If

    End Sub

    ''' <summary>
    ''' Hides the dialog, optionally asks, then reads the store file for the store's current period.
    ''' A complete transfer closes with OK, anything else with Cancel; the parent's cursor is
    ''' restored afterwards.
    ''' </summary>
    Private Sub ImportSingleStoreData(ByVal AskBeforeImport As Boolean)

        Dim Flag_AlteFFWIN As Boolean = True
        Dim ImportOK As Boolean = True
        Me.Visible = False

        If AskBeforeImport Then
            If MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Import_sourceData_now).Show(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText) <> MsgBoxResult.Ok Then
                ImportOK = False
            End If
        End If

        If ImportOK Then

            Dim SavedCursor As Cursor
            ' The wait cursor is put on the parent form because this dialog is already hidden.
            SavedCursor = MyConverter.Parentform.Cursor
            MyConverter.Parentform.Cursor = Cursors.WaitCursor

            Select Case MyStore.ToshibaTec.DataProvider.ReadStoreFile(MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth).TransferComplete

                Case True
                    ' An empty version list means no version-change event fired during the read,
                    ' so the plain success message is shown.
                    If MyChangedFFWINVersions.Count = 0 Then
                        MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Import_SingleStore_successful).Show(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText)
                    Else
                        For Each FFWinVersion As String In MyChangedFFWINVersions
                            ' Only the "2.8.1" entries produce the extra message, once per
                            ' matching entry.
                            If FFWinVersion = "2.8.1" Then
                                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Import_SingleStoreData_successful_Delim_required).Show(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText)
                            End If
                        Next

                        If MyModesOfEmploymentChanged Then
                            MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Abruf_successful_Beschäftigungsart_added).Show(MyStore.StoreNo.ToString)
                        End If

                    End If
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                Case Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select

            MyConverter.Parentform.Cursor = SavedCursor

        End If
    End Sub

    ''' <summary>
    ''' Same flow as ImportSingleStoreData, but it imports ZalbeVia invoices and shows a success
    ''' message only when ImportInvoices returns True.
    ''' </summary>
    Private Sub ImportSingleZalbeViaData(ByVal AskBeforeImport As Boolean)

        Dim ImportOK As Boolean = True
        Me.Visible = False

        If AskBeforeImport Then

            If MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_ZalbeVia_Import_start).Show(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText) <> MsgBoxResult.Ok Then
                ImportOK = False
            End If
        End If

        If ImportOK Then
            Dim SavedCursor As Cursor
            SavedCursor = MyConverter.Parentform.Cursor
            MyConverter.Parentform.Cursor = Cursors.WaitCursor

            If MyStore.ZalbeVia.ImportInvoices(MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth) Then
                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_ImportStoreData_Successful).Show(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If

            MyConverter.Parentform.Cursor = SavedCursor
        End If
    End Sub


    ''' <summary>
    ''' Runs the checks, prompts and licence test, then loops over the allowed stores in StoreNo
    ''' order. Each store is selected, its period is reset and its data cleared when needed, and the
    ''' chosen data is imported. The outcome is tallied into error counters that decide the final
    ''' message.
    ''' </summary>
    Private Sub ImportGlobalCall()

        Dim StoreImportedCount As Integer = 0
        Dim ImportFatalError As Boolean = False
        Dim ReadeErrOccured As Boolean = False

        Dim PeriodYear As Integer
        Dim PeriodMonth As Integer

        Dim ImportOK As Boolean = True

        If MyChangedFFWINVersions Is Nothing Then
            MyChangedFFWINVersions = New List(Of String)
        End If
        MyChangedFFWINVersions.Clear()

        MyModesOfEmploymentChanged = False

        ' ImportMode is switched to GlobalCall only once all checks below have passed.
        MyConverter.ImportMode = GarriZa.Converter.ImportModes.SingleCall

        Dim MyGlobalCallStoresTable As DataView
        MyGlobalCallStoresTable = New DataView(MyConverter.StoresProperties, "GlobalCallAllowed=True", "StoreNo", DataViewRowState.CurrentRows)
        If MyGlobalCallStoresTable.Count = 0 Then
            MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_GlobalCall_notPossible_only_1_FFW_store).Show()
            ImportOK = False
        End If

        If ImportOK = True Then
            If Me.rdBtnStoreData.Checked = False And Me.rdBtnZalbeViaData.Checked = False Then
                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_GlobalCall_Data_select_for_import_sourceData).Show()
                ImportOK = False
            End If
        End If

        ' Nur Import bei aktueller Lizenz
        ' Gültige durchgehende Eingabe des Zeitraums im laufenden Job, = Termination-Datum in der Lizenzdatei
        ' Liegt der Zeitraum der eingegeben in der Vergangenheit kein Import mehr, weil viel Müll in den
        ' Transferdateien vorhanden ( Dateien, die in ferner Zeit erstellt wurden, sind immer noch vorhanden.

        If ImportOK = True Then
            If IsLicenceValid() = False Then
                ImportOK = False
            End If
        End If


        If ImportOK = True Then
            ' This prompt needs Yes, not Ok as the single-call prompts do.
            If MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Start_Import_All_Stores).Show <> MsgBoxResult.Yes Then
                ImportOK = False
            End If
        End If

        ' An empty import path blocks the run whatever the earlier checks decided.
        If MyStore.ToshibaTec.GetImportPath(True) = "" Then
            ImportOK = False
        End If

        If ImportOK Then

            fGlobalCallInProgress = True
            fCancelGlobalCallInProgress = False
            ' Store-level event processing is switched off for the run; dlgImport_FormClosing
            ' switches it back on.
            MyStore.DoEvents = False

            MyConverter.ImportMode = GarriZa.Converter.ImportModes.GlobalCall
            MyConverter.LastImportMode = GarriZa.Converter.ImportModes.GlobalCall

            ' The store selected before the run, restored in the Finally block after every store
            ' so the dialog's own store stays current.
            Dim AfterCallStoreNo As Integer = MyStore.StoreNo

            ' The global-call log is emptied and committed so it holds only this run's entries.
            MyConverter.StoresGlobalCallLog.Clear()
            MyConverter.StoresGlobalCallLog.AcceptChanges()

            Me.ToolStripSeparator1.Visible = True
            Me.ToolStripLabelDummy.Text = "     "
            Me.ToolStripLabelDummy.Visible = True

            Me.ToolStripLabelSammelabruf.Text = ""
            Me.ToolStripLabelSammelabruf.Visible = True

            ' The maximum equals the number of allowed stores; Value rises by one for each data
            ' type imported at a store.
            With Me.ToolStripProgressBarSammelabruf
                .Minimum = 0
                .Maximum = MyGlobalCallStoresTable.Count
                .Value = 0
                .Style = ProgressBarStyle.Continuous
                .Visible = True
            End With

            Dim Store As NorroDex.tabStorePropertiesRow
            Dim myP As DataRowView

            For Each myP In MyGlobalCallStoresTable

                Dim PeriodeChanged As Boolean = False
                Dim ImportError As Boolean = False
                ' Processes pending UI messages so the Cancel click can set
                ' fCancelGlobalCallInProgress before the next store starts.
                Application.DoEvents()

                If fCancelGlobalCallInProgress = True Then
                    Exit For
                End If

                Try

                    Store = CType(myP.Row, NorroDex.tabStorePropertiesRow)

                    MyStore.SelectStore(Store.StoreNo)
                    PeriodeChanged = False

                    If rdBtnStoreData.Checked Then

                        ' Store data is re-read only when the import log's period differs from the
                        ' chosen one. A store already at, say, month 3 of the chosen year is
                        ' skipped when month 3 is chosen.
                        If MyStore.ToshibaTec.DataProvider.ImportLog.PeriodMonth <> Me.cbxMonat.SelectedIndex + 1 Or MyStore.ToshibaTec.DataProvider.ImportLog.PeriodYear <> CType(Me.cbxJahr.SelectedItem, Integer) Then
                            PeriodeChanged = True
                        End If

                    End If

                    ' ZalbeVia invoices are always fetched again, whatever period the store had.
                    If rdBtnZalbeViaData.Checked Then
                        PeriodeChanged = True
                    End If

                    If PeriodeChanged Then
                        PeriodYear = CType(Me.cbxJahr.SelectedItem, Integer)
                        PeriodMonth = Me.cbxMonat.SelectedIndex + 1

                        With MyStore.Properties
                            .PeriodYear = PeriodYear
                            .PeriodMonth = PeriodMonth
                        End With

                        ' Clearing happens after the new period is written, so the reads below use
                        ' MyStore.CurrentPeriodYear and CurrentPeriodMonth for the chosen period.
                        MyStore.ClearData(True)

                        If Me.rdBtnStoreData.Checked = True Then
                            Me.ToolStripLabelSammelabruf.Text = "Abruf Storedaten (Kasse / Lohn) Store-Nr: " & MyStore.StoreNo.ToString & "  "
                            Me.ToolStripProgressBarSammelabruf.Value += 1

                            Me.ToolStrip2.Refresh()
                            Me.ToolStripProgressBarSammelabruf.ProgressBar.Refresh()

                            Dim SpecialResult As ToshibaTecDataProvider.ReadStoreFileResult
                            SpecialResult = MyStore.ToshibaTec.DataProvider.ReadStoreFile(MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth)

                            Select Case SpecialResult.TransferComplete
                                Case True

                                Case Else
                                    ImportError = True
                                    ' A transfer error is recorded separately because it ends the
                                    ' whole run below, not just this store.
                                    If SpecialResult.FTPErrOccured Then
                                       ReadeErrOccured = True
                                    End If
                            End Select

                        End If

                        If Me.rdBtnZalbeViaData.Checked = True Then
                            Me.ToolStripLabelSammelabruf.Text = "Abruf ZalbeVia Eingangsrech. Store-Nr: " & MyStore.StoreNo.ToString & "  "
                            Me.ToolStripProgressBarSammelabruf.Value += 1
                            Me.ToolStrip2.Refresh()
                            If Not MyStore.ZalbeVia.ImportInvoices(MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth) Then
                                ImportError = True
                            End If
                        End If

                    End If

                    ' StoreImportedCount counts stores with errors, not successful stores; any
                    ' non-zero value leads to the error branch after the loop.
                    If ImportError Then
                        StoreImportedCount += 1
                    End If

                    ' Once a transfer error has occurred, no further stores are tried.
                    If ReadeErrOccured Then
                        StoreImportedCount += 1
                        Exit For
                    End If

                Catch ex As Exception
                    ImportFatalError = True
                    MyConverter.Messenger.Message(NorroDex.InfoTexts.Error_Gloabel_Call_Error).Show(ex.Message & vbCrLf & ex.StackTrace)
                    Exit For
                Finally
                    MyStore.SelectStore(AfterCallStoreNo)
                End Try

            Next

            ' Cleared before the summary, so Cancel closes the dialog normally again from here on.
            fGlobalCallInProgress = False

            ToolStripLabelSammelabruf.Visible = False
            ToolStripProgressBarSammelabruf.Visible = False
            ToolStripSeparator1.Visible = False

            If Not ImportFatalError Then

                If Not fCancelGlobalCallInProgress Then

                    ' A count of 0 shows success (with the number of version changes, if any) and
                    ' closes the form. A positive count shows either the error count or the
                    ' transfer-failure message and opens the protocol, leaving the dialog open.
                    Select Case StoreImportedCount
                        Case 0
                            If MyChangedFFWINVersions.Count = 0 Then
                                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_GlobalCall_successful).Show
                            Else
                                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_GlobalCall_successful_Versions_changed).Show(MyChangedFFWINVersions.Count.ToString)
                            End If

                            If MyModesOfEmploymentChanged Then
                                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Abruf_successful_Beschäftigungsart_added_Datev).Show(MyChangedFFWINVersions.Count.ToString)
                            End If

                            Me.Close()

                        Case Is > 0

                            If ReadeErrOccured = False Then
                                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Global_Call_Errors).Show(StoreImportedCount.ToString)
                            Else
                                MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Global_Call_Transfer_failed).Show()
                            End If

                            Call Me.ToolStripButtonImportProtocol_Click(Nothing, Nothing)

                    End Select
                Else
                    ' A cancelled run still shows the protocol, so the stores handled before the
                    ' stop can be checked.
                    MyConverter.Messenger.Message(NorroDex.InfoTexts.Info_Global_Call_canceld).Show()
                    Call Me.ToolStripButtonImportProtocol_Click(Nothing, Nothing)
                End If

            End If

        End If


    End Sub

#Region "Licence Check"

    ''' <summary>
    ''' Returns False, after showing the termination date, when the store's period lies after the
    ''' licence's termination month. No termination date means always valid.
    ''' </summary>
    Private Function IsLicenceValid() As Boolean

        Dim LicenceIsValid As Boolean = True


        If MyConverter.Licence.Termination <> Nothing Then

            Dim TerminationYear As Integer = MyConverter.Licence.Termination.Year
            Dim TerminationMonth As Integer = MyConverter.Licence.Termination.Month


            ' For example, with termination in March of year Y, the period Y/4 and any month of
            ' Y+1 fail, while Y/3 passes.
            If MyStore.Properties.PeriodYear > TerminationYear Then
                LicenceIsValid = False
            End If
            If MyStore.Properties.PeriodYear = TerminationYear Then
                If MyStore.Properties.PeriodMonth > TerminationMonth Then
                    LicenceIsValid = False
                End If
            End If

            If LicenceIsValid = False Then
                MyConverter.Messenger.Message(NorroDex.InfoTexts.Error_Licence_Expired).Show(Format(MyConverter.Licence.Termination, "dd.MM.yyyy"))
            End If

        End If


        Return LicenceIsValid

    End Function

#End Region


#Region "Events from DataProvider"

    ''' <summary>
    ''' Raised by the provider while it reads a store file; it records each new version and latches
    ''' the modes-of-employment flag for the import in progress.
    ''' </summary>
    Private Sub MyToshibaTecDataProvider_FileStructureChanged(ByVal OldVersion As String, ByVal NewVersion As String, ByVal ModesOfEmploymentChanged As Boolean) Handles MyToshibaTecDataProvider.FFWINVersionChanged


        MyChangedFFWINVersions.Add(NewVersion)

        If ModesOfEmploymentChanged Then MyModesOfEmploymentChanged = True

    End Sub

#End Region

End Class
