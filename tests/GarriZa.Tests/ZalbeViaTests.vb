Imports System.Text
Imports System.Windows.Forms
Imports ICSharpCode.SharpZipLib.Zip
Imports ixnoviaUniversal
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

' ZalbeVia supplier invoices: import of the invoice PDFs (J12), booking and export (J25).
Public Class ZalbeViaTests
  Implements IDisposable

  ''' <summary>
  ''' Each test gets its own folder under the temp path through a new GUID, because xUnit builds a
  ''' new instance of the class for every test. StartStore hands the four folders below it to the
  ''' settings, so no two tests share files.
  ''' </summary>
  Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "GarriZaZalbeVia_" & Guid.NewGuid().ToString("N"))
  Private ReadOnly ImportFolder As String = Path.Combine(Root, "Import")
  Private ReadOnly WorkFolder As String = Path.Combine(Root, "Arbeit")
  Private ReadOnly ArchiveFolder As String = Path.Combine(Root, "Archiv")
  Private ReadOnly ExportFolder As String = Path.Combine(Root, "Export")
  Private Conv As Converter

  ' The standard invoice: goods and extra costs in the first row, goods only in the second.
  Private Shared ReadOnly StandardRows As String()() = {
    New String() {"Lebensmittel", "3400", "100,00", "7%", "7,00", "4730", "10,00", "19%", "1,90", "110,00"},
    New String() {"Verpackung", "3200", "200,00", "19%", "38,00", "", "", "", "", "200,00"}}

  ''' <summary>
  ''' The folders must exist before WriteInvoice saves into the import folder and before the
  ''' settings point at them.
  ''' </summary>
  Public Sub New()
    For Each Folder As String In {ImportFolder, WorkFolder, ArchiveFolder, ExportFolder}
      Directory.CreateDirectory(Folder)
    Next
    ' The font resolver is a process-wide setting shared by every test, so it is set only when
    ' none is set yet; WriteInvoice needs it to measure and draw text.
    If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New PdfSharp.Snippets.Font.FailsafeFontResolver()
  End Sub

  ''' <summary>
  ''' Messenger.Answer is a shared hook, so it is reset here to keep this class's answers out of
  ''' later tests.
  ''' </summary>
  Public Sub Dispose() Implements IDisposable.Dispose
    Messenger.Answer = Nothing
  End Sub

  ' The questions on the way are answered as the user would; the protocol offered after the
  ' booking is declined, as it would open a modal dialog.
  Private Shared Function Answer(ByVal No As Integer) As MsgBoxResult
    ' Only 502820 and 502852 get a fixed answer; every other question gets Yes. A test that hits
    ' an unplanned question therefore goes on as if confirmed, and the ShownNumbers assertions are
    ' what reveal it.
    Select Case No
      Case 502820 : Return MsgBoxResult.Ok
      Case 502852 : Return MsgBoxResult.No
      Case Else : Return MsgBoxResult.Yes
    End Select
  End Function

  ''' <summary>
  ''' Store 42, period 3/2024, set up as the settings forms store it: accounting system and format,
  ''' adviser number and the ZalbeVia and export folders (general settings; a changed system goes
  ''' through ChangeAccountingSytem), mandate and account length (Fibu settings), creditor, clearing
  ''' account and the transcode 3400 at 7 % goods -> 3410, tax key 9, gross (ZalbeVia settings).
  ''' </summary>
  Private Sub StartStore(Optional ByVal AccountingSystemID As Integer = 2, Optional ByVal ExportFormatID As Integer = 1)
    ' The system is stored with format -1 and accepted before ChangeAccountingSytem runs, and the
    ' caller's format is set only afterwards, so the chosen ExportFormatID is the value that
    ' stays.
    Conv = TestEnv.Start(42)
    Messenger.Answer = AddressOf Answer
    Conv.GeneralProperties.AccountingSystemID = AccountingSystemID
    Conv.GeneralProperties.AccountingExportFormatID = -1
    Conv.GeneralProperties.AcceptChanges()
    Conv.ChangeAccountingSytem()
    With Conv.GeneralProperties
      .AccountingExportFormatID = ExportFormatID
      .DatevBeraterNo = 4567
      .GeneralZalbeViaImportPath = ImportFolder
      .GeneralZalbeViaWorkPath = WorkFolder
      .GeneralZalbeViaArchivePath = ArchiveFolder
      .GeneralAccountExportPath = ExportFolder
      .AcceptChanges()
    End With
    With Conv.Store.AccountingProperties
      .MandateNo = 123
      .ImpersonalAccountsLength = 4
      .AcceptChanges()
    End With
    With Conv.Store.ZalbeVia.AccountingProperties
      .CreditorNo = 70000
      .ClearingAccount = 1590
      .AcceptChanges()
    End With
    ' The one transcode shared by all tests: account 3400 at reduced VAT with goods value only
    ' becomes 3410 with tax key 9. This is what turns the Lebensmittel line into the 3410 booking
    ' the tests expect.
    AddTranscode(3400, Converter.VATTypeID.RedVATID, Converter.AccountingValueTypeIDs.MerchValueOnly, 0, 3410, "9")
    With Conv.Store.Properties
      .PeriodYear = 2024
      .PeriodMonth = 3
      .AcceptChanges()
    End With
    ' Questions raised while the store is set up are cleared, so each test's ShownNumbers holds
    ' only what its own steps showed.
    Messenger.Shown.Clear()
  End Sub

  ''' <summary>
  ''' A transcode row filled as the ZalbeVia settings store it, with no cost center or cost unit. In
  ''' the tests, BookingAmountTypeID 0 books the gross amount (3400 at -107) and 1 books the net
  ''' amount (4730 at -10). AcceptChanges commits the row as if it had been loaded.
  ''' </summary>
  Private Sub AddTranscode(ByVal AccountOrigin As Integer, ByVal VATTypeID As Integer, ByVal ValueTypeID As Integer,
                           ByVal BookingAmountTypeID As Integer, ByVal AccountNew As Integer, ByVal TaxKey As String)
    Dim Row As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = Conv.StoresZalbeViaAccountingTranscodes.NewtabStoreZalbeViaAccountingTranscodesRow
    Row.StoreID = Conv.Store.StoreID
    Row.AccountOrigin = AccountOrigin
    Row.VATTypeID = VATTypeID
    Row.AccountingValueTypeID = ValueTypeID
    Row.BookingAmountTypeID = BookingAmountTypeID
    Row.AccountNew = AccountNew
    Row.TaxKeyAccount = TaxKey
    Row.CostCenter = ""
    Row.CostUnit = ""
    Row.BookWithoutCostCenter = False
    Conv.StoresZalbeViaAccountingTranscodes.Rows.Add(Row)
    Conv.StoresZalbeViaAccountingTranscodes.AcceptChanges()
  End Sub

  ''' <summary>
  ''' An invoice PDF in the layout clsPDFParser reads: page 1 has the values below the labels
  ''' Store-Nr., Rechnungsdatum and RG-Nummer; the table "Datev-Kontierung" has a header line of ten
  ''' items, a caption line and one line per row up to "Summen" (each value centred under its header
  ''' item, the description at the left); then the totals lines.
  ''' </summary>
  Private Sub WriteInvoice(ByVal FileName As String, Optional ByVal StoreNo As Integer = 42, Optional ByVal InvoiceDate As String = "15.03.2024",
                           Optional ByVal Gross As String = "356,90", Optional ByVal WithRows As Boolean = True, Optional ByVal InvoiceNo As String = "4711")
    ' These are the x centres of the ten table columns. A centred item starts at its centre minus
    ' half its measured width; the first item and non-centred lines start 20 points left of the
    ' centre. For example, "100,00" is drawn centred on 205.
    Dim Centres As Double() = {60, 160, 205, 250, 290, 340, 385, 430, 470, 525}
    Using Document As New PdfDocument
      Using Gfx As XGraphics = XGraphics.FromPdfPage(Document.AddPage())
        Dim Font As New XFont("Arial", 8)
        ' Each Line call moves down 14 points. The extra gaps after the invoice head and after
        ' "Summen" separate the blocks of the layout.
        Dim Y As Double = 80
        Dim Line = Sub(Items As String(), Centred As Boolean)
                     For I As Integer = 0 To Items.Length - 1
                       ' Empty items draw nothing, so the second standard row leaves the
                       ' extra-cost columns 5 to 8 blank and the parser sees no extra costs on
                       ' that line.
                       If Items(I) = "" Then Continue For
                       Dim X As Double = If(Centred AndAlso I > 0, Centres(I) - Gfx.MeasureString(Items(I), Font).Width / 2, Centres(I) - 20)
                       Gfx.DrawString(Items(I), Font, XBrushes.Black, X, Y)
                     Next
                     Y += 14
                   End Sub
        ' Labels and values share column positions 0, 3 and 7, so each value lands directly below
        ' its label.
        Line({"Store-Nr.", "", "", "Rechnungsdatum", "", "", "", "RG-Nummer"}, False)
        Line({StoreNo.ToString, "", "", InvoiceDate, "", "", "", InvoiceNo}, False)
        Y += 30
        Line({"Waren-", "Datev-", "Wert", "MWST", "MWST", "Datev-", "Wert", "MWST", "MWST", "Netto-"}, True)
        Line({"bezeichnung", "Konto", "", "%", "Betrag", "Konto", "", "%", "Betrag", "betrag"}, True)
        ' With WithRows False, only the header and "Summen" remain. That is the invoice without
        ' lines which the clearing-account case books as a whole.
        If WithRows Then
          For Each Row As String() In StandardRows
            Line(Row, True)
          Next
        End If
        Line({"Summen"}, True)
        Y += 20
        ' The totals agree with StandardRows: net 100 + 10 + 200 = 310,00, VAT 7,00 + 1,90 + 38,00
        ' = 46,90, gross 356,90. Passing Gross "356,91" leaves the 0,01 that BookDifferences
        ' books.
        Line({"Total Euro Netto", "", "", "", "", "", "", "", "", "310,00"}, False)
        Line({"MWST Gesamt", "", "", "", "", "", "", "", "", "46,90"}, False)
        Line({"Total Euro Brutto", "", "", "", "", "", "", "", "", Gross}, False)
      End Using
      ' The PDF is saved into the import folder, where ImportInvoices and the import dialog look
      ' for invoices.
      Document.Save(Path.Combine(ImportFolder, FileName))
    End Using
  End Sub

  ''' <summary>The user right-clicks the booking's row (the screen builds its menu then) and clicks the menu's item ItemName.</summary>
  Private Shared Sub ClickMenu(ByVal Screen As frmStoreAccountingData, ByVal Row As DataGridViewRow, ByVal ItemName As String)
    ' OnCellMouseClick is protected, so it is invoked by reflection with a right button; the
    ' screen builds its menu in that handler. The menu is then read from the non-public
    ' MyGridContextMenue property.
    Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Screen.DataGridview1.GetType().GetMethod("OnCellMouseClick", Flags).Invoke(Screen.DataGridview1, {New DataGridViewCellMouseEventArgs(0, Row.Index, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))})
    Dim Menu As ContextMenuStrip = CType(GetType(frmStoreAccountingData).GetProperty("MyGridContextMenue", Flags).GetValue(Screen), ContextMenuStrip)
    ' the user's click raises the menu's ItemClicked (Mono's PerformClick raises only the item's Click)
    Menu.GetType().GetMethod("OnItemClicked", Flags).Invoke(Menu, {New ToolStripItemClickedEventArgs(Menu.Items(ItemName))})
  End Sub

  ''' <summary>
  ''' Uses single-call mode and imports the period 3/2024 that StartStore sets, so an invoice dated
  ''' in another month is outside the request.
  ''' </summary>
  Private Function ImportInvoices() As Boolean
    Conv.ImportMode = Converter.ImportModes.SingleCall
    Return Conv.Store.ZalbeVia.ImportInvoices(2024, 3)
  End Function

  ''' <summary>
  ''' Joins each shown message's number and text; it serves as the failure text of import asserts,
  ''' so a failed import shows what the program said.
  ''' </summary>
  Private Shared Function ShownText() As String
    Return String.Join(vbLf, Messenger.Shown.Select(Function(m) m.Key & " " & m.Value))
  End Function

  ''' <summary>
  ''' Bookings are read through the view of AccountingData, so their order is the view's order. The
  ''' tests compare ordered lists against it.
  ''' </summary>
  Private Function Bookings() As DataRow()
    Return Conv.Store.ZalbeVia.AccountingData.Cast(Of DataRowView).Select(Function(v) v.Row).ToArray()
  End Function

  ''' <summary>
  ''' Export files are read as code page 1252, matching the encoding the expected umlaut-free lines
  ''' are compared in.
  ''' </summary>
  Private Function ExportLines(ByVal FileName As String) As String()
    Return File.ReadAllLines(Path.Combine(ExportFolder, FileName), Encoding.GetEncoding(1252))
  End Function

  <Fact>
  Public Sub ImportDialog_ImportsGeneratedInvoiceIntoArchive_LogsNonPdfFile()
    ' The dialog is driven as a user would use it: ZalbeVia data, single call, year 2024 and month
    ' index 2, which is March in the zero-based month list.
    StartStore()
    Conv.Parentform = New Form
    WriteInvoice("RG4711.pdf")
    File.WriteAllText(Path.Combine(ImportFolder, "Notiz.txt"), "keine Rechnung")
    Dim Dlg As New dlgImport
    Dlg.Converter = Conv
    Dlg.Show()
    Dlg.rdBtnZalbeViaData.PerformClick()
    Dlg.rdBtNEinzelabruf.Checked = True
    Dlg.cbxJahr.SelectedItem = 2024
    Dlg.cbxMonat.SelectedIndex = 2
    Dlg.Button_OK.PerformClick()

    ' The two messages must appear in this order: the Ok-answered 502820 first, then 502814.
    Assert.Equal({502820, 502814}, TestEnv.ShownNumbers())
    Dim Invoice As DataRow = Conv.Store.ZalbeVia.Invoices(0).Row
    Assert.Equal(1, Conv.Store.ZalbeVia.Invoices.Count)
    Assert.Equal("4711", Invoice("InvoiceNo"))
    Assert.Equal(New Date(2024, 3, 15), Invoice("InvoiceDate"))
    ' The gross amount is compared as a Double to six places, so 356,90 read from the PDF must
    ' come through exactly.
    Assert.Equal(356.9, CDbl(Invoice("InvoiceAmountBrut")), 6)
    Assert.Equal(0.0, CDbl(Invoice("DifferenceAmount")), 6)
    Dim Lines = Conv.Store.ZalbeVia.InvoiceAccountingAssignments(CInt(Invoice("InvoiceID"))).Cast(Of DataRowView).Select(Function(v) v.Row).ToArray()
    ' Each line's gross is its value plus VAT: 200 + 38 = 238, 100 + 7 = 107, 10 + 1,90 = 11,9.
    ' The extra costs of column 5 carry IsMerchValue False and the row's description.
    Assert.Equal({"3200:238:19:True:Verpackung", "3400:107:7:True:Lebensmittel", "4730:11,9:19:False:Lebensmittel"},
                 Lines.Select(Function(r) String.Join(":", r("Account"), r("AmountBrut"), r("VATPercent"), r("IsMerchValue"), r("Bookingtext"))).ToArray())
    ' The PDF is moved to the archive; the text file stays and is logged as not imported.
    Assert.True(File.Exists(Path.Combine(ArchiveFolder, "RG4711.pdf")))
    Assert.False(File.Exists(Path.Combine(ImportFolder, "RG4711.pdf")))
    Assert.True(File.Exists(Path.Combine(ImportFolder, "Notiz.txt")))
    Dim Protocol As String() = Conv.Store.ZalbeVia.InvoicesImportProtocol.Cast(Of DataRowView).Select(Function(v) v("ProtocolText").ToString).ToArray()
    Assert.Contains("Notiz.txt ist keine PDF Datei." & vbCrLf & "Die Datei wurde nicht importiert", Protocol)
    Assert.Equal(1, Conv.Store.ZalbeVia.ImportLog.ImportedInvoicesCount)
  End Sub

  <Theory>
  <InlineData(43, "15.03.2024")>
  <InlineData(42, "15.04.2024")>
  Public Sub Import_InvoiceOfOtherStoreOrMonth_IsRefused(ByVal StoreNo As Integer, ByVal InvoiceDate As String)
    ' Store 43, or a date in April, does not match store 42 in 3/2024, so the import refuses it
    ' with 502.
    StartStore()
    WriteInvoice("RG4711.pdf", StoreNo, InvoiceDate)
    ' The invoice stays in the import folder and is refused again on the next try.
    For Attempt As Integer = 1 To 2
      Messenger.Shown.Clear()
      Assert.False(ImportInvoices())
      Assert.Equal({502}, TestEnv.ShownNumbers())
      Assert.Equal(0, Conv.Store.ZalbeVia.Invoices.Count)
      Assert.True(File.Exists(Path.Combine(ImportFolder, "RG4711.pdf")))
    Next
  End Sub

  <Fact>
  Public Sub Import_WithTranscodeAlways_AddsMissingTranscodesAndStopsUntilTheyAreCompleted()
    ' With TransCodeAlways, every invoice line needs a transcode. 3400 already has one, so the
    ' import adds rows only for 3200 and 4730 and stops with 426, leaving the PDF in place.
    StartStore()
    Conv.Store.ZalbeVia.AccountingProperties.TransCodeAlways = True
    WriteInvoice("RG4711.pdf")
    Assert.False(ImportInvoices())
    Assert.Equal({426}, TestEnv.ShownNumbers())
    Assert.True(File.Exists(Path.Combine(ImportFolder, "RG4711.pdf")))
    ' The added rows are picked by AccountNew 0, because the set-up 3400 row already maps to 3410.
    Dim NewRows = Conv.Store.ZalbeVia.AccountingTranscodings.Cast(Of DataRowView).Select(Function(v) CType(v.Row, NorroDex.tabStoreZalbeViaAccountingTranscodesRow)).Where(Function(r) r.AccountNew = 0).ToArray()
    Assert.Equal({"3200:2:1:8", "4730:2:2:8"}, NewRows.Select(Function(r) String.Join(":", r.AccountOrigin, r.VATTypeID, r.AccountingValueTypeID, r.TaxKeyAccount)).OrderBy(Function(s) s).ToArray())

    ' Filling each new row's target with its own origin completes the transcodes, and the same
    ' import now passes.
    For Each Row In NewRows
      Row.AccountNew = Row.AccountOrigin
    Next
    Messenger.Shown.Clear()
    Assert.True(ImportInvoices(), ShownText())
    Assert.Equal(1, Conv.Store.ZalbeVia.Invoices.Count)
  End Sub

  ' "ZalbeVia - buchen": the screen offers the booking, then its export button writes the file.
  <Fact>
  Public Sub BookingScreen_BooksImportedInvoiceWithTranscodesAndPagination_ThenExports()
    StartStore()
    ' With pagination on, the invoice takes number 100, its booking texts start with "#100#", and
    ' the counter is left at 101.
    Conv.GeneralProperties.UseZalbeViaPaginNo = True
    Conv.GeneralProperties.NextZalbeViaPaginNo = 100
    ' A second transcode, for the full-VAT extra costs on 4730, goes to 4731 with
    ' BookingAmountTypeID 1. It is therefore booked net at -10 instead of gross -11,90.
    AddTranscode(4730, Converter.VATTypeID.FullVatID, Converter.AccountingValueTypeIDs.NoMerchValueOnly, 1, 4731, "8")
    WriteInvoice("RG4711.pdf")
    Assert.True(ImportInvoices(), ShownText())
    Assert.Equal(101, Conv.GeneralProperties.NextZalbeViaPaginNo)

    ' The screen is embedded in a shown host so that its load runs; the booking it offers there is
    ' accepted by Answer's default Yes.
    Dim Host As New Form
    Dim Screen As New frmStoreAccountingData(Converter.AccountingDataTypes.ZalbeViaData)
    Screen.Converter = Conv
    Host.Controls.Add(Screen)
    Host.Show()
    Screen.Show()
    Application.DoEvents()

    ' Creditor as account; the transcoded lines gross (3400 -> 3410) and net (4730 -> 4731), the
    ' line without transcode on its own account with the tax key of the system.
    Assert.Equal({"70000:3410:-107:9:4711:#100# Lebensmittel:7", "70000:4731:-10:8:4711:#100# Lebensmittel:19", "70000:3200:-238:8:4711:#100# Verpackung:19"},
                 Bookings().Select(Function(r) String.Join(":", r("Account"), r("ContraAccount"), r("Amount"), r("TaxKeyContraAccount"), r("DocNo1"), r("BookingText"), r("VATPercent"))).ToArray())
    Assert.Equal(3, Screen.DataGridview1.Rows.Count)
    Dim Protocol As String() = Conv.Store.ZalbeVia.InvoicesConversionProtocol.Cast(Of DataRowView).Select(Function(v) v("ProtocolText").ToString).ToArray()
    ' The protocol must hold the text message 443 builds from "1" and "356,90".
    Assert.Contains(Conv.Messenger.Message(443).Text("1", "356,90"), Protocol)

    Messenger.Shown.Clear()
    Screen.btnExport.PerformClick()
    Assert.Equal({502853}, TestEnv.ShownNumbers())
    ' The file has two header lines plus one line per booking: 2 + 3.
    Assert.Equal(2 + 3, ExportLines("EXTF_Buchungsstapel_ZalbeVia_123_03_2024_42.csv").Length)
    Assert.Equal(3, Conv.Store.ZalbeVia.ExportLog.ExportedBookingsCount)
    Host.Close()
  End Sub

  ' A transcode with an empty tax key (as TransCodeAlways adds it where GetVATKey knows none) books without a key (0).
  <Fact>
  Public Sub BookingScreen_TranscodeWithEmptyTaxKey_BooksWithoutKey()
    StartStore()
    ' The 3400 transcode's tax key is emptied after setup. Its 3410 booking must then carry tax
    ' key 0 instead of 9.
    Conv.StoresZalbeViaAccountingTranscodes.Single(Function(r) r.AccountOrigin = 3400).TaxKeyAccount = ""
    WriteInvoice("RG4711.pdf")
    Assert.True(ImportInvoices(), ShownText())
    Dim Host As New Form
    Dim Screen As New frmStoreAccountingData(Converter.AccountingDataTypes.ZalbeViaData)
    Screen.Converter = Conv
    Host.Controls.Add(Screen)
    Host.Show()
    Screen.Show()
    Application.DoEvents()

    Assert.Equal(3, Screen.DataGridview1.Rows.Count)
    Assert.Equal(0, CInt(Bookings().Single(Function(r) CInt(r("ContraAccount")) = 3410)("TaxKeyContraAccount")))
    Host.Close()
  End Sub

  ' The booking's menu "ZalbeVia-Rechnung": frmStoreZalbeViaInvoiceData.ShowInvoice opens the invoice view on the
  ' booking's invoice (one of two) with its original account assignment.
  <Fact>
  Public Sub BookingScreen_InvoiceOfABooking_ShowsTheImportedInvoice()
    StartStore()
    WriteInvoice("RG4711.pdf")
    ' Two invoices are imported, so the menu must open the view on the booking's own invoice 4712
    ' and not simply on the first.
    WriteInvoice("RG4712.pdf", InvoiceNo:="4712")
    Assert.True(ImportInvoices(), ShownText())
    Dim Host As New Form
    Dim Screen As New frmStoreAccountingData(Converter.AccountingDataTypes.ZalbeViaData)
    Screen.Converter = Conv
    Host.Controls.Add(Screen)
    Host.Show()
    Screen.Show()
    Application.DoEvents()

    Dim Shown As String() = Nothing
    ' The menu click opens the invoice view modally. The timer, polling every 50 ms inside that
    ' dialog's message loop, reads the visible view and closes it, so the click returns. Shown
    ' holds the row count, the current invoice number, the label and the assignment lines.
    Using Tmr As New Timer With {.Interval = 50}
      AddHandler Tmr.Tick, Sub()
                             Dim Dlg As frmStoreZalbeViaInvoiceData = Application.OpenForms.OfType(Of frmStoreZalbeViaInvoiceData)().FirstOrDefault(Function(f) f.Visible)
                             If Dlg Is Nothing Then Exit Sub
                             Tmr.Stop()
                             Try
                               Shown = {Dlg.DataGridView1.RowCount.ToString, Dlg.DataGridView1.CurrentRow.Cells("InvoiceNo").Value.ToString, Dlg.ToolStripLabel2.Text}.
                                 Concat(Dlg.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("BookingText").Value.ToString & " " & Format(r.Cells("AmountBrut").Value, "0.00"))).ToArray()
                             Finally
                               Dlg.Close()
                             End Try
                           End Sub
      Tmr.Start()
      ' The row is chosen by DocNo1 "4712", the booking of the second invoice.
      ClickMenu(Screen, Screen.DataGridview1.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("DocNo1").ToString = "4712"), "Invoice")
    End Using
    Host.Close()
    Assert.Equal({"2", "4712", "Originalkontierung zu Rechung-Nr. 4712", "Verpackung 238,00", "Lebensmittel 107,00", "Lebensmittel 11,90"}, Shown)
  End Sub

  ' What the lines don't cover: a rounding difference (BookDifferences) goes with the last line's
  ' account; an invoice without lines goes whole to the clearing account.
  <Theory>
  <InlineData("356,91", True, 4, "70000:3200:-0,01:Rundungsdifferenz")>
  <InlineData("356,90", False, 1, "70000:1590:-356,9:Gesamtsumme Rechnung")>
  Public Sub ConvertInvoices_BooksTheRestOfTheInvoice(ByVal Gross As String, ByVal WithRows As Boolean, ByVal Count As Integer, ByVal LastBooking As String)
    StartStore()
    ' With BookDifferences, gross "356,91" against lines summing to 356,90 adds a fourth booking
    ' of -0,01 on 3200, the last line's account. Without lines, the one booking is the whole
    ' -356,9 on clearing account 1590.
    Conv.Store.ZalbeVia.AccountingProperties.BookDifferences = True
    WriteInvoice("RG4711.pdf", Gross:=Gross, WithRows:=WithRows)
    Assert.True(ImportInvoices(), ShownText())
    ' ConvertInvoices is called directly, without the booking screen.
    Assert.True(Conv.Store.ZalbeVia.ConvertInvoices(True))
    Dim Rows As DataRow() = Bookings()
    Assert.Equal(Count, Rows.Length)
    Assert.Equal(LastBooking, String.Join(":", Rows.Last()("Account"), Rows.Last()("ContraAccount"), Rows.Last()("Amount"), Rows.Last()("BookingText")))
  End Sub

  ' The store's cost center goes with a transcoded line only; the invoice's next lines, without a transcode, book none.
  <Fact>
  Public Sub ConvertInvoices_CostCenterOfATranscodedLine_StaysOnThatLine()
    StartStore()
    ' Only the 3410 booking, which comes from a transcode, gets cost center 300; the untranscoded
    ' 4730 and 3200 lines get none.
    Conv.Store.Properties.StoreCostCenter = "300"
    WriteInvoice("RG4711.pdf")
    Assert.True(ImportInvoices(), ShownText())
    Assert.True(Conv.Store.ZalbeVia.ConvertInvoices(True))
    Assert.Equal({"3410:300", "4730:", "3200:"}, Bookings().Select(Function(r) r("ContraAccount").ToString & ":" & r("CostCenter").ToString).ToArray())
  End Sub

  ' Each format ZalbeVia.ExportAccountingData offers: the file, its first booking line and the count.
  <Theory>
  <InlineData(2, 1, "EXTF_Buchungsstapel_ZalbeVia_123_03_2024_42.csv", 2, "107,00;""H"";""EUR"";;;;70000;3410;""9"";1503;""4711"";"""";;""Lebensmittel"";;;;;;;;;;;;;;;;;;;;;;;"""";""""")>
  <InlineData(2, 2, "DATEV_PV_123_03_2024.TXT", 1, "H0000000107,000000700000000034109   150320244711                                    Lebensmittel")>
  <InlineData(1, 10, "SBS_ZalbeVia_123_03_2024.DAT", 0, "240315202403000007000000000034101000000010700000009            4711        00000000000000000000000000Lebensmittel")>
  <InlineData(4, 20, "Sage_OL_ZalbeVia_123.txt", 0, "123;15.03.2024;""4711"";70000;3410;""H"";107,00;""9"";"""";"""";"""";""Lebensmittel""")>
  Public Sub ExportAccountingData_WritesTheFileOfTheFormat(ByVal AccountingSystemID As Integer, ByVal ExportFormatID As Integer, ByVal FileName As String,
                                                           ByVal HeaderLines As Integer, ByVal FirstBooking As String)
    ' The accounting system and export format are passed into StartStore, so ChangeAccountingSytem
    ' runs for the system and the format is set after it.
    StartStore(AccountingSystemID, ExportFormatID)
    WriteInvoice("RG4711.pdf")
    Assert.True(ImportInvoices(), ShownText())
    Assert.True(Conv.Store.ZalbeVia.ConvertInvoices(True))
    Assert.True(Conv.Store.ZalbeVia.ExportAccountingData(True), String.Join(",", TestEnv.ShownNumbers()))
    Dim Lines As String() = ExportLines(FileName)
    ' Each format has its own number of header lines (2, 1, 0, 0) followed by one line per
    ' booking. The first booking sits at index HeaderLines, and TrimEnd drops the padding of
    ' fixed-width records.
    Assert.Equal(HeaderLines + 3, Lines.Length)
    Assert.Equal(FirstBooking, Lines(HeaderLines).TrimEnd())
    Assert.Equal(3, Conv.Store.ZalbeVia.ExportLog.ExportedBookingsCount)
    Assert.EndsWith(FileName, Conv.Store.ZalbeVia.ExportLog.ExportFileName)
  End Sub

  <Fact>
  Public Sub ExportWithDocuments_WritesDatevXmlZipWithTheInvoice()
    StartStore()
    ' Exporting with documents writes a ZIP holding the invoice XML, the PDF and document.xml in
    ' place of the plain booking file.
    Conv.Store.ZalbeVia.AccountingProperties.ExportWithDocuments = True
    WriteInvoice("RG4711.pdf")
    Assert.True(ImportInvoices(), ShownText())
    Assert.True(Conv.Store.ZalbeVia.ConvertInvoices(True))
    Assert.True(Conv.Store.ZalbeVia.ExportAccountingData(True), String.Join(",", TestEnv.ShownNumbers()))
    Assert.Equal(3, Conv.Store.ZalbeVia.ExportLog.ExportedBookingsCount)

    Dim Invoice As String
    Using Zip As New ZipFile(Path.Combine(ExportFolder, "Eingangsrechnungen_123.ZIP"))
      ' Names are sorted ordinally, where upper case comes before lower case, giving
      ' "Eingangsrechnung_0.xml", "RG4711.pdf", "document.xml".
      Assert.Equal({"Eingangsrechnung_0.xml", "RG4711.pdf", "document.xml"}, Zip.Cast(Of ZipEntry).Select(Function(e) e.Name).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
      Using Reader As New StreamReader(Zip.GetInputStream(Zip.GetEntry("Eingangsrechnung_0.xml")))
        Invoice = Reader.ReadToEnd()
      End Using
    End Using
    Assert.Contains("invoice_id=""4711""", Invoice)
    ' Splitting on the tag yields one more part than there are tags, so the count minus 1 is the
    ' three item lists, one per line.
    Assert.Equal(3, Invoice.Split({"<invoice_item_list "}, StringSplitOptions.None).Length - 1)
    Assert.Contains("<accounting_info account_no=""3410"" bu_code=""9"" booking_text=""Lebensmittel"">", Invoice)
    Assert.Contains("<total_amount net_total_amount=""310.00"" currency=""EUR"" total_gross_amount_excluding_third-party_collection=""356.90"">", Invoice)
    Assert.Contains("<tax_line currency=""EUR"" tax=""7.00"" tax_amount=""7.00""/>", Invoice)
    ' The 19 % VAT is the sum of both 19 % amounts: 1,90 + 38,00 = 39,90.
    Assert.Contains("<tax_line currency=""EUR"" tax=""19.00"" tax_amount=""39.90""/>", Invoice)
    Assert.Contains("bp_account_no=""70000""", Invoice)
  End Sub

  ' The export checks stop before a file is written, each with the caller's message.
  <Theory>
  <InlineData("StoreFolderMissing", 448)>
  <InlineData("GeneralFolderMissing", 447)>
  <InlineData("AccountLengthInvalid", 395)>
  Public Sub ExportAccountingData_RefusedByItsChecks_WritesNoFile(ByVal FaultCase As String, ByVal MessageNo As Integer)
    StartStore()
    WriteInvoice("RG4711.pdf")
    Assert.True(ImportInvoices(), ShownText())
    Assert.True(Conv.Store.ZalbeVia.ConvertInvoices(True))
    ' Each fault is set only after ConvertInvoices, so the bookings exist and only the export's
    ' own check can stop it.
    Select Case FaultCase
      Case "StoreFolderMissing" : Conv.Store.ZalbeVia.AccountingProperties.ExportPath = Path.Combine(Root, "Fehlt")
      Case "GeneralFolderMissing" : Directory.Delete(ExportFolder)
      ' A length of 3 does not match the 4 that StartStore sets.
      Case "AccountLengthInvalid" : Conv.Store.AccountingProperties.ImpersonalAccountsLength = 3
    End Select
    Assert.False(Conv.Store.ZalbeVia.ExportAccountingData(True))
    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
    ' In the deleted-folder case the folder no longer exists, so this assert passes when the
    ' folder is either missing or empty.
    Assert.False(Directory.Exists(ExportFolder) AndAlso Directory.GetFiles(ExportFolder).Length > 0)
  End Sub

End Class
