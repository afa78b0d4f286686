Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports ixnoviaUniversal

''' <summary>
''' What the settings tests share: stores 42 and 43 behind the licence, a host window standing for
''' Main's Panel1, the control events the forms listen to, and a timer that works a modal dialog while
''' ShowDialog waits.
''' </summary>
Public MustInherit Class SettingsTestBase
  Implements IDisposable

  Protected ReadOnly Host As New Form
  Friend ReadOnly Conv As Converter = TestEnv.Start(42, 43)

  Public Sub Dispose() Implements IDisposable.Dispose
    Host.Dispose()
    Messenger.Answer = Nothing
  End Sub

  ''' <summary>Raises a control's event as WinForms does (OnValidating, OnSelectionChangeCommitted, ...).</summary>
  Protected Shared Sub Fire(ByVal Control As Control, ByVal EventName As String, ByVal Args As EventArgs)
    Control.GetType().GetMethod("On" & EventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Control, {Args})
  End Sub

  ''' <summary>The user leaves the field: Validating, and Validated unless it was cancelled.</summary>
  Protected Shared Sub Leave(ByVal Control As Control)
    Dim e As New CancelEventArgs
    Fire(Control, "Validating", e)
    If Not e.Cancel Then Fire(Control, "Validated", EventArgs.Empty)
  End Sub

  ''' <summary>The user types Text into the field and leaves it.</summary>
  Protected Shared Sub Enter(ByVal Box As Control, ByVal Text As String)
    Box.Text = Text
    Leave(Box)
  End Sub

  ''' <summary>The user picks the entry with Value from the list.</summary>
  Protected Shared Sub Pick(ByVal Box As ComboBox, ByVal Value As Object)
    Box.SelectedValue = Value
    Fire(Box, "SelectionChangeCommitted", EventArgs.Empty)
  End Sub

  ''' <summary>Answers each message with its confirming button (OK; Yes for the Yes/No question 502473), Declined with Cancel.</summary>
  Protected Shared Sub Confirm(Optional ByVal Declined As Integer = 0)
    Messenger.Shown.Clear()
    Messenger.Answer = Function(No) If(No = Declined, MsgBoxResult.Cancel, If(No = 502473, MsgBoxResult.Yes, MsgBoxResult.Ok))
  End Sub

  ''' <summary>The expected message numbers, 0 standing for none.</summary>
  Protected Shared Function Messages(ByVal ParamArray Numbers() As Integer) As Integer()
    Return Numbers.Where(Function(n) n <> 0).ToArray()
  End Function

  ''' <summary>Shows the embedded form in the visible host, as Main does in Panel1, and lets Shown run.</summary>
  Protected Function Embed(Of T As Form)(ByVal Frm As T) As T
    Host.Controls.Add(Frm)
    Host.Show()
    Frm.Show()
    Application.DoEvents()
    Return Frm
  End Function

  ''' <summary>Once a form of type T is shown (e.g. by ShowDialog), runs Work on it; the caller disposes the timer.</summary>
  Protected Shared Function WhenShown(Of T As Form)(ByVal Work As Action(Of T)) As Timer
    Dim Tmr As New Timer With {.Interval = 50}
    AddHandler Tmr.Tick, Sub()
                           Dim Dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                           If Dlg Is Nothing Then Return
                           Tmr.Stop()
                           Application.DoEvents()
                           Work(Dlg)
                         End Sub
    Tmr.Start()
    Return Tmr
  End Function

End Class

' General settings ("Konverter - Einstellungen alle Stores", frmMainProperties) and its dialogs.
Public Class GeneralSettingsTests
  Inherits SettingsTestBase
  Implements IClassFixture(Of SftpServer)

  ''' <summary>Opens the page with Datev as accounting system (as after the first choice), store 42 with a cost centre.</summary>
  Private Function Open(Optional ByVal WageSystemID As Integer = 0) As frmMainProperties
    With Conv.GeneralProperties
      .AccountingSystemID = Converter.AccountingSystemIDs.AccSystemDatev
      .AccountingExportFormatID = Converter.AccountingExportFormatIDs.DatevCSV
      .WageSystemID = WageSystemID
      .DatevBeraterNo = 12345
      .AcceptChanges()
    End With
    Conv.Store.Properties.StoreCostCenter = "100"
    Conv.Store.Properties.AcceptChanges()
    Dim Frm As New frmMainProperties
    Frm.Converter = Conv
    Confirm()
    Return Embed(Frm)
  End Function

  ''' <summary>A wage template of store 42 booking the given work symbols.</summary>
  Private Function AddWageTemplate(ByVal ParamArray P_FileFieldIDs() As Integer) As NorroDex.tabStoreWageTemplatesRow
    Dim StoreRow As NorroDex.tabStorePropertiesRow = Conv.Store.Properties
    Dim Template As NorroDex.tabStoreWageTemplatesRow = Conv.StoresWageTemplates.AddtabStoreWageTemplatesRow(StoreRow, "Std", "1", False, 0, 0, Date.Today, 0, False, 100, "", "", False, False, False, Conv.WageTypes(0), False, False, "", "", False, False)
    For Each ID As Integer In P_FileFieldIDs
      Conv.StoresWageTemplate_P_FileFieldMappings.AddtabStoreWageTemplate_P_FileFieldsMappingRow(StoreRow, Template, CType(Conv.P_FileFields.Select("P_FileFieldID=" & ID)(0), NorroDex.tab_P_FileFieldsRow))
    Next
    Conv.StoresWageTemplates.AcceptChanges()
    Conv.StoresWageTemplate_P_FileFieldMappings.AcceptChanges()
    Return Template
  End Function

  <Fact>
  Public Sub AccountingSystemChange_Confirmed_SetsSystemAndFirstFormat_ClearsCostCentresAndAdviser()
    Dim Frm As frmMainProperties = Open()
    Pick(Frm.cbxAccSystem, CInt(Converter.AccountingSystemIDs.AccSystemSBS))
    Assert.Equal({463, 464}, TestEnv.ShownNumbers())
    Assert.Equal(CInt(Converter.AccountingSystemIDs.AccSystemSBS), Conv.GeneralProperties.AccountingSystemID)
    Assert.Equal(CInt(Converter.AccountingExportFormatIDs.SBSRewe), Conv.GeneralProperties.AccountingExportFormatID)
    Assert.Equal(0, Conv.GeneralProperties.DatevBeraterNo)
    Assert.Equal("", Conv.StoresProperties.Select("StoreNo=42")(0)("StoreCostCenter"))
  End Sub

  ''' <summary>Cancel on 463, and a switch back to "&lt;Kein&gt;" (asked nothing), both keep Datev and the cost centres.</summary>
  <Theory>
  <InlineData(1, 463)>
  <InlineData(0, 0)>
  Public Sub AccountingSystemChange_DeclinedOrToNone_KeepsSystem(ByVal NewSystemID As Integer, ByVal Asked As Integer)
    Dim Frm As frmMainProperties = Open()
    Confirm(Declined:=463)
    Pick(Frm.cbxAccSystem, NewSystemID)
    Assert.Equal(Messages(Asked), TestEnv.ShownNumbers())
    Assert.Equal("Datev Kanzlei-Rewe", Frm.cbxAccSystem.Text)
    Assert.Equal(CInt(Converter.AccountingSystemIDs.AccSystemDatev), Conv.GeneralProperties.AccountingSystemID)
    Assert.Equal("100", Conv.Store.Properties.StoreCostCenter)
  End Sub

  ''' <summary>Confirmed (465), the change deletes every wage template and mapping; declined, it keeps system and templates.</summary>
  <Theory>
  <InlineData(0, 2, 0)>
  <InlineData(465, 1, 1)>
  Public Sub WageSystemChange_DeletesAllWageTemplatesOnlyWhenConfirmed(ByVal Declined As Integer, ByVal ExpectedSystemID As Integer, ByVal ExpectedTemplates As Integer)
    Dim Frm As frmMainProperties = Open(WageSystemID:=1)
    AddWageTemplate(1)
    Confirm(Declined)
    Pick(Frm.cbxWageSystem, 2)
    Assert.Equal(If(Declined = 0, {465, 464}, {465}), TestEnv.ShownNumbers())
    Assert.Equal(ExpectedSystemID, Conv.GeneralProperties.WageSystemID)
    Assert.Equal(ExpectedTemplates, Conv.StoresWageTemplates.Rows.Count)
    Assert.Equal(ExpectedTemplates, Conv.StoresWageTemplate_P_FileFieldMappings.Rows.Count)
    Assert.Equal(ExpectedSystemID, CInt(Frm.cbxWageSystem.SelectedValue))
  End Sub

  ''' <summary>After a confirmed change the page compares with the new system: a change back is asked (465) and deletes again.</summary>
  <Fact>
  Public Sub WageSystemChange_Confirmed_AChangeBackIsAskedAgain()
    Dim Frm As frmMainProperties = Open(WageSystemID:=1)
    Pick(Frm.cbxWageSystem, 2)
    AddWageTemplate(1)
    Messenger.Shown.Clear()
    Pick(Frm.cbxWageSystem, 1)
    Assert.Equal({465, 464}, TestEnv.ShownNumbers())
    Assert.Equal(0, Conv.StoresWageTemplates.Rows.Count)
  End Sub

  ''' <summary>After a confirmed change of the accounting system every list still shows the entry the options hold.</summary>
  <Fact>
  Public Sub AccountingSystemChange_ListsKeepShowingTheirEntry()
    Dim Frm As frmMainProperties = Open(WageSystemID:=1)
    Pick(Frm.cbxAccSystem, CInt(Converter.AccountingSystemIDs.AccSystemSBS))
    Dim Lists As ComboBox() = {Frm.cbxAccSystem, Frm.cbxAccExportFormatID, Frm.cbxWageSystem, Frm.cbxDataSupport}
    With Conv.GeneralProperties
      Assert.Equal(New Object() {.AccountingSystemID, .AccountingExportFormatID, .WageSystemID, .DataSupportTypeID}, Lists.Select(Function(c) c.SelectedValue))
    End With
    Assert.DoesNotContain("System.Data.DataRowView", Lists.Select(Function(c) c.Text))
  End Sub

  ''' <summary>
  ''' The store data import path: required (15), an existing folder (16), with SBS-Windows-Lohn at most 139
  ''' characters (17). A valid path is written to the options.
  ''' </summary>
  <Theory>
  <InlineData("vorhanden", 0, 0)>
  <InlineData("fehlt", 0, 16)>
  <InlineData("", 0, 15)>
  <InlineData("139", 1, 0)>
  <InlineData("140", 1, 17)>
  Public Sub ImportPath_IsCheckedWhenLeft(ByVal Kind As String, ByVal WageSystemID As Integer, ByVal Expected As Integer)
    Dim Folder As String = Path.Combine(Path.GetTempPath(), "GarriZaImport_" & Guid.NewGuid().ToString("N"))
    If IsNumeric(Kind) Then Folder &= "/" & New String("p"c, CInt(Kind) - Folder.Length - 1)
    If Kind <> "fehlt" Then Directory.CreateDirectory(Folder)
    If Kind = "" Then Folder = ""
    Dim Frm As frmMainProperties = Open(WageSystemID)
    Enter(Frm.txtGeneralStoreDataImportPath, Folder)
    Assert.Equal(Messages(Expected), TestEnv.ShownNumbers())
    If Expected = 0 Then Assert.Equal(Folder, Conv.GeneralProperties.GeneralStoreDataImportPath)
  End Sub

  ''' <summary>The SFTP test against 127.0.0.1 (the alternate server): 70 on success, 69 on a refused login, 95 for a port out of range.</summary>
  <Theory>
  <InlineData("2223", "Geheim-42", 70)>
  <InlineData("2223", "falsch", 69)>
  <InlineData("70000", "Geheim-42", 95)>
  Public Sub SftpTestButton_ReportsTheConnection(ByVal Port As String, ByVal Password As String, ByVal Expected As Integer)
    With Conv.GeneralProperties
      .FTPAlternateServer = "127.0.0.1"
      .FTPAlternateUserName = "gzsftp"
      .FTPAlternateUserPassword = Password
      .FTPPort = Port
    End With
    Dim Frm As frmMainProperties = Open()
    Frm.btnFTPTest.PerformClick()
    Assert.Equal({Expected}, TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub SpecialSettings_OK_KeepsTheEnteredValues()
    Dim Frm As frmMainProperties = Open()
    Using Tmr As Timer = WhenShown(Of frmMainSpecialProperties)(
      Sub(Dlg)
        Dlg.CheckBoxFillAccountingDocNoWithDate.Checked = True
        Leave(Dlg.CheckBoxFillAccountingDocNoWithDate)
        Enter(Dlg.txtOverTimeTresholdHours, "45,5")
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.btnExtraOptions.PerformClick()
    End Using
    Assert.Empty(TestEnv.ShownNumbers())
    Assert.True(Conv.GeneralProperties.FillAccountingDocumentNoWithDate)
    Assert.Equal(45.5D, Conv.GeneralProperties.OverTimeTresholdHours)
    Assert.Equal(DataRowState.Unchanged, Conv.GeneralProperties.RowState)
  End Sub

  ''' <summary>Each validator shows its message for a value out of its bounds; Cancel then restores the values.</summary>
  <Theory>
  <InlineData("txtLowWageWorkersMaxMonthWage", "1000", 502557)>
  <InlineData("txtLowWageWorkersMaxMonthWage", "999,99", 0)>
  <InlineData("txtOverTimeTresholdHours", "250,01", 502670)>
  <InlineData("txtOverTimeTresholdHours", "0", 502670)>
  <InlineData("txtNextZalbeViaPaginNo", "1000000", 502678)>
  <InlineData("txtNextZalbeViaPaginNo", "1", 0)>
  Public Sub SpecialSettings_ValidatorsRefuseValuesOutOfBounds(ByVal Field As String, ByVal Text As String, ByVal Expected As Integer)
    Dim Frm As frmMainProperties = Open()
    Using Tmr As Timer = WhenShown(Of frmMainSpecialProperties)(
      Sub(Dlg)
        Dlg.CheckBoxUserZalbeViaPaginNo.Checked = True
        Enter(Dlg.Controls.Find(Field, True)(0), Text)
        Dlg.Cancel_Button.PerformClick()
      End Sub)
      Frm.btnExtraOptions.PerformClick()
    End Using
    Assert.Equal(Messages(Expected), TestEnv.ShownNumbers())
    Assert.Equal(450D, Conv.GeneralProperties.LowWageWorkersMaxMonthWage)
    Assert.Equal(169D, Conv.GeneralProperties.OverTimeTresholdHours)
    Assert.Equal(0, Conv.GeneralProperties.NextZalbeViaPaginNo)
    Assert.False(Conv.GeneralProperties.UseZalbeViaPaginNo)
  End Sub

  ''' <summary>Excluding "UU" (502473 Yes): a template that also books "BS" loses the mapping, one that books only "UU" is removed.</summary>
  <Fact>
  Public Sub ExcludeWorkSymbol_RemovesItFromTheWageTemplates()
    Dim Frm As frmMainProperties = Open(WageSystemID:=1)
    Dim Kept As NorroDex.tabStoreWageTemplatesRow = AddWageTemplate(4, 19)
    AddWageTemplate(4)
    Using Tmr As Timer = WhenShown(Of dlgExclude_P_FileFields)(
      Sub(Dlg)
        Dim Row As DataGridViewRow = Dlg.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("FieldName").Value) = "Unbez. Urlaub")
        Dlg.DataGridView1.CurrentCell = Row.Cells("Exclude")
        Row.Cells("Exclude").Value = True
        Dlg.DataGridView1.EndEdit()
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.btnExclude_P_FileFields.PerformClick()
    End Using
    Assert.Equal({502473, 502474}, TestEnv.ShownNumbers())
    Assert.Equal("1 Vorlagen wurden geändert, 1 Vorlagen wurden entfernt.", Messenger.Shown(1).Value)
    Assert.True(CBool(Conv.P_FileFields.Select("P_FileFieldID=4")(0)("Exclude")))
    Assert.Equal({Kept.WageTemplateID}, Conv.StoresWageTemplates.Select().Select(Function(r) CInt(r("WageTemplateID"))).ToArray())
    Assert.Equal({19}, Conv.StoresWageTemplate_P_FileFieldMappings.Select().Select(Function(r) CInt(r("P_FileFieldID"))).ToArray())
  End Sub

  ''' <summary>
  ''' "@" typed on the page, 502601 answered Yes and a folder chosen: the data folders are made in it and their paths set,
  ''' and every field is checked again, the emptied adviser number with its message.
  ''' </summary>
  <Fact>
  Public Sub AtKey_FolderChosen_MakesTheDataFoldersThere_AndChecksEveryField()
    Dim Frm As frmMainProperties = Open()
    Frm.txtDatevBeraterNo.Text = ""
    Messenger.Answer = Function(No) If(No = 502601, MsgBoxResult.Yes, MsgBoxResult.Ok)
    Dim Folder As String = Path.Combine(Path.GetTempPath(), "GarriZaTest_" & Guid.NewGuid().ToString("N"))
    Directory.CreateDirectory(Folder)
    Using Tmr As New Timer With {.Interval = 50}
      AddHandler Tmr.Tick, Sub()
                             Dim Dlg As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Controls.OfType(Of TreeView)().Any())
                             If Dlg Is Nothing Then Return
                             Tmr.Stop()
                             Dim Tree As TreeView = Dlg.Controls.OfType(Of TreeView)().First()
                             CType(Tree.GetType().GetField("parentDialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Tree), FolderBrowserDialog).SelectedPath = Folder
                             Dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                           End Sub
      Tmr.Start()
      Fire(Frm, "KeyPress", New KeyPressEventArgs("@"c))
    End Using
    Assert.Equal(Folder & "\Export Fibu", Conv.GeneralProperties.GeneralAccountExportPath)
    Assert.True(Directory.Exists(Path.Combine(Folder, "Import ZalbeVia")))
    Assert.Equal({502601, 22}, TestEnv.ShownNumbers())
  End Sub

End Class

''' <summary>Debian's sshd on 127.0.0.1:2223 (sftp-server.sh), user gzsftp / Geheim-42, for the SFTP test button.</summary>
Public Class SftpServer
  Implements IDisposable

  Public Sub New()
    Run("start 2223")
    ' sshd forks before it listens: wait until the port takes connections.
    For Attempt As Integer = 1 To 50
      Try
        Using Client As New Net.Sockets.TcpClient("127.0.0.1", 2223)
        End Using
        Exit For
      Catch ex As Net.Sockets.SocketException
        Threading.Thread.Sleep(100)
      End Try
    Next
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Run("stop 2223")
  End Sub

  Private Shared Sub Run(ByVal Args As String)
    Using Script As Process = Process.Start(New ProcessStartInfo("bash", Path.Combine(TestEnv.ProgramFolder, "sftp-server.sh") & " " & Args) With {.UseShellExecute = False})
      Script.WaitForExit()
    End Using
  End Sub

End Class

' Store settings ("Store - Einstellungen", frmStoreProperties) and Fibu settings (frmStoreAccountingProperties).
Public Class StoreSettingsTests
  Inherits SettingsTestBase

  Private Function OpenStore(ByVal AccountingSystemID As Integer) As frmStoreProperties
    Conv.GeneralProperties.AccountingSystemID = AccountingSystemID
    Dim Frm As New frmStoreProperties
    Frm.Converter = Conv
    Confirm()
    Return Embed(Frm)
  End Function

  ''' <summary>The Fibu page with Datev, as Main opens it once an accounting system is chosen.</summary>
  Private Function OpenFibu() As frmStoreAccountingProperties
    Conv.GeneralProperties.AccountingSystemID = 2
    Dim Frm As New frmStoreAccountingProperties
    Frm.Converter = Conv
    Confirm()
    Return Embed(Frm)
  End Function

  <Fact>
  Public Sub StoreName_WhenLeft_IsCommittedAndMainsStoreListRefreshes()
    Dim Refreshed As New List(Of Integer)
    AddHandler Conv.Store.StorePropertiesChanged, Sub(StoreNo) Refreshed.Add(StoreNo)
    Dim Frm As frmStoreProperties = OpenStore(0)
    Enter(Frm.txtStoreName, "Mitte")
    Assert.Equal({42}, Refreshed.Distinct().ToArray())
    Assert.Equal(DataRowState.Unchanged, Conv.Store.Properties.RowState)
    Dim Count As Integer = Refreshed.Count
    Leave(Frm.txtStoreTelephone)
    Assert.Equal(Count, Refreshed.Count)
    Assert.Equal("42 (Mitte)", Conv.GetStoreInfos()(0))
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Cost centre by accounting system (Datev: at most 8 characters, not 0, text allowed; SBS: numeric; none: no rule) and cost unit (at most 11 characters).</summary>
  <Theory>
  <InlineData("txtStoreCostCenter", 2, "123456789", 226)>
  <InlineData("txtStoreCostCenter", 2, "0", 227)>
  <InlineData("txtStoreCostCenter", 2, "K-100", 0)>
  <InlineData("txtStoreCostCenter", 1, "12a", 229)>
  <InlineData("txtStoreCostCenter", 1, "12345678901", 0)>
  <InlineData("txtStoreCostCenter", 0, "12a", 0)>
  <InlineData("txtStoreCostUnit", 2, "123456789012", 502649)>
  <InlineData("txtStoreCostUnit", 2, "12345678901", 0)>
  Public Sub CostCentreAndUnit_AreCheckedWhenLeft(ByVal Field As String, ByVal AccountingSystemID As Integer, ByVal Text As String, ByVal Expected As Integer)
    Dim Frm As frmStoreProperties = OpenStore(AccountingSystemID)
    Enter(Frm.Controls.Find(Field, True)(0), Text)
    Assert.Equal(Messages(Expected), TestEnv.ShownNumbers())
    If Expected = 0 Then Assert.Equal(Text, Conv.Store.Properties(If(Field = "txtStoreCostCenter", "StoreCostCenter", "StoreCostUnit")))
  End Sub

  <Fact>
  Public Sub FibuSettings_EnteredValuesAreKept()
    Dim Frm As frmStoreAccountingProperties = OpenFibu()
    Enter(Frm.txtMandantenNr, "4711")
    Enter(Frm.txtImpersonalAccountsLength, "5")
    Enter(Frm.txtAccountProlongation, "1")
    Frm.cbxFinancialYearBeginMonth.SelectedValue = 4
    Leave(Frm.cbxFinancialYearBeginMonth)
    Frm.Close()
    Assert.Empty(TestEnv.ShownNumbers())
    With Conv.Store.AccountingProperties
      Assert.Equal({4711, 5, 4}, {.MandateNo, .ImpersonalAccountsLength, .FinancialYearBeginMonth})
      Assert.Equal("1", .AccountProlongation)
      Assert.Equal(DataRowState.Unchanged, .RowState)
    End With
    Assert.Equal("42 (Mdt.-Nr. Fibu 4711)", Conv.GetStoreInfos()(0))
  End Sub

  ''' <summary>Client number 1-99999 (363 empty, 362 otherwise), Datev account length 4-7 (364/365/366), prolongation 0-999 (367/368).</summary>
  <Theory>
  <InlineData("txtMandantenNr", "", 363)>
  <InlineData("txtMandantenNr", "100000", 362)>
  <InlineData("txtImpersonalAccountsLength", "8", 366)>
  <InlineData("txtImpersonalAccountsLength", "x", 365)>
  <InlineData("txtImpersonalAccountsLength", "", 364)>
  <InlineData("txtAccountProlongation", "1000", 367)>
  <InlineData("txtAccountProlongation", "a", 368)>
  Public Sub FibuSettings_ValuesOutOfRangeShowTheirMessage(ByVal Field As String, ByVal Text As String, ByVal Expected As Integer)
    Dim Frm As frmStoreAccountingProperties = OpenFibu()
    Enter(Frm.Controls.Find(Field, True)(0), Text)
    Assert.Equal({Expected}, TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Cash bookings lock the page on first show (498); OK deletes them and unlocks, Cancel keeps both.</summary>
  <Theory>
  <InlineData(0, True)>
  <InlineData(498, False)>
  Public Sub FibuSettings_WithCashBookings_LockedUntilTheyAreDeleted(ByVal Declined As Integer, ByVal Unlocked As Boolean)
    Dim Bookings As DataTable = Conv.CashAccountingDataSet.Tables.Add("tab42CashAccountingDataDatev")
    Bookings.Columns.Add("StoreID", GetType(Integer))
    Conv.GeneralProperties.AccountingSystemID = 2
    Dim Frm As New frmStoreAccountingProperties
    Frm.Converter = Conv
    Confirm(Declined)
    Embed(Frm)
    Assert.Equal({498}, TestEnv.ShownNumbers())
    Assert.Equal(Unlocked, Frm.cbxFinancialYearBeginMonth.Enabled)
    Assert.Equal(Unlocked, Frm.txtImpersonalAccountsLength.Enabled)
    Assert.Equal(Not Unlocked, Conv.CashAccountingDataSet.Tables.Contains("tab42CashAccountingDataDatev"))
  End Sub

End Class

' Cash settings ("Kasse - Einstellungen", frmStoreCashAccountingProperties), its function keys and the copy dialogs.
Public Class CashSettingsTests
  Inherits SettingsTestBase

  ''' <summary>Datev (account length 4), the page opened for StoreNo.</summary>
  Private Function Open(Optional ByVal StoreNo As Integer = 42) As frmStoreCashAccountingProperties
    Conv.GeneralProperties.AccountingSystemID = 2
    Conv.GeneralProperties.AcceptChanges()
    Conv.Store.SelectStore(StoreNo)
    Dim Frm As New frmStoreCashAccountingProperties
    Frm.Converter = Conv
    Confirm()
    Return Embed(Frm)
  End Function

  Private Function StoreID(ByVal StoreNo As Integer) As Integer
    Return CInt(Conv.StoresProperties.Select("StoreNo=" & StoreNo)(0)("StoreID"))
  End Function

  ''' <summary>Store 42: cash account 1600 and one booking template (revenue to 8400).</summary>
  Private Sub AddTemplateToStore42()
    Dim ID As Integer = StoreID(42)
    Conv.StoresCashAccountingProperties.Select("StoreID=" & ID)(0)("CashAccountNo") = 1600
    Dim Template As NorroDex.tabStoreCashAccountingTemplatesRow = Conv.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()
    Template.StoreID = ID
    Template.CashAccountingFieldID = CInt(Conv.StoresCashAccountingFields.Select("StoreID=" & ID)(0)("CashAccountingFieldID"))
    Template.ContraAccount = 8400
    Template.Account = 1600
    Template.Text = "Umsatz"
    Conv.StoresCashAccountingTemplates.AddtabStoreCashAccountingTemplatesRow(Template)
    Conv.StoresCashAccountingProperties.AcceptChanges()
    Conv.StoresCashAccountingTemplates.AcceptChanges()
  End Sub

  <Fact>
  Public Sub CashSettings_EnteredValuesAreKept()
    Dim Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "GarriZaExport_" & Guid.NewGuid().ToString("N"))).FullName
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Enter(Frm.txtExportDataPath, Folder)
    Enter(Frm.txtCashAccount, "1000")
    Frm.chkUseDatevCSVFile.Checked = True
    Leave(Frm.chkUseDatevCSVFile)
    Frm.Close()
    Assert.Empty(TestEnv.ShownNumbers())
    With Conv.Store.ToshibaTec.Cash.CashAccountingProperties
      Assert.Equal(Folder, .ExportPath)
      Assert.Equal(1000, .CashAccountNo)
      Assert.True(.UseDatevCSVFile)
      Assert.Equal(DataRowState.Unchanged, .RowState)
    End With
  End Sub

  ''' <summary>Cash account 1-9999999 (254, 256), with Datev no longer than the account length 4 (375); the export folder must exist (253).</summary>
  <Theory>
  <InlineData("txtCashAccount", "0", 254)>
  <InlineData("txtCashAccount", "10000000", 256)>
  <InlineData("txtCashAccount", "12345", 375)>
  <InlineData("txtCashAccount", "1234", 0)>
  <InlineData("txtExportDataPath", "/GarriZa/fehlt", 253)>
  Public Sub CashSettings_HeaderValuesAreChecked(ByVal Field As String, ByVal Text As String, ByVal Expected As Integer)
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Enter(Frm.Controls.Find(Field, True)(0), Text)
    Assert.Equal(Messages(Expected), TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Store 42: a template for each {field name, contra account, text}, as the grid leaves them.</summary>
  Private Sub AddTemplates(ByVal ParamArray Items As String()())
    Dim ID As Integer = StoreID(42)
    For Each Item In Items
      Dim Template As NorroDex.tabStoreCashAccountingTemplatesRow = Conv.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()
      Template.StoreID = ID
      Template.CashAccountingFieldID = Conv.StoresCashAccountingFields.Single(Function(f) f.StoreID = ID AndAlso Conv.Store.ToshibaTec.Cash.GetCashAccountingFieldName(f.CashAccountingFieldID) = Item(0)).CashAccountingFieldID
      Template.ContraAccount = CInt(Item(1)) : Template.Account = 0 : Template.Text = Item(2)
      Conv.StoresCashAccountingTemplates.AddtabStoreCashAccountingTemplatesRow(Template)
    Next
    Conv.StoresCashAccountingTemplates.AcceptChanges()
  End Sub

  Private Function Templates() As String()
    Return Conv.StoresCashAccountingTemplates.Where(Function(t) t.RowState <> DataRowState.Deleted AndAlso t.StoreID = StoreID(42)).
      Select(Function(t) Conv.Store.ToshibaTec.Cash.GetCashAccountingFieldName(t.CashAccountingFieldID) & "/" & t.ContraAccount & "/" & t.Text).OrderBy(Function(s) s).ToArray()
  End Function

  ''' <summary>
  ''' Two templates entered in the new row of the empty grid by mouse and keys (field picked from its list, contra
  ''' account and text typed, the row left for the new row): each adds one template holding its entries.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_EnteredInTheNewRow_EachAddsOneTemplate()
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    For Each Item In {({"Kassendifferenz pro Tag", "4900", "Differenz"}), ({"Umsatz brutto im Haus pro Tag", "8400", "Umsatz"})}
      GridUser.Click(Grid, Grid.NewRowIndex, "CashAccountingFieldID")
      GridUser.Pick(Grid, Item(0))
      GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "ContraAccount", Item(1))
      GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "Text", Item(2))
    Next
    GridUser.Click(Grid, 0, "Text")
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz", "Umsatz brutto im Haus pro Tag/8400/Umsatz"}, Templates())
    Assert.Equal(3, Grid.Rows.Count)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' A template entered in the new row whose Kassen-Feld cell was current (Home) when it was clicked: the edit the click
  ''' begins adds the template, which keeps the picked field and the typed cells.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_NewRowsCurrentFieldClicked_AddsTheTemplate()
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    GridUser.Click(Grid, Grid.NewRowIndex, "Text")
    GridUser.Press(Grid, Keys.Home)
    GridUser.Click(Grid, Grid.NewRowIndex, "CashAccountingFieldID")
    GridUser.Pick(Grid, "Kassendifferenz pro Tag")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "ContraAccount", "4900")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "Text", "Differenz")
    GridUser.Press(Grid, Keys.Enter)
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz"}, Templates())
    Assert.Equal(2, Grid.Rows.Count)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' The wheel turned over the new row's open Kassen-Feld list belongs to the list and ends no edit; edits of the new
  ''' template ended untouched (the list's by a click into the contra account, the contra account's, begun with F2, by a
  ''' click into the text) add no template.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_WheelOverTheNewRowsOpenList_EndsNoEdit()
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    GridUser.Click(Grid, Grid.NewRowIndex, "CashAccountingFieldID")
    GridUser.Wheel(Grid)
    Assert.True(Grid.IsCurrentCellInEditMode)
    GridUser.Click(Grid, Grid.CurrentCell.RowIndex, "ContraAccount")
    GridUser.Press(Grid, Keys.F2)
    GridUser.Click(Grid, Grid.CurrentCell.RowIndex, "Text")
    Assert.Empty(Templates())
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' The grid is sorted by contra account: a contra account typed into the first template moves it last when its row is
  ''' left, and the text typed into the row clicked then still reaches the template that row showed.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_EditedInTheSortedGrid_EachEntryStaysInItsTemplate()
    AddTemplates({"Umsatz brutto im Haus pro Tag", "8400", "Umsatz"}, {"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    GridUser.Click(Grid, 0, "ContraAccount")
    GridUser.Type(Grid, "9000")
    GridUser.Click(Grid, 1, "Text")
    GridUser.Type(Grid, "Kasse")
    GridUser.Click(Grid, 1, "ContraAccount")
    Assert.Equal({"Kassendifferenz pro Tag/9000/Differenz", "Umsatz brutto im Haus pro Tag/8400/Kasse"}, Templates())
    Assert.Equal({"Kasse", "Differenz"}, Grid.Rows.Cast(Of DataGridViewRow).Take(2).Select(Function(r) r.Cells("Text").Value.ToString))
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub CashTemplate_DeleteButton_RemovesTheCurrentTemplate()
    AddTemplates({"Umsatz brutto im Haus pro Tag", "8400", "Umsatz"}, {"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Frm As frmStoreCashAccountingProperties = Open()
    GridUser.Click(Frm.DataGridview1, 1, "Text")
    Frm.btnDeleteTemplate.PerformClick()
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz"}, Templates())
    Assert.Equal(2, Frm.DataGridview1.Rows.Count)
  End Sub

  ''' <summary>
  ''' The last template above the new row deleted, the next one typed into the new row (text, Tab, field picked) and
  ''' the row left: the grid keeps a valid current cell, and the template is added.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_LastDeleted_NextIsTypedIntoTheNewRow()
    AddTemplates({"Umsatz brutto im Haus pro Tag", "8400", "Umsatz"}, {"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Dim Grid As System.Windows.Forms.DataGridView = Frm.DataGridview1
    GridUser.Click(Grid, 1, "Text")
    Frm.btnDeleteTemplate.PerformClick()
    GridUser.Enter(Grid, Grid.NewRowIndex, "Text", "Trinkgeld")
    GridUser.Click(Grid, Grid.CurrentCell.RowIndex, "CashAccountingFieldID")
    GridUser.Pick(Grid, "Umsatz brutto im Haus pro Tag")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "ContraAccount", "1590")
    GridUser.Click(Grid, 0, "Text")
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz", "Umsatz brutto im Haus pro Tag/1590/Trinkgeld"}, Templates())
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' A new template typed as a duplicate of another, its row refused (502495) and deleted: the row goes with its item,
  ''' the grid keeps a valid current cell (Tab moves on) and the other rows can be clicked again.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_RefusedDuplicateDeleted_GoesWithItsRow()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Dim Grid As System.Windows.Forms.DataGridView = Frm.DataGridview1
    GridUser.Click(Grid, Grid.NewRowIndex, "CashAccountingFieldID")
    GridUser.Pick(Grid, "Kassendifferenz pro Tag")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "ContraAccount", "4900")
    GridUser.Click(Grid, 0, "Text")
    Frm.btnDeleteTemplate.PerformClick()
    GridUser.Press(Grid, Keys.Tab)
    GridUser.Click(Grid, 0, "Text")
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz"}, Templates())
    Assert.Equal(2, Grid.Rows.Count)
    Assert.Equal({502495}, TestEnv.ShownNumbers())
  End Sub

  ''' <summary>A template deleted while one of its cells is in edit: its row and item go, and the grid keeps the focus for the next keys.</summary>
  <Fact>
  Public Sub CashTemplates_DeletedInEdit_GoesWithItsRow_TheGridKeepsTheFocus()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"}, {"Umsatz brutto im Haus pro Tag", "8400", "Umsatz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Dim Grid As System.Windows.Forms.DataGridView = Frm.DataGridview1
    GridUser.Click(Grid, 0, "Text")
    GridUser.Type(Grid, "Kasse")
    Frm.btnDeleteTemplate.PerformClick()
    Assert.True(Grid.Focused)
    Assert.Equal(2, Grid.Rows.Count)
    Assert.Equal({"Umsatz brutto im Haus pro Tag/8400/Umsatz"}, Templates())
  End Sub

  ''' <summary>Shift+Tab from the first template's first cell leaves the grid for the control before it, the flag above.</summary>
  <Fact>
  Public Sub CashTemplates_ShiftTabFromTheFirstCell_GoesToTheFlagAbove()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"})
    Dim Frm As frmStoreCashAccountingProperties = Open()
    GridUser.Click(Frm.DataGridview1, 0, "Text")
    GridUser.Press(Frm.DataGridview1, Keys.Control Or Keys.Home)
    GridUser.Press(Frm.DataGridview1, Keys.Shift Or Keys.Tab)
    Assert.True(Frm.chkUseDatevCSVFile.Focused)
  End Sub

  ''' <summary>
  ''' Esc twice in the new row after a written cell and a typed one: the first ends the edit, the second cancels the new
  ''' template, so only the new row is left and leaving it commits nothing.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_EscTwiceInTheNewRow_CancelsTheNewTemplate()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    GridUser.Enter(Grid, Grid.NewRowIndex, "ContraAccount", "8400")
    GridUser.Type(Grid, "1")
    GridUser.Press(Grid, Keys.Escape)
    GridUser.Press(Grid, Keys.Escape)
    Assert.Equal(2, Grid.Rows.Count)
    GridUser.Click(Grid, 0, "Text")
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz"}, Templates())
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Enter in the new row whose edit was begun with nothing typed: the untouched new template is dropped, the new row stays current, nothing is added.</summary>
  <Fact>
  Public Sub CashTemplates_EnterInTheUntouchedNewRow_AddsNothing()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    For Each Click In {1, 2}
      GridUser.Click(Grid, 1, "Text")
    Next
    GridUser.Press(Grid, Keys.Enter)
    Assert.Equal({2, 1}, {Grid.Rows.Count, Grid.CurrentCellAddress.Y})
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz"}, Templates())
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Keywords typed into the new row before a Kassen-Feld is picked: the check that reads the field fails, so the edit is refused and nothing is committed.</summary>
  <Fact>
  Public Sub CashTemplates_KeywordsBeforeAField_CommitNothing()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    GridUser.Enter(Grid, 1, "Keywords", "ABC")
    GridUser.Press(Grid, Keys.Tab)
    Assert.Equal({True, True}, {Grid.IsCurrentCellInEditMode, Grid.Rows.Count = 3})
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz"}, Templates())
  End Sub

  ''' <summary>
  ''' In a store created in this session a new template's Kassen-Feld is -1, which no entry has: the cell shows nothing,
  ''' so a template left without a picked field is refused (264), and the field picked then lets it through.
  ''' </summary>
  <Fact>
  Public Sub CashTemplates_NewStoresTemplateWithoutField_IsRefusedUntilOneIsPicked()
    AddTemplates({"Kassendifferenz pro Tag", "4900", "Differenz"})
    Host.Size = New Drawing.Size(1600, 800)
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    GridUser.Enter(Grid, Grid.NewRowIndex, "ContraAccount", "8400")
    GridUser.Click(Grid, 0, "Text")
    Assert.Equal({264}, TestEnv.ShownNumbers())
    GridUser.Click(Grid, 1, "CashAccountingFieldID")
    GridUser.Pick(Grid, "Umsatz brutto im Haus pro Tag")
    GridUser.Click(Grid, 0, "Text")
    Assert.Equal({"Kassendifferenz pro Tag/4900/Differenz", "Umsatz brutto im Haus pro Tag/8400/"}, Templates())
  End Sub

  ''' <summary>A cash field picked for a template reaches it; a field without detail positions clears the template's "Auflösen in Einzelposten".</summary>
  <Fact>
  Public Sub CashTemplate_PickedFieldWithoutDetailPositions_ClearsThem()
    AddTemplateToStore42()
    Dim Template As NorroDex.tabStoreCashAccountingTemplatesRow = Conv.StoresCashAccountingTemplates.Single()
    Dim Fields = Conv.StoresCashAccountingFields.Where(Function(f) f.StoreID = Template.StoreID).ToLookup(Function(f) Conv.Store.ToshibaTec.Cash.GetCashAccountingFieldConversionProperties(f.CashAccountingFieldID).CanShowDetailPositions)
    Template.CashAccountingFieldID = Fields(True).First().CashAccountingFieldID
    Template.ShowDetailPositions = True
    Template.AcceptChanges()
    Dim Grid As System.Windows.Forms.DataGridView = Open().DataGridview1
    Grid.CurrentCell = Grid.Rows(0).Cells("CashAccountingFieldID")
    Grid.BeginEdit(True)
    CType(Grid.EditingControl, ComboBox).SelectedValue = Fields(False).First().CashAccountingFieldID
    Grid.CurrentCell = Grid.Rows(0).Cells("Text")
    Assert.Equal(Fields(False).First().CashAccountingFieldID, Template.CashAccountingFieldID)
    Assert.False(Template.ShowDetailPositions)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Store 43 copies store 42's templates and cash account (483, 299); a store with another FFWIN version is not offered (298).</summary>
  <Theory>
  <InlineData("2.8.0", 1)>
  <InlineData("2.8.1", 0)>
  Public Sub CopyTemplates_FromAStoreWithTheSameFFWINVersion(ByVal Store43Version As String, ByVal Copied As Integer)
    AddTemplateToStore42()
    Conv.StoresProperties.Select("StoreNo=43")(0)("FFWINVersion") = Store43Version
    Conv.StoresProperties.AcceptChanges()
    Dim Frm As frmStoreCashAccountingProperties = Open(43)
    Using Tmr As Timer = WhenShown(Of dlgCopyStoreAccountingTemplates)(Sub(Dlg) Dlg.OK_Button.PerformClick())
      Frm.btnCopyTemplate.PerformClick()
    End Using
    Assert.Equal(If(Copied = 1, {483, 299}, {298}), TestEnv.ShownNumbers())
    Dim Templates As DataRow() = Conv.StoresCashAccountingTemplates.Select("StoreID=" & StoreID(43))
    Assert.Equal(Copied, Templates.Length)
    Assert.Equal(Copied, Frm.DataGridview1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    If Copied = 1 Then
      Assert.Equal("Es wurden 1 Buchungsvorlagen von Store 42 kopiert.", Messenger.Shown(1).Value)
      Assert.Equal({8400, 1600}, {CInt(Templates(0)("ContraAccount")), CInt(Templates(0)("Account"))})
      Assert.Equal("Umsatz", Templates(0)("Text"))
      Assert.Equal(1600, Conv.Store.ToshibaTec.Cash.CashAccountingProperties.CashAccountNo)
    End If
  End Sub

  ''' <summary>A function key's account typed into the grid is kept with OK (clicked where the user sees it); a blank one clears the key's account 1 to 0.</summary>
  <Theory>
  <InlineData("4711", 4711)>
  <InlineData(" ", 0)>
  Public Sub FunctionKeys_OK_KeepsTheAccount(ByVal Text As String, ByVal Expected As Integer)
    Dim F5 As DataRow = Conv.StoresCashAccountingKeyCodes.Select("StoreID=" & StoreID(42) & " AND KeyCapture='F5'")(0)
    F5("Account") = 1
    F5.AcceptChanges()
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Using Tmr As Timer = WhenShown(Of frmStoreCashAccountingKeycodes)(
      Sub(Dlg)
        TypeIntoCell(Dlg.DataGridview1, "F5", "Account", Text)
        ' the control the user's click at the OK button's place reaches
        Dim Spot As Drawing.Point = Dlg.OK_Button.PointToScreen(New Drawing.Point(Dlg.OK_Button.Width \ 2, Dlg.OK_Button.Height \ 2))
        Dim Found As Control = Dlg
        Do While Found.GetChildAtPoint(Found.PointToClient(Spot)) IsNot Nothing
          Found = Found.GetChildAtPoint(Found.PointToClient(Spot))
        Loop
        Assert.Same(Dlg.OK_Button, Found)
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.btnKeyCodes.PerformClick()
    End Using
    Assert.Empty(TestEnv.ShownNumbers())
    Assert.Equal(Expected, CInt(F5("Account")))
    Assert.Equal(DataRowState.Unchanged, F5.RowState)
  End Sub

  ''' <summary>Account 1-9999999 (502434), tax key 0-999 (502432); Cancel drops the entry.</summary>
  <Theory>
  <InlineData("Account", "10000000", 502434)>
  <InlineData("TaxKeyAccount", "1000", 502432)>
  Public Sub FunctionKeys_ValuesOutOfRange_ShowTheirMessage(ByVal Column As String, ByVal Text As String, ByVal Expected As Integer)
    Dim Frm As frmStoreCashAccountingProperties = Open()
    Using Tmr As Timer = WhenShown(Of frmStoreCashAccountingKeycodes)(
      Sub(Dlg)
        TypeIntoCell(Dlg.DataGridview1, "F5", Column, Text)
        Dlg.DataGridview1.CurrentCell = Dlg.DataGridview1.CurrentRow.Cells("Remarks")
        Dlg.Cancel_Button.PerformClick()
      End Sub)
      Frm.btnKeyCodes.PerformClick()
    End Using
    Assert.Equal({Expected}, TestEnv.ShownNumbers())
    Assert.Equal(0, CInt(Conv.StoresCashAccountingKeyCodes.Select("StoreID=" & StoreID(42) & " AND KeyCapture='F5'")(0)(Column)))
  End Sub

  ''' <summary>Store 43 takes over store 42's function keys (502437, 502438); with another FFWIN version there is no store to copy from (502439).</summary>
  <Theory>
  <InlineData("2.8.0", 4711)>
  <InlineData("2.8.1", 0)>
  Public Sub CopyFunctionKeys_FromAStoreWithTheSameFFWINVersion(ByVal Store43Version As String, ByVal ExpectedAccount As Integer)
    Conv.StoresCashAccountingKeyCodes.Select("StoreID=" & StoreID(42) & " AND KeyCapture='F5'")(0)("Account") = 4711
    Conv.StoresCashAccountingKeyCodes.AcceptChanges()
    Conv.StoresProperties.Select("StoreNo=43")(0)("FFWINVersion") = Store43Version
    Conv.StoresProperties.AcceptChanges()
    Open(43)
    Dim Dlg As New frmStoreCashAccountingKeycodes(Conv)
    Dlg.Show()
    Application.DoEvents()
    Using Tmr As Timer = WhenShown(Of dlgCopyStoreAccountingKeycodes)(Sub(Copy) Copy.OK_Button.PerformClick())
      Dlg.btnCopyKeycodes.PerformClick()
    End Using
    Dlg.OK_Button.PerformClick()
    Assert.Equal(If(ExpectedAccount = 0, {502439}, {502437, 502438}), TestEnv.ShownNumbers())
    Dim Keys As DataRow() = Conv.StoresCashAccountingKeyCodes.Select("StoreID=" & StoreID(43))
    Assert.Equal(16, Keys.Length)
    Assert.Equal(ExpectedAccount, CInt(Keys.First(Function(k) CStr(k("KeyCapture")) = "F5")("Account")))
  End Sub

  ''' <summary>The user puts the cell of the key's row into edit mode and types Text.</summary>
  Private Shared Sub TypeIntoCell(ByVal Grid As System.Windows.Forms.DataGridView, ByVal Key As String, ByVal Column As String, ByVal Text As String)
    Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("KeyCapture").Value) = Key).Cells(Column)
    Grid.BeginEdit(True)
    Grid.EditingControl.Text = Text
    Grid.NotifyCurrentCellDirty(True)
  End Sub

End Class
