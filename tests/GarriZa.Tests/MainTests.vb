Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports ixnoviaUniversal

' The main window's jobs, begun behind the licence: Main's constructor reads the licence first, so the test builds the
' Main object without it and runs the constructor's other steps itself (InitializeComponent, the handlers of the form's
' own events, Converter.Init, Init). Modal dialogs are driven from a timer (DialogSteps).
Public Class MainTests
  Implements IDisposable

  Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
  Private ReadOnly Opened As New List(Of Main)
  Private ReadOnly Steps As New DialogSteps

  Public Sub Dispose() Implements IDisposable.Dispose
    Steps.Dispose()
    For Each Frm As Main In Opened
      If Not Frm.IsDisposed Then Frm.Close()
    Next
    Messenger.Answer = Nothing
  End Sub

  ''' <summary>Main as its constructor leaves it after a valid licence, shown.</summary>
  Private Function OpenMain(ByVal Lic As Licence) As Main
    Dim Frm As Main = CType(FormatterServices.GetUninitializedObject(GetType(Main)), Main)
    GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(Frm, Nothing)
    For Each Field In New Dictionary(Of String, Object) From {{"MyLicence", Lic}, {"MyMessenger", Lic.Messenger}, {"DoCbxFunctionsInnerEvents", True}, {"cbxFunctionsLastCommittedIndex", -1}}
      GetType(Main).GetField(Field.Key, Hidden).SetValue(Frm, Field.Value)
    Next
    ' Handles MyBase.X; FormClosed (Application.Exit) is left out, it would end the message loops of the test run.
    For Each EventName As String In {"Shown", "FormClosing", "Deactivate", "SizeChanged"}
      Dim Ev As EventInfo = GetType(Form).GetEvent(EventName)
      Ev.AddEventHandler(Frm, [Delegate].CreateDelegate(Ev.EventHandlerType, Frm, GetType(Main).GetMethod("Main_" & EventName, Hidden)))
    Next
    Frm.MyConverter = New Converter
    GetType(Main).GetMethod("InitializeComponent", Hidden).Invoke(Frm, Nothing)
    Frm.WindowState = FormWindowState.Maximized
    Frm.MyConverter.Parentform = Frm
    Frm.MyConverter.Messenger = Lic.Messenger
    Assert.True(Frm.MyConverter.Init(Lic))
    GetType(Main).GetMethod("Init", Hidden).Invoke(Frm, Nothing)
    Opened.Add(Frm)
    Frm.Show()
    Application.DoEvents()
    Return Frm
  End Function

  ''' <summary>What the user does: picks the function in the function box (SelectionChangeCommitted).</summary>
  Private Sub PickFunction(ByVal Frm As Main, ByVal Name As String)
    Frm.cbxFunctions.SelectedIndex = Frm.cbxFunctions.Items.IndexOf(Name)
    GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Hidden).Invoke(Frm.cbxFunctions.ComboBox, {EventArgs.Empty})
    Application.DoEvents()
  End Sub

  Private Function TypeKey(ByVal Frm As Main, ByVal Key As Char) As KeyPressEventArgs
    Dim e As New KeyPressEventArgs(Key)
    GetType(Control).GetMethod("OnKeyPress", Hidden).Invoke(Frm.cbxFunctions.ComboBox, {e})
    Return e
  End Function

  Private Function PanelForms(ByVal Frm As Main) As Control()
    Return Frm.Panel1.Controls.Cast(Of Control)().ToArray()
  End Function

  <Fact>
  Public Sub Start_NewDataBase_ShowsMessage29AndOpensTheLastFunction_LaterStartOpensNone()
    TestEnv.AnswerAll()
    TestEnv.NewDataFolder()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42))
    Assert.Contains(29, TestEnv.ShownNumbers())
    Assert.Equal(Frm.cbxFunctions.Items.Count - 1, Frm.cbxFunctions.SelectedIndex)
    Assert.IsType(Of frmMainProperties)(Assert.Single(PanelForms(Frm)))
    Frm.Close()

    TestEnv.AnswerAll()
    Frm = OpenMain(TestEnv.MakeLicence(42))
    Assert.DoesNotContain(29, TestEnv.ShownNumbers())
    Assert.Empty(PanelForms(Frm))
    Assert.StartsWith("42", Frm.cbxStores.Text)
  End Sub

  <Fact>
  Public Sub SelectStore_SwitchesTheStore_ReopensTheFunctionForIt_AndShowsItsPeriod()
    TestEnv.AnswerAll()
    TestEnv.NewDataFolder()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42, 7))
    Assert.Equal(7, Frm.MyConverter.Store.StoreNo)
    Dim Row As DataRow = Frm.MyConverter.StoresProperties.Select("StoreNo = 42")(0)
    Row("PeriodYear") = 2024 : Row("PeriodMonth") = 3
    PickFunction(Frm, Frm.MyConverter.Licence.FuncStoreProperties)
    Dim Before As Control = Assert.IsType(Of frmStoreProperties)(Assert.Single(PanelForms(Frm)))

    Frm.cbxStores.SelectedIndex = 1
    Assert.Equal(42, Frm.MyConverter.Store.StoreNo)
    Assert.True(Before.IsDisposed)
    Assert.IsType(Of frmStoreProperties)(Assert.Single(PanelForms(Frm)))
    Assert.Equal("Abrechnungszeitraum 3/2024", Frm.lblCurrentPeriod.Text.Trim)
  End Sub

  ''' <summary>Store settings entered for two stores, each picked in the store box and each field left: every store keeps its own entries.</summary>
  <Fact>
  Public Sub StoreSettings_SwitchingTheStore_EachStoreKeepsItsEntries()
    TestEnv.AnswerAll()
    TestEnv.NewDataFolder()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131, 132))
    PickFunction(Frm, Frm.MyConverter.Licence.FuncStoreProperties)
    Dim Entries As New Dictionary(Of Integer, String()) From {{131, {"Burger Köln", "0221 131", "K131"}}, {132, {"Burger Bonn Markt", "0228 132", "K132"}}}
    For Each StoreNo As Integer In {131, 132, 131}
      Frm.cbxStores.SelectedIndex = Frm.cbxStores.FindString(StoreNo.ToString)
      Dim Page As frmStoreProperties = Assert.IsType(Of frmStoreProperties)(Assert.Single(PanelForms(Frm)))
      For i As Integer = 0 To 2
        Dim Box As Control = {Page.txtStoreName, Page.txtStoreTelephone, Page.txtStoreCostUnit}(i)
        Box.Text = Entries(StoreNo)(i)
        Dim e As New System.ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", Hidden).Invoke(Box, {e})
        GetType(Control).GetMethod("OnValidated", Hidden).Invoke(Box, {EventArgs.Empty})
      Next
    Next
    For Each StoreNo As Integer In Entries.Keys
      Dim Row As DataRow = Frm.MyConverter.StoresProperties.Select("StoreNo = " & StoreNo)(0)
      Assert.Equal(Entries(StoreNo), {Row("StoreName"), Row("StoreTelephone"), Row("StoreCostUnit")})
    Next
  End Sub

  ''' <summary>
  ''' The same in the ZalbeVia, wage, Fibu and cash settings: a number typed for each of two stores, picked in the store box in
  ''' turn, stays with its store; the store switch, another function and Beenden show no message of the fields left untouched; a transcode
  ''' begun in the new row and cancelled with Esc leaves no row (the store's earlier forms stayed bound to its list).
  ''' </summary>
  <Fact>
  Public Sub StoreFunctionSettings_SwitchingTheStore_EachStoreKeepsItsEntry()
    TestEnv.Start(131, 132).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131, 132))
    Frm.MyConverter.GeneralProperties.WageSystemID = 2         ' Datev Lodas
    Frm.MyConverter.GeneralProperties.AccountingSystemID = 2   ' Datev Kanzlei-Rewe
    Dim Lic As Licence = Frm.MyConverter.Licence
    Dim Pages As New Dictionary(Of String, String()) From {
      {Lic.FuncWageProperties, {"txtMandantenNr", "tabStoreWageProperties", "MandateNo"}},
      {Lic.FuncAccountingProperties, {"txtMandantenNr", "tabStoreAccountingProperties", "MandateNo"}},
      {Lic.FuncCashProperties, {"txtCashAccount", "tabStoreCashAccountingProperties", "CashAccountNo"}},
      {Lic.FuncQSProperties, {"txtCreditorNo", "tabStoreZalbeViaAccountingProperties", "CreditorNo"}}}
    Dim Faults As New List(Of String)
    For Each Page In Pages
      Frm.cbxStores.SelectedIndex = Frm.cbxStores.FindString("131")
      PickFunction(Frm, Page.Key)
      For Each StoreNo As Integer In {131, 132, 131}
        Frm.cbxStores.SelectedIndex = Frm.cbxStores.FindString(StoreNo.ToString)
        Dim Box As Control = Assert.Single(PanelForms(Frm)).Controls.Find(Page.Value(0), True)(0)
        Box.Text = (1000 + StoreNo).ToString
        GetType(Control).GetMethod("OnValidating", Hidden).Invoke(Box, {New System.ComponentModel.CancelEventArgs})
        GetType(Control).GetMethod("OnValidated", Hidden).Invoke(Box, {EventArgs.Empty})
        Frm.cbxStores.Focus()
      Next
      For Each StoreNo As Integer In {131, 132}
        Dim StoreID As Object = Frm.MyConverter.StoresProperties.Select("StoreNo = " & StoreNo)(0)("StoreID")
        Dim Got As Object = Frm.MyConverter.Dataset.Tables(Page.Value(1)).Select("StoreID = " & StoreID.ToString)(0)(Page.Value(2))
        If Got.ToString <> (1000 + StoreNo).ToString Then Faults.Add(Page.Key & " " & StoreNo & ": " & Got.ToString)
      Next
    Next
    Assert.True(Faults.Count = 0, String.Join(vbLf, Faults))
    Dim Grid = CType(Assert.Single(PanelForms(Frm)), frmStoreZalbeViaAccountingProperties).DataGridview1
    GridUser.Enter(Grid, Grid.NewRowIndex, "AccountOrigin", "1591")
    GridUser.Press(Grid, Keys.Escape)
    Assert.Equal(1, Grid.Rows.Count)
    Frm.btnQuit.PerformClick()
    Assert.True(Frm.IsDisposed)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Main on store 131 with the function open, Weber's mapping 2001 → 201 there; its grid focused as the user's click does.</summary>
  Private Function OpenOnGrid(ByVal FunctionName As Func(Of Licence, String)) As Main
    TestEnv.Start(131).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131))
    Frm.MyConverter.GeneralProperties.WageSystemID = 2 : Frm.MyConverter.GeneralProperties.AccountingSystemID = 2
    Dim Row As NorroDex.tabStorePersNoMappingRow = Frm.MyConverter.StoresPersonalMappings.NewtabStorePersNoMappingRow()
    Row.StoreID = Frm.MyConverter.Store.StoreID : Row.PersNoImport = 2001 : Row.PersNoExport = 201 : Row.AlternateMandateNo = 0
    Row.Name = "Weber" : Row.FirstName = "Anna" : Row.Ignore = False
    Frm.MyConverter.StoresPersonalMappings.Rows.Add(Row)
    Row.AcceptChanges()
    PickFunction(Frm, FunctionName(Frm.MyConverter.Licence))
    Assert.Single(PanelForms(Frm)).Controls.Find("DataGridView1", True)(0).Focus()
    Return Frm
  End Function

  ''' <summary>
  ''' Letters in Weber's Lohn-Pers.-Nr., left for the function box, are refused once (128); the cell keeps the focus, as its
  ''' form's active control: corrected there, Tab moves on and the number lands.
  ''' </summary>
  <Fact>
  Public Sub PersMapping_CellRefusedAsTheGridIsLeft_IsCheckedOnce_TheCorrectionMovesOnWithTab()
    Dim Frm As Main = OpenOnGrid(Function(Lic) Lic.FuncWagePersKon)
    Dim Grid As System.Windows.Forms.DataGridView = CType(Assert.Single(PanelForms(Frm)), frmStorePersMapping).DataGridView1
    GridUser.Click(Grid, 0, "PersNoExport")
    GridUser.Type(Grid, "x9")
    Frm.cbxFunctions.Focus()
    Application.DoEvents()
    Assert.Equal({128}, TestEnv.ShownNumbers())
    GridUser.Type(Grid, "204")
    GridUser.Press(Grid, Keys.Tab)
    Assert.Equal(204, Frm.MyConverter.StoresPersonalMappings(0).PersNoExport)
  End Sub

  ''' <summary>Save and Beenden clicked while a cell is edited: the first click commits the edit and saves, or ends the program.</summary>
  <Fact>
  Public Sub SaveAndQuit_ClickedDuringACellEdit_CommitAndAct()
    Dim Frm As Main = OpenOnGrid(Function(Lic) Lic.FuncWagePersKon)
    Dim Grid As System.Windows.Forms.DataGridView = CType(Assert.Single(PanelForms(Frm)), frmStorePersMapping).DataGridView1
    Dim Saved As Integer = 0
    AddHandler Frm.MyConverter.ConverterSaved, Sub() Saved += 1
    GridUser.Click(Grid, 0, "Name")
    GridUser.Type(Grid, "Huber")
    Grid.EditingControl.Focus()
    Frm.ToolStripButtonSave.PerformClick()
    Assert.Equal({"Huber", "1"}, {Frm.MyConverter.StoresPersonalMappings(0).Name, Saved.ToString})
    GridUser.Click(Grid, 0, "Name")
    GridUser.Type(Grid, "Weber")
    Grid.EditingControl.Focus()
    Frm.btnQuit.PerformClick()
    Assert.True(Frm.IsDisposed)
  End Sub

  ''' <summary>
  ''' A click into the transcodes' new row while the Klärungskonto is refused (502665), its release taken by the message:
  ''' the grid sets no current cell and keeps no capture, and the window, activated again as the message closes, doesn't
  ''' give it the focus, so keys typed or a click aimed elsewhere then make no transcode.
  ''' </summary>
  <Fact>
  Public Sub ZalbeViaSettings_GridClickedWhileATextBoxIsRefused_TakesNoClickNorFocus()
    Dim Frm As Main = OpenOnGrid(Function(Lic) Lic.FuncQSProperties)
    Dim Page As frmStoreZalbeViaAccountingProperties = CType(Assert.Single(PanelForms(Frm)), frmStoreZalbeViaAccountingProperties)
    Page.txtCreditorNo.Text = "70002"
    Page.txtClearingAccount.Focus()
    Messenger.Answer = Function(No)
                         GridUser.Release()
                         GetType(Form).GetMethod("SelectActiveControl", Hidden).Invoke(Frm, Nothing)
                         Return MsgBoxResult.Ok
                       End Function
    GridUser.WindowClick(Page.DataGridview1, 0, "AccountOrigin")
    Assert.Equal({502665}, TestEnv.ShownNumbers())
    Assert.Equal(-1, Page.DataGridview1.CurrentCellAddress.Y)
    Assert.False(Page.DataGridview1.Capture)
    Assert.False(Page.DataGridview1.ContainsFocus)
  End Sub

  ''' <summary>
  ''' Fibu's Mandanten-Nr. 100000, Tab: refused once (362), the field keeps the focus as its form's active control, also
  ''' as the window is activated again after the message; 2711 then passes, Tab moves on and the row holds it.
  ''' </summary>
  <Fact>
  Public Sub AccountingSettings_RefusedMandateNo_KeepsTheFocus_TheCorrectionIsTaken()
    TestEnv.Start(131).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131))
    Frm.MyConverter.GeneralProperties.AccountingSystemID = Converter.AccountingSystemIDs.AccSystemDatev
    PickFunction(Frm, Frm.MyConverter.Licence.FuncAccountingProperties)
    Dim Page As frmStoreAccountingProperties = CType(Assert.Single(PanelForms(Frm)), frmStoreAccountingProperties)
    Page.txtMandantenNr.Focus()
    Page.txtMandantenNr.Text = "100000"
    PressTab(Frm, Page.txtMandantenNr)
    Assert.Equal({362}, TestEnv.ShownNumbers())
    Assert.True(Page.txtMandantenNr.Focused)
    Assert.Same(Page.txtMandantenNr, Page.ActiveControl)
    Page.txtMandantenNr.Text = "2711"
    PressTab(Frm, Page.txtMandantenNr)
    Assert.Equal(2711, Frm.MyConverter.Store.AccountingProperties.MandateNo)
  End Sub

  ''' <summary>
  ''' ZalbeVia's Kreditoren-Nr. emptied, Tab: refused (435) once, though the window selects its active control anew as it
  ''' is activated after the message; the field keeps the focus and 70001, then Tab, is written to the row.
  ''' </summary>
  <Fact>
  Public Sub ZalbeViaSettings_EmptiedCreditorNo_IsRefusedOnce_TheCorrectionIsTaken()
    Dim Frm As Main = OpenOnGrid(Function(Lic) Lic.FuncQSProperties)
    Dim Page As frmStoreZalbeViaAccountingProperties = CType(Assert.Single(PanelForms(Frm)), frmStoreZalbeViaAccountingProperties)
    Page.txtCreditorNo.Focus()
    Page.txtCreditorNo.Text = ""
    PressTab(Frm, Page.txtCreditorNo)
    Assert.Equal({435}, TestEnv.ShownNumbers())
    Assert.True(Page.txtCreditorNo.Focused)
    Page.txtCreditorNo.Text = "70001"
    PressTab(Frm, Page.txtCreditorNo)
    Assert.Equal(70001, Frm.MyConverter.Store.ZalbeVia.AccountingProperties.CreditorNo)
  End Sub

  ''' <summary>
  ''' Lohn's "Kassendifferenz über Petty-Cash buchen" ticked without its template, Tab past it (the last flag above the
  ''' templates): refused once (502590), the flag keeps the focus.
  ''' </summary>
  <Fact>
  Public Sub WageSettings_RefusedLastFlag_TabIsRefusedOnce()
    TestEnv.Start(131).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131))
    Frm.MyConverter.GeneralProperties.WageSystemID = 2 : Frm.MyConverter.Store.Properties.FFWINVersion = "2.8.1"
    PickFunction(Frm, Frm.MyConverter.Licence.FuncWageProperties)
    Dim Page As frmStoreWageProperties = CType(Assert.Single(PanelForms(Frm)), frmStoreWageProperties)
    Page.chkCashDifferenceViaPettyCash.Focus()
    Page.chkCashDifferenceViaPettyCash.Checked = True
    PressTab(Frm, Page.chkCashDifferenceViaPettyCash)
    Assert.Equal({502590}, TestEnv.ShownNumbers())
    Assert.True(Page.chkCashDifferenceViaPettyCash.Focused)
  End Sub

  ''' <summary>
  ''' Lohn's templates scrolled sideways by their scroll bar, then Save, which builds the grid's columns again: no error
  ''' box (the grid painted while it had fewer columns than it was scrolled by), and the grid holds and paints its columns.
  ''' </summary>
  <Fact>
  Public Sub WageSettings_GridScrolledSideways_SurvivesSave()
    TestEnv.Start(131).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131))
    Frm.MyConverter.GeneralProperties.WageSystemID = 2
    Dim Template As DataRowView = Frm.MyConverter.Store.ToshibaTec.Wage.WageTemplates.AddNew()
    Template("ShowAs") = "Stunden" : Template("LANo") = 100 : Template.EndEdit()
    PickFunction(Frm, Frm.MyConverter.Licence.FuncWageProperties)
    Dim Grid As System.Windows.Forms.DataGridView = CType(Assert.Single(PanelForms(Frm)), frmStoreWageProperties).DataGridview1
    Dim Columns As Integer = Grid.Columns.Count
    Dim Bar As ScrollBar = CType(GetType(System.Windows.Forms.DataGridView).GetProperty("HorizontalScrollBar", Hidden).GetValue(Grid), ScrollBar)
    Bar.Value = Bar.Maximum \ 2
    GetType(ScrollBar).GetMethod("OnScroll", Hidden).Invoke(Bar, {New ScrollEventArgs(ScrollEventType.LargeIncrement, Bar.Value)})
    Steps.Add(Of Form)(Sub(Box) Box.Close())
    Frm.ToolStripButtonSave.PerformClick()
    Application.DoEvents()
    Assert.Empty(Steps.Done)
    Assert.Equal(Columns, Grid.Columns.Count)
    Grid.DrawToBitmap(New Drawing.Bitmap(Grid.Width, Grid.Height), Grid.ClientRectangle)
  End Sub

  ''' <summary>
  ''' Tab in a text box, as the message loop hands it on to the dialog keys; after a message the window is activated
  ''' again, as the box closes.
  ''' </summary>
  Private Sub PressTab(ByVal Frm As Main, ByVal Field As Control)
    Dim Shown As Integer = Messenger.Shown.Count
    GetType(Control).GetMethod("ProcessDialogKey", Hidden).Invoke(Field, {Keys.Tab})
    If Messenger.Shown.Count > Shown Then GetType(Control).GetMethod("WndProc", Hidden).Invoke(Frm, {Message.Create(Frm.Handle, &H6, New IntPtr(1), IntPtr.Zero)})
    Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Two stores with an imported month, a cash template and an account length; store 131 shown; in the general settings
  ''' another accounting system confirmed (463): every store's cash data and account length are cleared, 131 stays shown.
  ''' </summary>
  <Fact>
  Public Sub AccountingSystemChange_ClearsEveryStore_AndTheShownStoreStaysSelected()
    TestEnv.Start(131, 132).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(131, 132))
    Dim Conv As Converter = Frm.MyConverter
    Dim Import As String = Path.Combine(Path.GetTempPath(), "GarriZaTest_" & Guid.NewGuid().ToString("N"))
    With Conv.GeneralProperties
      .AccountingSystemID = Converter.AccountingSystemIDs.AccSystemDatev
      .DataSupportTypeID = 1
      .GeneralStoreDataImportPath = Import
    End With
    Conv.ImportMode = Converter.ImportModes.SingleCall
    For Each StoreNo As Integer In {132, 131}
      Frm.cbxStores.SelectedIndex = Frm.cbxStores.FindString(StoreNo.ToString)
      Conv.Store.Properties.PeriodYear = 2024 : Conv.Store.Properties.PeriodMonth = 3
      Conv.Store.AccountingProperties.ImpersonalAccountsLength = 4
      StoreFiles.WriteZip(Import, StoreNo, 2024, 3)
      Assert.True(Conv.Store.ToshibaTec.DataProvider.ReadStoreFile(2024, 3).TransferComplete)
      Dim Template As NorroDex.tabStoreCashAccountingTemplatesRow = Conv.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()
      Template.StoreID = Conv.Store.StoreID
      Template.CashAccountingFieldID = CInt(Conv.StoresCashAccountingFields.Select("StoreID=" & Conv.Store.StoreID)(0)("CashAccountingFieldID"))
      Template.Account = 1000 : Template.ContraAccount = 8400 : Template.Text = "Umsatz"
      Conv.StoresCashAccountingTemplates.AddtabStoreCashAccountingTemplatesRow(Template)
    Next
    Conv.Dataset.AcceptChanges()
    Assert.Equal(2, Conv.Dataset.Tables("tabStore_D_T_File").Select().Select(Function(r) r("StoreID")).Distinct().Count())
    PickFunction(Frm, Conv.Licence.FuncGeneralProperties)
    Dim Page As frmMainProperties = Assert.IsType(Of frmMainProperties)(Assert.Single(PanelForms(Frm)))
    Messenger.Answer = Function(No) MsgBoxResult.Ok
    Page.cbxAccSystem.SelectedValue = CInt(Converter.AccountingSystemIDs.AccSystemSBS)
    GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Hidden).Invoke(Page.cbxAccSystem, {EventArgs.Empty})

    Assert.Contains(463, TestEnv.ShownNumbers())
    Assert.Empty(Conv.StoresCashAccountingTemplates)
    Assert.Empty(Conv.Dataset.Tables("tabStore_D_T_File").Select())
    Assert.Equal({0, 0}, Conv.StoresAccountingProperties.Select(Function(r) r.ImpersonalAccountsLength).ToArray())
    Assert.Equal(131, Conv.Store.StoreNo)
    Assert.StartsWith("131", Frm.cbxStores.Text)
  End Sub

  <Fact>
  Public Sub PickFunction_EveryLicensedFunctionOpensItsForm()
    TestEnv.Start(42).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42))
    Frm.MyConverter.GeneralProperties.WageSystemID = 2         ' Datev Lodas
    Frm.MyConverter.GeneralProperties.AccountingSystemID = 2   ' Datev Kanzlei-Rewe
    Dim Lic As Licence = Frm.MyConverter.Licence
    ' A form type opens in Panel1 (dlgImport as a dialog); a number: the booking needs imported data first.
    Dim Expected As New Dictionary(Of String, Object) From {
      {Lic.FuncStoreTransferToshTectFiles, GetType(dlgImport)}, {Lic.FuncStoreProperties, GetType(frmStoreProperties)},
      {Lic.FuncAccountingProperties, GetType(frmStoreAccountingProperties)},
      {Lic.FuncCashBooking, 302}, {Lic.FuncCashProperties, GetType(frmStoreCashAccountingProperties)},
      {Lic.FuncWageBooking, 243}, {Lic.FuncWagePersKon, GetType(frmStorePersMapping)},
      {Lic.FuncWagePersData, GetType(frmCoworkerList)}, {Lic.FuncWageProperties, GetType(frmStoreWageProperties)},
      {Lic.FuncQSBooking, 436}, {Lic.FuncQSProperties, GetType(frmStoreZalbeViaAccountingProperties)},
      {Lic.FuncGeneralProperties, GetType(frmMainProperties)}}
    Assert.Equal(Expected.Keys.OrderBy(Function(k) k), Frm.cbxFunctions.Items.Cast(Of String)().OrderBy(Function(k) k))

    Dim Faults As New List(Of String)
    For Each Item In Expected
      TestEnv.AnswerAll()
      If Item.Value Is GetType(dlgImport) Then Steps.Add(Of dlgImport)(Sub(d) d.Button_Cancel.PerformClick())
      Try
        PickFunction(Frm, Item.Key)
      Catch ex As Exception
        Faults.Add(Item.Key & ": " & ex.GetBaseException().ToString())
        Continue For
      End Try
      ' The form closed in Panel1 may show its own checks first; the refusal is the last message.
      Dim Got As String = String.Join(",", PanelForms(Frm).Select(Function(c) c.GetType.Name)) & " / "
      Dim Want As String
      If TypeOf Item.Value Is Integer Then
        Got &= TestEnv.ShownNumbers().LastOrDefault.ToString
        Want = " / " & Item.Value.ToString
      ElseIf Item.Value Is GetType(dlgImport) Then
        Want = " / "
        If Steps.Done.LastOrDefault <> "dlgImport" Then Faults.Add(Item.Key & ": no dlgImport")
      Else
        Want = CType(Item.Value, Type).Name & " / "
      End If
      If Got <> Want Then Faults.Add(Item.Key & ": " & Got & " instead of " & Want)
    Next
    Assert.True(Faults.Count = 0, String.Join(vbLf, Faults))
  End Sub

  <Fact>
  Public Sub PickFunction_WithoutWageOrAccountingSystem_IsRefused()
    TestEnv.Start(42).Close()
    TestEnv.AnswerAll()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42))
    Dim Lic As Licence = Frm.MyConverter.Licence
    For Each Item In New Dictionary(Of String, Integer) From {{Lic.FuncWageProperties, 144}, {Lic.FuncWagePersKon, 144}, {Lic.FuncWageBooking, 144},
                      {Lic.FuncAccountingProperties, 250}, {Lic.FuncCashProperties, 250}, {Lic.FuncCashBooking, 250}, {Lic.FuncQSProperties, 250}}
      TestEnv.AnswerAll()
      PickFunction(Frm, Item.Key)
      Assert.Equal({Item.Value}, TestEnv.ShownNumbers())
      Assert.Empty(PanelForms(Frm))
      Assert.Equal(-1, Frm.cbxFunctions.SelectedIndex)
    Next
  End Sub

  <Fact>
  Public Sub SaveButton_WritesTheDataBase_QuitClosesTheFunctionSavesAndFreesTheLock()
    TestEnv.AnswerAll()
    Dim Folder As String = TestEnv.NewDataFolder()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42))
    Frm.MyConverter.GeneralProperties.FTPAlternateServer = "127.0.0.1"
    Frm.ToolStripButtonSave.PerformClick()
    Dim OnDisk As New DataSet
    OnDisk.ReadXml(Path.Combine(Folder, "GarriZaData.XML"))
    Assert.Equal("127.0.0.1", OnDisk.Tables("tabGeneralOptions").Rows(0)("FTPAlternateServer"))

    Dim FunctionForm As Control = Assert.Single(PanelForms(Frm))
    Frm.MyConverter.GeneralProperties.FTPAlternateUserName = "gzsftp"
    Frm.btnQuit.PerformClick()
    Assert.True(FunctionForm.IsDisposed)
    TestEnv.AnswerAll()
    Dim Again As Converter = TestEnv.StartConverter(TestEnv.MakeLicence(42))
    Assert.Equal("gzsftp", Again.GeneralProperties.FTPAlternateUserName)
    Assert.DoesNotContain(-1, TestEnv.ShownNumbers())
    Again.Close()
  End Sub

  <Fact>
  Public Sub InfoButton_ShowsProductAndVersions()
    TestEnv.AnswerAll()
    TestEnv.NewDataFolder()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42))
    Dim Texts As String = ""
    Steps.Add(Of SplashScreen)(Sub(s)
                                 Texts = String.Join("|", s.lblProductName.Text, s.lblSerialNo.Text, s.lblProgrammVersion.Text, s.lblDataBaseVersion.Text)
                                 s.OK_Button.PerformClick()
                               End Sub)
    Frm.btnInfo.PerformClick()
    Assert.Equal("Antara-Konverter für Ixtenix-Daten|Seriennummer: 050010|Programmversion: " & Frm.MyConverter.ProgrammVersion & "|Datenbankversion: 20.9.1", Texts)
  End Sub

  <Fact>
  Public Sub At_AsksForThePassword_WrongOneShows502527AndAsksAgain_RightOneOpensTheInternalArea_CancelEnds()
    TestEnv.AnswerAll()
    TestEnv.NewDataFolder()
    Dim Frm As Main = OpenMain(TestEnv.MakeLicence(42))
    TestEnv.AnswerAll()
    Steps.Add(Of dlgGetPassword)(Sub(d)
                                   d.txtPassword.Text = "falsch"
                                   d.OK_Button.PerformClick()
                                 End Sub)
    Steps.Add(Of dlgGetPassword)(Sub(d)
                                   d.txtPassword.Text = Frm.MyConverter.ImperatorPasssword
                                   d.OK_Button.PerformClick()
                                 End Sub)
    Steps.Add(Of frmInternalFunctions)(Sub(f) f.Close())
    Assert.True(TypeKey(Frm, "@"c).Handled)
    Assert.Equal({"dlgGetPassword", "dlgGetPassword", "frmInternalFunctions"}, Steps.Done)
    Assert.Equal({502527}, TestEnv.ShownNumbers())

    Steps.Add(Of dlgGetPassword)(Sub(d) d.Cancel_Button.PerformClick())
    Assert.True(TypeKey(Frm, "@"c).Handled)
    Assert.Equal(4, Steps.Done.Count)
    Assert.Equal({502527}, TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub InternalArea_EachButtonOpensItsForm()
    Dim Conv As Converter = TestEnv.Start(42)
    Dim Seen As New List(Of String)
    Using Frm As New frmInternalFunctions
      Frm.Converter = Conv
      Frm.Show()
      Steps.Add(Of frmInternalInfo)(Sub(f)
                                      Seen.Add(f.txtDataBaseVersion.Text & " " & f.txtDataBasePath.Text)
                                      f.Close()
                                    End Sub)
      Frm.btnInfo.PerformClick()
      For Each Btn As Button In {Frm.btnTablesDataBase, Frm.btnTablesWage, Frm.btnTablesCash, Frm.btnTablesZalbeVia}
        Steps.Add(Of frmInternalTables)(Sub(f)
                                          Seen.Add(f.cbxTables.Items.Count.ToString)
                                          f.Close()
                                        End Sub)
        Btn.PerformClick()
      Next
      Steps.Add(Of frmInternalAccessCodes)(Sub(f)
                                             Seen.Add(f.txtIECode.Text.Split(":"c)(0) & ":" & f.txtIECode.Text.Split(":"c)(1))
                                             f.Close()
                                           End Sub)
      Frm.btnAccessCodes.PerformClick()
    End Using
    Conv.Close()
    Assert.Equal("20.9.1 " & Conv.DataBasePath, Seen(0))
    Assert.Equal(Conv.Dataset.Tables.Count.ToString, Seen(1))
    Assert.Equal("ftp://gzsftp", Seen(5))
    Assert.Equal(6, Seen.Count)
  End Sub

  ''' <summary>A row typed into the new row of a raw table ("Tabellen Datenbank") reaches that table; with a key the table has, Enter keeps it for correction.</summary>
  <Fact>
  Public Sub InternalTables_RowEnteredInTheNewRow_ReachesTheTable()
    Dim Conv As Converter = TestEnv.Start(42)
    Dim Table As DataTable = Nothing, Count As Integer, Shown As String = Nothing
    Using Frm As New frmInternalFunctions
      Frm.Converter = Conv
      Frm.Show()
      Steps.Add(Of frmInternalTables)(Sub(f)
                                        Dim Grid As System.Windows.Forms.DataGridView = f.DataGridView1
                                        Table = CType(Grid.DataSource, DataTable)
                                        Count = Table.Rows.Count
                                        GridUser.Enter(Grid, Grid.NewRowIndex, Grid.Columns(0).Name, CStr(Grid.Rows(0).Cells(0).Value))
                                        f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Dim Box As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                                                          Shown = Box.Text : Box.Close()
                                                                        End Sub))
                                        GridUser.Press(Grid, Keys.Enter)
                                        Assert.Equal(Count, Table.Rows.Count)
                                        GridUser.Enter(Grid, Grid.CurrentCellAddress.Y, Grid.Columns(0).Name, "77")
                                        GridUser.Click(Grid, 0, Grid.Columns(0).Name)
                                        f.Close()
                                      End Sub)
      Frm.btnTablesDataBase.PerformClick()
    End Using
    Conv.Close()
    Assert.Single(Table.Select(Table.Columns(0).ColumnName & "=77"))
    Assert.Equal(Count + 1, Table.Rows.Count)
    Assert.Equal("DataGridView Default Error Dialog", Shown)
  End Sub

  ''' <summary>
  ''' Drives modal dialogs from a timer: each step waits until a visible modal form of its type is open (one tick more,
  ''' so its Shown handler has run), then acts on it. A modal form no step expects is closed and noted.
  ''' </summary>
  Private Class DialogSteps
    Implements IDisposable

    Private ReadOnly Pending As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents Ticker As New Timer With {.Interval = 100}
    Private LastSeen As Form
    Friend ReadOnly Done As New List(Of String)

    Friend Sub Add(Of T As Form)(ByVal Act As Action(Of T))
      Pending.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Act(CType(f, T))))
      Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
      Dim Open As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
      If Open Is Nothing Then Return
      If Open IsNot LastSeen Then
        LastSeen = Open
        Return
      End If
      LastSeen = Nothing
      If Pending.Count = 0 OrElse Not Pending.Peek.Key.IsInstanceOfType(Open) Then
        Done.Add("unerwartet " & Open.GetType.Name)
        Open.Close()
        Return
      End If
      Done.Add(Open.GetType.Name)
      Pending.Dequeue().Value.Invoke(Open)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Ticker.Dispose()
    End Sub
  End Class

End Class
