Imports System.Text
Imports System.Windows.Forms
Imports ixnoviaUniversal

' "Kasse - buchen": a store's month imported from its manual ZIP, cash templates entered in "Kasse - Einstellungen",
' then on the booking screen the bookings created, exported in each accounting format and split.
Public Class CashTests
  Implements IDisposable

  Private Const StoreNo As Integer = 42
  Private ReadOnly Conv As Converter = TestEnv.Start(StoreNo)
  Private ReadOnly Host As New Form With {.Width = 2000, .Height = 900}
  Private ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "GarriZaCash_" & Guid.NewGuid().ToString("N"))
  Private ReadOnly ExportFolder As String = Path.Combine(Work, "Export")

  Public Sub Dispose() Implements IDisposable.Dispose
    Host.Dispose()
    Conv.Close()
    Messenger.Answer = Nothing
    If Directory.Exists(Work) Then Directory.Delete(Work, True)
  End Sub

  ''' <summary>
  ''' General and store settings for the accounting system, the month 3/2024 imported as the manual-ZIP import does,
  ''' then in "Kasse - Einstellungen" the cash account 1000 and the templates: in-house revenue per day, the bank
  ''' deposit compressed to the month, the cash difference, the L and R payment types the form lists (from FFWIN 2.8.1)
  ''' and any further {field, account, contra account, text[, column set, its value (else True)]} given.
  ''' </summary>
  Private Sub Prepare(ByVal AccountingSystemID As Integer, ByVal ExportFormatID As Integer, Optional ByVal UseDatevCSVFile As Boolean = False,
                      Optional ByVal FFWINVersion As String = "2.8.1", Optional ByVal MoreTemplates As String()() = Nothing)
    With Conv.GeneralProperties
      .AccountingSystemID = AccountingSystemID
      .AccountingExportFormatID = ExportFormatID
      .DatevBeraterNo = 12345
      .GeneralAccountExportPath = ExportFolder
      .DataSupportTypeID = 1
      .GeneralStoreDataImportPath = Path.Combine(Work, "Import")
    End With
    Directory.CreateDirectory(ExportFolder)
    With Conv.Store
      .SelectStore(StoreNo)
      .Properties.PeriodYear = 2024 : .Properties.PeriodMonth = 3
      .Properties.StoreCostCenter = "100" : .Properties.CostCenterCircleNo = 7
      .AccountingProperties.MandateNo = 123 : .AccountingProperties.ImpersonalAccountsLength = 4
    End With
    StoreFiles.WriteZip(Path.Combine(Work, "Import"), StoreNo, 2024, 3, FFWINVersion)
    Conv.ImportMode = Converter.ImportModes.SingleCall
    Assert.True(Conv.Store.ToshibaTec.DataProvider.ReadStoreFile(2024, 3).TransferComplete, "Import: " & String.Join(",", TestEnv.ShownNumbers()))

    Dim Props As New frmStoreCashAccountingProperties
    Props.Converter = Conv
    Host.Controls.Add(Props)
    Host.Show()
    Props.Show()
    Application.DoEvents()
    Props.txtCashAccount.Text = "1000"
    Props.txtCashAccount.DataBindings("Text").WriteValue()
    Props.chkUseDatevCSVFile.Checked = UseDatevCSVFile
    Props.chkUseDatevCSVFile.DataBindings("Checked").WriteValue()
    ' the templates typed into the grid as the user does: the accounts of the rows the store lists, then new rows (a
    ' new row is the last one showing its field)
    Dim Grid As System.Windows.Forms.DataGridView = Props.DataGridview1
    Messenger.Shown.Clear()
    Dim RowOf = Function(Name As String) Grid.Rows.Cast(Of DataGridViewRow).Last(Function(r) Not r.IsNewRow AndAlso r.Cells("CashAccountingFieldID").EditedFormattedValue.ToString = Name).Index
    Dim SetTemplate = Sub(Item As String())
                        GridUser.Enter(Grid, RowOf(Item(0)), "Account", Item(1))
                        GridUser.Enter(Grid, RowOf(Item(0)), "ContraAccount", Item(2))
                        GridUser.Enter(Grid, RowOf(Item(0)), "Text", Item(3))
                        If Item.Length > 5 Then
                          GridUser.Enter(Grid, RowOf(Item(0)), Item(4), Item(5))
                        ElseIf Item.Length > 4 Then
                          GridUser.Click(Grid, RowOf(Item(0)), Item(4))
                        End If
                      End Sub
    If FFWINVersion = "2.8.1" Then
      For Each Item In {({"E/A - Vorschuss", "0", "1590", "Vorschuss"}), ({"E/A - Lohn", "0", "1755", "Lohn"}), ({"E/A - Bürobedarf", "0", "4980", "Bürobedarf"}),
                        ({"ZM - EC-Karte", "1361", "0", "EC-Karte"}), ({"ZM - Kreditkarte", "1362", "0", "Kreditkarte"})}
        SetTemplate(Item)
      Next
    End If
    For Each Item In {({"Umsatz brutto im Haus pro Tag", "0", "8400", "Umsatz #TAG#"}), ({"Gesamte Einzahlung Bank pro Tag", "1360", "0", "Bank", "CompressToMonth"}),
                      ({"Kassendifferenz pro Tag", "0", "4900", "Kassendifferenz #TAG#"})}.Concat(If(MoreTemplates, {}))
      GridUser.Click(Grid, Grid.NewRowIndex, "CashAccountingFieldID")
      GridUser.Pick(Grid, Item(0))
      SetTemplate(Item)
    Next
    GridUser.Click(Grid, Grid.NewRowIndex, "Text")
    Assert.Empty(TestEnv.ShownNumbers())
    Host.Controls.Remove(Props)
    Props.Dispose()
  End Sub

  ''' <summary>"Kasse - buchen" embedded in the host as Main does (its offer to create the bookings declined), then every question answered Yes but the one to open the protocol.</summary>
  Private Function OpenBookingScreen() As frmStoreAccountingData
    Messenger.Answer = Function(No) MsgBoxResult.No
    Dim Frm As New frmStoreAccountingData(Converter.AccountingDataTypes.CashData)
    Frm.Converter = Conv
    Host.Controls.Add(Frm)
    Host.Show()
    Frm.Show()
    Application.DoEvents()
    Messenger.Shown.Clear()
    Messenger.Answer = Function(No) If(No = 502852, MsgBoxResult.No, MsgBoxResult.Yes)
    Return Frm
  End Function

  ''' <summary>The user right-clicks the booking's row (the screen builds its menu then) and clicks the menu's item ItemName.</summary>
  Private Shared Sub ClickMenu(ByVal Frm As frmStoreAccountingData, ByVal Row As DataGridViewRow, ByVal ItemName As String)
    Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Frm.DataGridview1.GetType().GetMethod("OnCellMouseClick", Flags).Invoke(Frm.DataGridview1, {New DataGridViewCellMouseEventArgs(0, Row.Index, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))})
    Dim Menu As ContextMenuStrip = CType(GetType(frmStoreAccountingData).GetProperty("MyGridContextMenue", Flags).GetValue(Frm), ContextMenuStrip)
    ' the user's click raises the menu's ItemClicked (Mono's PerformClick raises only the item's Click)
    Menu.GetType().GetMethod("OnItemClicked", Flags).Invoke(Menu, {New ToolStripItemClickedEventArgs(Menu.Items(ItemName))})
  End Sub

  ''' <summary>Does Click, which opens the modal form FormName; returns the rows its grid shows once shown (from a timer in its message loop), then closes it.</summary>
  Private Shared Function RowsShownBy(ByVal FormName As String, ByVal Click As Action) As DataRowView()
    Dim Rows As DataRowView() = Nothing
    Using Tmr As New Timer With {.Interval = 50}
      AddHandler Tmr.Tick, Sub()
                             Dim Dlg As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = FormName)
                             If Dlg Is Nothing Then Exit Sub
                             Tmr.Stop()
                             Try
                               Rows = CType(Dlg.Controls.Find("DataGridView1", True)(0), System.Windows.Forms.DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).ToArray()
                             Finally
                               Dlg.Close()
                             End Try
                           End Sub
      Tmr.Start()
      Click()
    End Using
    Assert.True(Rows IsNot Nothing, FormName & " was not shown")
    Return Rows
  End Function

  Private Function Bookings() As DataRow()
    Return Conv.Store.ToshibaTec.Cash.CashAccountingData.Cast(Of DataRowView).Select(Function(r) r.Row).ToArray()
  End Function

  ''' <summary>Bookings summed by accounts: "Account/ContraAccount: count x total".</summary>
  Private Function ByAccounts(ByVal Rows As IEnumerable(Of DataRow)) As String()
    Return Rows.GroupBy(Function(r) r("Account").ToString & "/" & r("ContraAccount").ToString).OrderBy(Function(g) g.Key).
                Select(Function(g) g.Key & ": " & g.Count.ToString & " x " & g.Sum(Function(r) CDec(r("Amount"))).ToString("0.00", Globalization.CultureInfo.InvariantCulture)).ToArray()
  End Function

  <Fact>
  Public Sub CreateBookings_FromTheMonthsTAndLRFiles_BooksEachTemplate()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV)
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()

    Assert.Equal({502850, 502852}, TestEnv.ShownNumbers())
    Dim Rows As DataRow() = Bookings()
    ' revenue 31 days, bank deposit compressed, cash difference of day 2, the L expenses out of and the card payments
    ' away from the cash account 1000
    Assert.Equal({"1000/1590: 1 x -100.00", "1000/1755: 1 x -50.00", "1000/4900: 1 x -2.50", "1000/4980: 1 x -12.50", "1000/8400: 31 x 55800.00",
                  "1360/1000: 1 x 88350.00", "1361/1000: 2 x 830.00", "1362/1000: 1 x 120.00"}, ByAccounts(Rows))
    Dim Day2 As DataRow = Rows.Single(Function(r) CInt(r("ContraAccount")) = 4900)
    Assert.Equal({"02.03.2024", "Kassendifferenz 02.03.2024", "100"}, {Format(Day2("Date"), "dd.MM.yyyy"), Day2("BookingText").ToString, Day2("CostCenter").ToString})
    Assert.Equal(#3/31/2024 11:59:59 PM#, CDate(Rows.Single(Function(r) CInt(r("Account")) = 1360)("Date")))
    Assert.Equal(Rows.Length, Frm.DataGridview1.Rows.Count)

    ' created again (the second question): the same bookings, the L and R entries not skipped as booked
    Messenger.Shown.Clear()
    Frm.btnReloadData.PerformClick()
    Assert.Equal({502851, 502852}, TestEnv.ShownNumbers())
    Assert.Equal(ByAccounts(Rows), ByAccounts(Bookings()))
  End Sub

  ' The booking needs templates and, for Datev, an impersonal account length of 4 to 7.
  <Theory>
  <InlineData(True, 291)>
  <InlineData(False, 395)>
  Public Sub CreateBookings_WithoutTemplatesOrAccountLength_ShowsTheMessageAndBooksNothing(ByVal WithoutTemplates As Boolean, ByVal MessageNo As Integer)
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV)
    If WithoutTemplates Then
      For Each Template In Conv.Store.ToshibaTec.Cash.CashAccountingTemplates.Cast(Of DataRowView).ToArray()
        Template.Row.Delete()
      Next
    Else
      Conv.Store.AccountingProperties.ImpersonalAccountsLength = 3
    End If
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()

    Assert.Equal({502850, MessageNo}, TestEnv.ShownNumbers())
    Assert.Null(Conv.Store.ToshibaTec.Cash.CashAccountingData)
  End Sub

  <Fact>
  Public Sub CreateBookings_AnLEntryMatchingATemplatesKeyword_IsBookedThereOnly()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV,
            MoreTemplates:={({"E/A - Bürobedarf", "0", "4985", "Reinigung", "Keywords", "%Reinigung%"})})
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()

    Dim Rows As DataRow() = Bookings()
    Assert.Equal(-12.5D, CDec(Rows.Single(Function(r) CInt(r("ContraAccount")) = 4985)("Amount")))
    Assert.DoesNotContain(Rows, Function(r) CInt(r("ContraAccount")) = 4980)
  End Sub

  ''' <summary>A Datev petty-cash text over 30 characters is shortened by whole words: a listed word inside another ("und" in "Stunden") stays.</summary>
  <Fact>
  Public Sub BookingText_OverThirtyCharacters_ShortensOnlyWordsThatStartWithAListedOne()
    Conv.Store.SelectStore(StoreNo)
    Assert.Equal(" 1002 Schäfer K.Diff. Stunden", Conv.Store.ToshibaTec.Cash.ReworkBookingText("1002, Schäfer, Kassendifferenz Stunden"))
  End Sub

  ''' <summary>A daily deposit rounded to 5 or 10 books the cash amount less the rounded deposit as coinage: 0.00 on 2850.00.</summary>
  <Fact>
  Public Sub CreateBookings_ARoundedDailyDeposit_BooksItsRemainderAsCoinage()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV,
            MoreTemplates:={({"Gesamte Einzahlung Bank pro Tag", "1369", "0", "Bank", "round510"}), ({"Münzgeld pro Tag", "1370", "0", "Münzgeld"})})
    OpenBookingScreen().btnReloadData.PerformClick()
    Assert.Contains("1370/1000: 31 x 0.00", ByAccounts(Bookings()))
  End Sub

  ''' <summary>CompressToDay merges the same day's equal bookings of its own template only, not those of another template.</summary>
  <Fact>
  Public Sub CreateBookings_CompressToDay_MergesOnlyItsOwnTemplatesBookings()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV,
            MoreTemplates:={({"Soll Bank pro Tag", "1365", "0", "Einzahlung"}), ({"2. Bank Einzahlung pro Tag", "1365", "0", "Einzahlung"}),
                             ({"Abfall pro Tag", "0", "4900", "Abfall", "CompressToDay"})})
    OpenBookingScreen().btnReloadData.PerformClick()
    Assert.Contains("1365/1000: 62 x 114700.00", ByAccounts(Bookings()))
  End Sub

  <Fact>
  Public Sub CreateBookings_BelowFFWIN281_SolvesThePettyCashDayIntoItsAFileEntry()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV, FFWINVersion:="2.8.0",
            MoreTemplates:={({"Petty Cash pro Tag", "4980", "0", "Petty Cash #TAG#", "ShowDetailPositions"})})
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()

    ' the D-file's petty cash of each day is 12.50; only day 5 has its A-file entry, the other days stay summary bookings
    Dim Petty As DataRow() = Bookings().Where(Function(r) CInt(r("Account")) = 4980).ToArray()
    Assert.Equal(31, Petty.Length)
    Assert.Equal(387.5D, Petty.Sum(Function(r) CDec(r("Amount"))))
    Dim Solved As DataRow = Petty.Single(Function(r) CInt(r("A_FileID")) <> -1)
    Assert.Equal({"05.03.2024", "3", "Reinigungsmittel"}, {Format(Solved("Date"), "dd.MM.yyyy"), Solved("DocNo1").ToString, Solved("BookingText").ToString})
    Assert.Equal("Petty Cash 06.03.2024", Petty.Single(Function(r) Format(r("Date"), "dd.MM.yyyy") = "06.03.2024")("BookingText"))
    Assert.Equal(30, Conv.Store.ToshibaTec.Cash.D_T_FileDataConversionProtocol.Cast(Of DataRowView).Count(Function(p) p("ProtocolText").ToString.Contains("nicht aufgelöst")))
  End Sub

  ' Each accounting system and format: the file in the export folder, its header lines, the booking count and the
  ' line of the cash difference (-2.50 on 02.03., cash 1000 against 4900, cost centre 100).
  <Theory>
  <InlineData(2, 1, False, "EXTF_Buchungsstapel_Tec-Kasse_123_03_2024_42.csv", 2, "2,50;""H"";""EUR"";;;;1000;4900;"""";0203;"""";"""";;""Kassendifferenz 02.03.2024"";;;;;;;;;;;;;;;;;;;;;;;""100"";""""")>
  <InlineData(2, 2, False, "DATEV_PV_123_03_2024.TXT", 1, "H0000000002,50000001000000004900    02032024                        100             Kassendifferenz 02.03.2024")>
  <InlineData(2, 1, True, "Kassenbuch_123_03_2024_42.csv", 1, "02.03.2024;"""";""Kassendifferenz 02.03.2024"";;2,50;1000;4900;"""";""100"";""""")>
  <InlineData(1, 10, False, "SBS_Kasse_123_03_2024.DAT", 0, "240302202403000000100000000049001000000000250000000                        07000000000100000000000000Kassendifferenz 02.03.2024")>
  <InlineData(4, 20, False, "Sage_OL_Kasse_123.txt", 0, "123;02.03.2024;""240302"";1000;4900;""H"";2,50;"""";"""";""100"";"""";""Kassendifferenz 02.03.2024""")>
  Public Sub Export_InEachAccountingFormat_WritesEveryBookingIntoTheExportFolder(ByVal AccountingSystemID As Integer, ByVal ExportFormatID As Integer, ByVal UseDatevCSVFile As Boolean,
                                                                                 ByVal FileName As String, ByVal HeaderLines As Integer, ByVal CashDifferenceLine As String)
    Prepare(AccountingSystemID, ExportFormatID, UseDatevCSVFile)
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()
    Frm.btnExport.PerformClick()

    Assert.Equal({FileName}, Directory.GetFiles(ExportFolder).Select(Function(f) Path.GetFileName(f)).ToArray())
    Dim Lines As String() = File.ReadAllLines(Path.Combine(ExportFolder, FileName), Encoding.GetEncoding(1252))
    Assert.Equal(HeaderLines + 39, Lines.Length)
    Assert.Contains(CashDifferenceLine, Lines.Select(Function(l) l.TrimEnd()))
    Assert.Equal(39, Conv.Store.ToshibaTec.Cash.ExportLog.ExportedBookingsCount)
    Assert.EndsWith("(39 Buchungen)", Messenger.Shown.Last().Value)
  End Sub

  ' Export before any booking was created (the screen's offer declined): the refusal 380, no file.
  <Fact>
  Public Sub Export_BeforeAnyBooking_IsRefused()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV)
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnExport.PerformClick()

    Assert.Equal({380}, TestEnv.ShownNumbers())
    Assert.Empty(Directory.GetFiles(ExportFolder))
  End Sub

  ' What the export needs, changed after the bookings were made: the store's export folder, else the general one, the
  ' mandate, the Datev adviser number and account length; without it the export stops with the caller's message.
  <Theory>
  <InlineData("ExportPath", 383)>
  <InlineData("GeneralAccountExportPath", 382)>
  <InlineData("MandateNo", 378)>
  <InlineData("DatevBeraterNo", 151)>
  <InlineData("ImpersonalAccountsLength", 395)>
  Public Sub Export_WithoutWhatItNeeds_ShowsTheCallersMessageAndWritesNothing(ByVal Setting As String, ByVal MessageNo As Integer)
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV)
    Dim Missing As String = Path.Combine(Work, "Fehlt")
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()
    Select Case Setting
      Case "ExportPath" : Conv.Store.ToshibaTec.Cash.CashAccountingProperties.ExportPath = Missing
      Case "GeneralAccountExportPath" : Conv.GeneralProperties.GeneralAccountExportPath = Missing
      Case "MandateNo" : Conv.Store.AccountingProperties.MandateNo = 0
      Case "DatevBeraterNo" : Conv.GeneralProperties.DatevBeraterNo = 0
      Case "ImpersonalAccountsLength" : Conv.Store.AccountingProperties.ImpersonalAccountsLength = 3
    End Select
    Messenger.Shown.Clear()
    Frm.btnExport.PerformClick()

    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
    If Setting.EndsWith("Path") Then Assert.Contains(Missing, Messenger.Shown(0).Value)
    Assert.Empty(Directory.GetFiles(ExportFolder))
    Assert.Equal("Buchungen wurden noch nicht exportiert.", Frm.lblExportDate.Text)
  End Sub

  <Fact>
  Public Sub Split_OfARevenueBooking_MovesThePartToTheNewContraAccountAndKeepsTheTotal()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV)
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()
    Dim Total As Decimal = Bookings().Sum(Function(r) CDec(r("Amount")))
    Dim Row As DataGridViewRow = Frm.DataGridview1.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("BookingText").ToString = "Umsatz 01.03.2024")
    Dim BookingID As Integer = CInt(CType(Row.DataBoundItem, DataRowView)("AccountingDataID"))
    Frm.DataGridview1.CurrentCell = Row.Cells("Amount")

    ' the modal dialog gets its part typed into its grid's new row, 300.00 to the contra account 8300, Enter, then OK
    Dim Header As String = Nothing
    Dim Driver As New Timer With {.Interval = 100}
    AddHandler Driver.Tick, Sub()
                              Dim Dlg As dlgAccountingSplit = Application.OpenForms.OfType(Of dlgAccountingSplit).FirstOrDefault()
                              If Dlg Is Nothing OrElse Not Dlg.Visible Then Exit Sub
                              Driver.Stop()
                              Dim Grid As System.Windows.Forms.DataGridView = Dlg.DataGridView1
                              Header = Grid.Columns("SplitAmount").HeaderText
                              GridUser.Enter(Grid, Grid.NewRowIndex, "SplitAmount", "300")
                              GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "Account", "8300")
                              GridUser.Click(Grid, Grid.CurrentCell.RowIndex, "BookingText")
                              GridUser.Type(Grid, "Umsatz außer Haus")
                              GridUser.Press(Grid, Keys.Enter)
                              Dlg.OK_Button.PerformClick()
                            End Sub
    Driver.Start()
    Frm.btnSplit.PerformClick()
    Driver.Dispose()

    Assert.Equal("Aufteilungsbetrag", Header)
    Dim Rows As DataRow() = Bookings()
    Assert.Equal(Total, Rows.Sum(Function(r) CDec(r("Amount"))))
    Assert.Equal(1500D, CDec(Rows.Single(Function(r) CInt(r("AccountingDataID")) = BookingID)("Amount")))
    Dim NewPart As DataRow = Rows.Single(Function(r) CInt(r("SplitID")) = BookingID)
    Assert.Equal({"01.03.2024", "300", "1000", "8300", "Umsatz außer Haus", "100"},
                 {Format(NewPart("Date"), "dd.MM.yyyy"), NewPart("Amount").ToString, NewPart("Account").ToString, NewPart("ContraAccount").ToString, NewPart("BookingText").ToString, NewPart("CostCenter").ToString})
    Assert.Equal(Rows.Length, Frm.DataGridview1.Rows.Count)
  End Sub

  ' The booking's context menu leads to the source data it was made from: the view of the D/T, L, R or A file,
  ' filtered to the booking, shows the rows behind it ("day amount").
  <Theory>
  <InlineData("2.8.1", "Kassendifferenz 02.03.2024", "D_T-File", "frmStore_D_T_File", "02.03. -2,50")>
  <InlineData("2.8.1", "Bürobed Reinigungsmittel", "L-File", "frmStore_L_File", "05.03. 12,50")>
  <InlineData("2.8.1", "Kreditkarte", "R-File", "frmStore_R_File", "01.03. 120,00")>
  <InlineData("2.8.0", "Reinigungsmittel", "A-File", "frmStore_A_File", "05.03. 12,50")>
  Public Sub SourceData_OfABooking_ShowsTheRowsBehindIt(ByVal FFWINVersion As String, ByVal BookingText As String, ByVal ItemName As String, ByVal FormName As String, ByVal Expected As String)
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV, FFWINVersion:=FFWINVersion,
            MoreTemplates:=If(FFWINVersion = "2.8.1", Nothing, {({"Petty Cash pro Tag", "4980", "0", "Petty Cash #TAG#", "ShowDetailPositions"})}))
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()
    Dim Row As DataGridViewRow = Frm.DataGridview1.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("BookingText").ToString.Trim = BookingText)
    Dim Rows As DataRowView() = RowsShownBy(FormName, Sub() ClickMenu(Frm, Row, ItemName))
    Assert.Equal(Expected, String.Join(" | ", Rows.Select(Function(r) Format(r("BookingDate"), "dd.MM.") & " " & Format(r(If(r.Row.Table.Columns.Contains("Value"), "Value", "Amount")), "0.00"))))
  End Sub

  ' "Protokoll anzeigen": the protocol of the bookings just created (here the days whose petty cash has no A-file entry).
  <Fact>
  Public Sub ShowProtocol_ShowsTheConversionProtocol()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV, FFWINVersion:="2.8.0",
            MoreTemplates:={({"Petty Cash pro Tag", "4980", "0", "Petty Cash #TAG#", "ShowDetailPositions"})})
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Frm.btnReloadData.PerformClick()
    Dim Lines As String() = RowsShownBy("frmStoreAccountingDataProtocol", Sub() Frm.btnShowProtoCol.PerformClick()).Select(Function(r) r("ProtocolText").ToString).ToArray()
    Assert.Equal(Conv.Store.ToshibaTec.Cash.D_T_FileDataConversionProtocol.Cast(Of DataRowView).Select(Function(r) r("ProtocolText").ToString), Lines)
    Assert.Equal(30, Lines.Count(Function(l) l.Contains("nicht aufgelöst")))
  End Sub

  ' "Funktionstasten": the store's function-key accounts (frmStoreCashAccountingKeycodes) open from the booking screen.
  <Fact>
  Public Sub KeyCodes_OpenWithTheStoresFunctionKeys()
    Prepare(Converter.AccountingSystemIDs.AccSystemDatev, Converter.AccountingExportFormatIDs.DatevCSV)
    Dim Frm As frmStoreAccountingData = OpenBookingScreen()
    Dim Keys As String() = RowsShownBy("frmStoreCashAccountingKeycodes", Sub() Frm.btnKeyCodes.PerformClick()).Select(Function(r) r("KeyCapture").ToString).ToArray()
    Assert.Equal(16, Keys.Length)
    Assert.Contains("F5", Keys)
  End Sub

End Class
