Imports System.Text
Imports System.Windows.Forms
Imports ixnoviaUniversal

' Wage booking "Lohn - buchen" (frmStoreWageData): the month 3/2024 of store 42 (StoreFiles: two persons with
' hours, a vacation day, a worked public holiday, a night shift, long days, an advance and a cash difference)
' imported as the manual ZIP import does, templates for its work symbols as "Lohn - Einstellungen" writes them,
' then the form's buttons: create bookings, manual reset, export in each wage system, special export.
Public Class WageTests
  Implements IDisposable

  Private Const Lodas As Integer = 2, LG As Integer = 3, SBS As Integer = 1, Addison As Integer = 4, Sage As Integer = 5
  ''' <summary>The fixed zero fields and end of an SBS record after the two values, shown as "~" in the expected lines.</summary>
  Private Shared ReadOnly SbsTail As String = New String("0"c, 48) & "0000  E" & New String("0"c, 62)

  ''' <summary>The files each wage system writes for the month, in the order of the export's file names.</summary>
  Private Shared ReadOnly ExpectedFiles As New Dictionary(Of Integer, String()) From {
    {Lodas, {"Lohn_77_03_2024_42.TXT", "[Allgemein]", "Ziel=LODAS", "BeraterNr=4711", "MandantenNr=77", "Datumsformat=TT/MM/JJJJ", "[Satzbeschreibung]",
      "1;u_lod_bwd_buchung_standard;abrechnung_zeitraum#bwd;bs_nr#bwd;bs_wert_butab#bwd;la_eigene#bwd;kostenstelle#bwd;kostentraeger#bwd;abw_allg_zuschlag#bwd;abw_lohnfaktor#bwd;lohnver_proz_satz#bwd;pers_zuschlag#bwd;pnr#bwd",
      "2;u_lod_bwd_buchung_kalendarium;abrechnung_zeitraum#bwd;as_kal#bwd;stunden_pro_tag#bwd;la_eigene#bwd;kalendertag#bwd;kalenderwoche#bwd;wochentag#kal;kostenstelle#bwd;kostentraeger#bwd;abw_allg_zuschlag#bwd;abw_lohnfaktor#bwd;lohnver_proz_satz#bwd;pers_zuschlag#bwd;pnr#bwd",
      "[Bewegungsdaten]", "1;01/03/2024;;18,5;100;;;;;;;1001", "1;01/03/2024;;6,5;400;;;;;;;1001", "1;01/03/2024;;-2,5;510;;;;;;;1001", "1;01/03/2024;;2,0;600;;;;;;;1001",
      "1;01/03/2024;;27,0;100;;;;;;;1002", "1;01/03/2024;;7,0;150;;;;;;;1002", "1;01/03/2024;;8,0;200;;;;;;;1002", "1;01/03/2024;;-100,0;500;;;;;;;1002",
      "2;01/03/2024;;1,0;300;3;9;So;;;;;;;1001"}},
    {LG, {"Lohn_77_03_2024_42.TXT", "4711;77;03/2024", "1001;;;100;;;18,5;;;;", "1001;;;400;;;6,5;;;;", "1001;;;510;;;-2,5;;;;", "1001;;;600;;;2,0;;;;", "1001;;;300;;;1,0;;;;",
      "1002;;;100;;;27,0;;;;", "1002;;;150;;;7,0;;;;", "1002;;;200;;;8,0;;;;", "1002;;;500;;;-100,0;;;;"}},
    {SBS, {"BEWA-077.DAT", "240331001001010000000185000000000~", "240331001001040000000065000000000~", "240331001001051010000025000000000~", "240331001001060000000020000000000~",
      "240303001001030000000010000000000~", "240331001002010000000270000000000~", "240331001002015000000070000000000~", "240331001002020000000080000000000~",
      "240331001002050010001000000000000~"}},
    {Addison, {"IMP_LBW_77.TXT", "77;1001;100;;;;01.03.2024;0,00;0;0,00;18,50;0,00", "77;1001;400;;;;01.03.2024;0,00;0;0,00;6,50;0,00", "77;1001;510;;;;01.03.2024;0,00;0;0,00;0,00;-2,50",
      "77;1001;600;;;;01.03.2024;0,00;0;0,00;2,00;0,00", "77;1001;300;;;3;01.03.2024;0,00;0;1,00;0,00;0,00", "77;1002;100;;;;01.03.2024;0,00;0;0,00;27,00;0,00",
      "77;1002;150;;;;01.03.2024;0,00;0;0,00;7,00;0,00", "77;1002;200;;;;01.03.2024;0,00;0;0,00;8,00;0,00", "77;1002;500;;;;01.03.2024;0,00;0;0,00;0,00;-100,00"}},
    {Sage, {"Sage_OL_Lohn_77.txt", "77;3;2024;1001;100;;"""";"""";"""";18,50;0,00;0,00;"""";""""", "77;3;2024;1001;400;;"""";"""";"""";6,50;0,00;0,00;"""";""""",
      "77;3;2024;1001;510;;"""";"""";"""";0,00;-2,50;0,00;"""";""""", "77;3;2024;1001;600;;"""";"""";"""";2,00;0,00;0,00;"""";""""",
      "77;3;2024;1002;100;;"""";"""";"""";27,00;0,00;0,00;"""";""""", "77;3;2024;1002;150;;"""";"""";"""";7,00;0,00;0,00;"""";""""",
      "77;3;2024;1002;200;;"""";"""";"""";8,00;0,00;0,00;"""";""""", "77;3;2024;1002;500;;"""";"""";"""";0,00;-100,00;0,00;"""";""""",
      "Sage_OL_Lohn_FZ_77.txt", "77;3;2024;1001;300;03.03.2024;;03.03.2024;""N"";"""";1,0;1,0"}}}

  Private ReadOnly Host As New Form
  Private Conv As Converter
  Private Frm As frmStoreWageData
  Private ExportFolder As String

  Public Sub Dispose() Implements IDisposable.Dispose
    Host.Dispose()
    Messenger.Answer = Nothing
  End Sub

  ''' <summary>
  ''' The month imported from the folder of manual ZIPs through ToshibaTecDataProvider.ReadStoreFile, as dlgImport
  ''' does for one store; the settings as the settings pages write them: wage system, Datev adviser, export folder,
  ''' overtime above 20 hours, mandate 77, staff numbers "nie umschlüsseln", the L payment type "Vorschuss" mapped
  ''' to the wage advance (frmStoreWagePettyMapping), and one template per work symbol (AddTemplate).
  ''' </summary>
  Private Sub ImportMonth(ByVal WageSystemID As Integer, Optional ByVal AdvanceInFollowingMonth As Boolean = False, Optional ByVal StoreNo As Integer = 42)
    Conv = TestEnv.Start(StoreNo)
    Dim ZipFolder As String = StoreFiles.WriteZip(Path.Combine(Path.GetTempPath(), "GarriZaWage_" & Guid.NewGuid().ToString("N")), StoreNo, 2024, 3)
    ExportFolder = Path.Combine(Path.GetDirectoryName(ZipFolder), "Lohn")
    Directory.CreateDirectory(ExportFolder)
    With Conv.GeneralProperties
      .WageSystemID = WageSystemID : .DatevBeraterNo = 4711 : .OverTimeTresholdHours = 20
      .DataSupportTypeID = NorroDex.DataSupportTypeIDs.Stick
      .GeneralStoreDataImportPath = Path.GetDirectoryName(ZipFolder)
      .GeneralWageExportPath = ExportFolder
      .AcceptChanges()
    End With
    Conv.Store.Properties.PeriodYear = 2024 : Conv.Store.Properties.PeriodMonth = 3 : Conv.Store.Properties.AcceptChanges()
    Conv.ImportMode = Converter.ImportModes.SingleCall
    Assert.True(Conv.Store.ToshibaTec.DataProvider.ReadStoreFile(2024, 3).TransferComplete)
    With Conv.Store.ToshibaTec.Wage.WageProperties
      .MandateNo = 77 : .PersNoMappingModeID = ToshibaTecWage.PersNoMappingModeValues.PersNoMappNever
      .AcceptChanges()
    End With
    For Each Mapping As NorroDex.tabStoreWagePettyMappingRow In Conv.StoresWagePettyMappings.Select("L_FilePaymentTypeID>=0")
      If Conv.Stores_L_FilesPaymentTypes.FindByL_FilePaymentTypeID(Mapping.L_FilePaymentTypeID).PaymentType = 1 Then Mapping.IsWageAdvanceMapped = True
    Next
    Conv.StoresWagePettyMappings.AcceptChanges()
    Dim Both As Integer() = {9, 11}
    AddTemplate("Stunden", 100, "A", Both)
    With AddTemplate("Urlaub", 300, "U", Both)
      .NeedDate = True : .IsAbsenceTime = (WageSystemID = Sage)
    End With
    AddTemplate("Feiertag", 200, "FZ", Both)
    AddTemplate("Nacht", 150, "C-N", Both)
    AddTemplate("Überstunden", 400, "C-UE", Both)
    AddTemplate("Vorschuss", 500, "C-VPC", Both).SpecialWageExport = AdvanceInFollowingMonth
    AddTemplate("Kassendifferenz", 510, "C-KDPC", Both)
    AddTemplate("Anwesenheit", 600, "C-AT", {9})
    Conv.StoresWageTemplates.AcceptChanges()
  End Sub

  ''' <summary>A template as frmStoreWageProperties leaves it: the grid's new row, then the rows its two mapping dialogs write on OK.</summary>
  Private Function AddTemplate(ByVal ShowAs As String, ByVal LANo As Integer, ByVal Symbol As String, ByVal ModeIDs As Integer()) As NorroDex.tabStoreWageTemplatesRow
    Dim Item As DataRowView = Conv.Store.ToshibaTec.Wage.WageTemplates.AddNew()
    Item("ShowAs") = ShowAs : Item("LANo") = LANo
    Item.EndEdit()
    Dim Template As NorroDex.tabStoreWageTemplatesRow = CType(Item.Row, NorroDex.tabStoreWageTemplatesRow)
    Dim Field As NorroDex.tab_P_FileFieldsRow = CType(Conv.P_FileFields.Select("FieldShortName='" & Symbol & "'")(0), NorroDex.tab_P_FileFieldsRow)
    Dim FieldMapping = Conv.StoresWageTemplate_P_FileFieldMappings.NewtabStoreWageTemplate_P_FileFieldsMappingRow
    FieldMapping.StoreID = Conv.Store.StoreID : FieldMapping.WageTemplateID = Template.WageTemplateID : FieldMapping.P_FileFieldID = Field.P_FileFieldID
    Conv.StoresWageTemplate_P_FileFieldMappings.Rows.Add(FieldMapping)
    Conv.StoresWageTemplate_P_FileFieldMappings.AcceptChanges()
    For Each ModeID As Integer In ModeIDs
      Dim ModeMapping = Conv.StoresWageTemplateModeOfEmploymentMappings.NewtabStoreWageTemplatesModeOfEmploymentMappingRow
      ModeMapping.StoreID = Conv.Store.StoreID : ModeMapping.WageTemplateID = Template.WageTemplateID : ModeMapping.ModeOfEmploymentID = ModeID
      Conv.StoresWageTemplateModeOfEmploymentMappings.Rows.Add(ModeMapping)
    Next
    Conv.StoresWageTemplateModeOfEmploymentMappings.AcceptChanges()
    Template.MainFactor = Field.FieldName
    Return Template
  End Function

  ''' <summary>"Lohn - buchen" embedded in a shown host window, as Main shows it in its panel; the offer to book on showing is declined.</summary>
  Private Sub OpenWageData()
    Messenger.Answer = Function(No) If(No = 191, MsgBoxResult.No, MsgBoxResult.Yes)
    Frm = New frmStoreWageData
    Frm.Converter = Conv
    Host.Controls.Add(Frm)
    Host.Show()
    Frm.Show()
    Application.DoEvents()
  End Sub

  ''' <summary>The button "Lohnbuchungen aus Arbeitszeitdaten des Stores erzeugen": 191 answered Yes, the offer to show the protocol No.</summary>
  Private Sub CreateBookings()
    TestEnv.AnswerAll()
    Messenger.Answer = Function(No) If(No = 194 OrElse No = 471 OrElse No = 245, MsgBoxResult.No, MsgBoxResult.Yes)
    Frm.btnReloadData.PerformClick()
  End Sub

  ''' <summary>The person's booked value for the template with LANo on the month row (Day "") or on the row of the day (dd.MM.).</summary>
  Private Function Booked(ByVal PersNo As Integer, ByVal LANo As Integer, Optional ByVal Day As String = "") As Decimal
    Dim TemplateID As Integer = CType(Conv.StoresWageTemplates.Select("LANo=" & LANo)(0), NorroDex.tabStoreWageTemplatesRow).WageTemplateID
    Return Conv.Store.ToshibaTec.Wage.WageData.Table.Select("PersNoExport=" & PersNo).
      Where(Function(r) If(CDate(r("Date")) = Date.MinValue, "", CDate(r("Date")).ToString("dd.MM.")) = Day).Sum(Function(r) CDec(r(TemplateID & "Main")))
  End Function

  ''' <summary>Does Click, which opens the modal view T; returns what Look reads from it once shown (from a timer in its message loop), then closes it.</summary>
  Private Shared Function FromDialog(Of T As Form, R)(ByVal Look As Func(Of T, R), ByVal Click As Action) As R
    Dim Result As R, Seen As Boolean = False
    Using Tmr As New Timer With {.Interval = 50}
      AddHandler Tmr.Tick, Sub()
                             Dim Dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                             If Dlg Is Nothing Then Exit Sub
                             Tmr.Stop()
                             Try
                               Result = Look(Dlg) : Seen = True
                             Finally
                               Dlg.Close()
                             End Try
                           End Sub
      Tmr.Start()
      Click()
    End Using
    Assert.True(Seen, GetType(T).Name & " was not shown")
    Return Result
  End Function

  ''' <summary>The time-sheet view's rows as "staff number, from date".</summary>
  Private Shared Function TimeSheetRows(ByVal Dlg As frmStore_P_File) As String()
    Return Dlg.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("StaffNumber").Value.ToString & " " & CDate(r.Cells("FromDate").Value).ToString("dd.MM.")).ToArray()
  End Function

  Private Function Protocol(ByVal MessageID As Integer) As String()
    Return Conv.Stores_P_Files_ConversionProtcols.Select("MessageID=" & MessageID).Select(Function(r) r("ProtocolText").ToString).ToArray()
  End Function

  <Fact>
  Public Sub CreateBookings_BooksHoursHolidayNightOvertimeDaysAndPettyCash_PersonWithoutTemplateInProtocol()
    ImportMonth(Lodas)
    OpenWageData()
    CreateBookings()
    Assert.Equal({191, 471}, TestEnv.ShownNumbers())
    Assert.Equal(3, Conv.Store.ToshibaTec.Wage.WageData.Count)
    ' Anna Müller (full time): 8 + 10.5 hours, a vacation day on its day, 26.5 - 20 overtime hours, a cash difference of -2.50, two presence days.
    Assert.Equal({18.5D, 1D, 6.5D, -2.5D, 2D, 0D}, {Booked(1001, 100), Booked(1001, 300, "03.03."), Booked(1001, 400), Booked(1001, 510), Booked(1001, 600), Booked(1001, 500)})
    ' Jörg Schäfer (part time): 8 + 2 + 6 + 11 hours, 8 public holiday and 7 night hours, the advance of 100.00; no presence days template for part time.
    Assert.Equal({27D, 8D, 7D, -100D, 0D}, {Booked(1002, 100), Booked(1002, 200), Booked(1002, 150), Booked(1002, 500), Booked(1002, 600)})
    Dim Missing As String = Assert.Single(Protocol(176))
    Assert.Contains("Anwesenheitstage", Missing)
    Assert.Contains("Personal-Nr. Store: 1002", Missing)
    Assert.Single(Protocol(392))
    Assert.True(Conv.Store.ToshibaTec.PettyCash.GetData().Single(Function(p) p.No = 1002 AndAlso p.Amount = -100).IsWageBooked)
  End Sub

  ' The person's templates for a work symbol: not "Nie buchen", the staff number in the number circle, the wage type
  ' (hourly wage above 1 = Std.-Lohnempfänger), valid from an entry date on or before the person's (20200301).
  <Theory>
  <InlineData("BookNever", "True", 0)>
  <InlineData("NoCircleStart", "1002", 0)>
  <InlineData("WageTypeID", "2", 0)>
  <InlineData("WageTypeID", "1", 18.5)>
  <InlineData("ValidFromEntryDate", "01.01.2021", 0)>
  <InlineData("ValidFromEntryDate", "01.01.2019", 18.5)>
  Public Sub CreateBookings_TemplateAppliesToPerson(ByVal Column As String, ByVal Value As String, ByVal Hours As Decimal)
    ImportMonth(Lodas)
    Conv.StoresWageTemplates.Select("LANo=100")(0)(Column) = Value
    Conv.StoresWageTemplates.AcceptChanges()
    OpenWageData()
    CreateBookings()
    Assert.Equal(Hours, Booked(1001, 100))
    Assert.Equal(If(Hours = 0, 2, 0), Protocol(176).Count(Function(t) t.Contains("Personal-Nr. Store: 1001")))
  End Sub

  <Fact>
  Public Sub ManualReset_WithoutBookingsOnlyInforms_WithBookingsClearsValuesKeepsPersons()
    ImportMonth(Lodas)
    OpenWageData()
    TestEnv.AnswerAll()
    Frm.btnManualReset.PerformClick()
    Assert.Equal({502511}, TestEnv.ShownNumbers())
    CreateBookings()
    TestEnv.AnswerAll()
    Frm.btnManualReset.PerformClick()
    Assert.Equal({502510}, TestEnv.ShownNumbers())
    Dim Rows As DataRow() = Conv.Store.ToshibaTec.Wage.WageData.Table.Select()
    Assert.Equal({"1001 Müller, Anna", "1001 Müller, Anna", "1002 Schäfer, Jörg"}, Rows.Select(Function(r) r("PersNoExport").ToString & " " & r("Name").ToString))
    Assert.All(Conv.StoresWageTemplates.Select(), Sub(t) Assert.Equal(0D, Rows.Sum(Function(r) CDec(r(t("WageTemplateID").ToString & "Main")))))
    Assert.False(Frm.DataGridview1.Columns("ControlSum").Visible)
  End Sub

  ' "Lohnbuchungen exportieren" in each wage system: the file(s) with one line per booked value, message 237, and
  ' the header shows the export with its count (it is read from the export log, which this button writes).
  <Theory>
  <InlineData(Lodas)>
  <InlineData(LG)>
  <InlineData(SBS)>
  <InlineData(Addison)>
  <InlineData(Sage)>
  Public Sub Export_WritesFileOfWageSystem_HeaderShowsExport(ByVal WageSystemID As Integer)
    ImportMonth(WageSystemID)
    OpenWageData()
    CreateBookings()
    Assert.Equal("Lohndaten wurden noch nicht exportiert.", Frm.lblExportDate.Text)
    TestEnv.AnswerAll()
    Frm.btnExport.PerformClick()
    Assert.Equal({237}, TestEnv.ShownNumbers())
    Dim Expected As String() = ExpectedFiles(WageSystemID)
    Dim Names As String() = Expected.Where(Function(l) Path.HasExtension(l) AndAlso Not l.Contains(";")).ToArray()
    Dim Written As New List(Of String)
    For Each Name As String In Names
      Written.Add(Name)
      Written.AddRange(File.ReadAllLines(Path.Combine(ExportFolder, Name), Encoding.GetEncoding(1252)).Select(Function(l) l.Replace(SbsTail, "~")))
    Next
    Assert.Equal(Expected, Written.ToArray())
    Dim Log As NorroDex.tabStoreWageExportLogRow = Conv.Store.ToshibaTec.Wage.ExportLog
    Assert.Equal(9, Log.ExportedValuesCount)
    Assert.Equal(Log.ExportDate.ToString("G"), Frm.lblExportDate.Text)
    Assert.Equal(String.Join(vbNewLine, Names.Select(Function(n) ExportFolder & "\" & n)), Log.ExportFileName)
    Assert.Equal(Log.ExportFileName & If(Names.Length = 1, "  (9 Lohnbuchungen) ", ""), Frm.lblExportFileName.Text)
    Assert.Equal(If(WageSystemID = LG, ExportFolder & "\BKLohn.INI", ""), Frm.lbliniFileName.Text)
  End Sub

  ' Values of templates marked "Export im Folgemonat": left out of the normal export when 502600 is answered No,
  ' exported alone for the following month by "Sonderexport (Folgemonat)".
  <Fact>
  Public Sub SpecialExport_WritesMarkedValuesForFollowingMonth_NormalExportLeavesThemOut()
    ImportMonth(Lodas, AdvanceInFollowingMonth:=True)
    OpenWageData()
    CreateBookings()
    TestEnv.AnswerAll(MsgBoxResult.No)
    Frm.btnExport.PerformClick()
    Assert.Equal({502600, 237}, TestEnv.ShownNumbers())
    Assert.DoesNotContain("1;01/03/2024;;-100,0;500;;;;;;;1002", File.ReadAllLines(Path.Combine(ExportFolder, "Lohn_77_03_2024_42.TXT")))
    Assert.Equal(8, Conv.Store.ToshibaTec.Wage.ExportLog.ExportedValuesCount)
    TestEnv.AnswerAll()
    Frm.btnExportSpecial.PerformClick()
    Assert.Equal({502598}, TestEnv.ShownNumbers())
    Assert.Contains("4/2024", Messenger.Shown(0).Value)
    Dim Lines As String() = File.ReadAllLines(Path.Combine(ExportFolder, "Lohn_77_04_2024_42.TXT"))
    Assert.Equal({"[Bewegungsdaten]", "1;01/04/2024;;-100,0;500;;;;;;;1002"}, Lines.Skip(Array.IndexOf(Lines, "[Bewegungsdaten]")))
  End Sub

  ' The export stops with its message and writes neither a file nor the export log without a mandate number,
  ' a valid Datev adviser number or an existing export folder.
  <Theory>
  <InlineData("MandateNo", 152)>
  <InlineData("DatevBeraterNo", 151)>
  <InlineData("GeneralWageExportPath", 218)>
  Public Sub Export_WithoutSetting_ShowsMessageWritesNothing(ByVal Setting As String, ByVal MessageNo As Integer)
    ImportMonth(Lodas)
    OpenWageData()
    CreateBookings()
    Select Case Setting
      Case "MandateNo" : Conv.Store.ToshibaTec.Wage.WageProperties.MandateNo = 0
      Case "DatevBeraterNo" : Conv.GeneralProperties.DatevBeraterNo = 0
      Case Else : Conv.GeneralProperties.GeneralWageExportPath = Path.Combine(ExportFolder, "fehlt")
    End Select
    TestEnv.AnswerAll()
    Frm.btnExport.PerformClick()
    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
    Assert.Empty(Directory.GetFiles(ExportFolder))
    Assert.Equal("Lohndaten wurden noch nicht exportiert.", Frm.lblExportDate.Text)
  End Sub

  ' "Stempelzeiten" (btnShowWorkData): the store's time sheet (P file) of the month in its modal view.
  <Fact>
  Public Sub ShowWorkData_ShowsTheStoresTimeSheetRows()
    ImportMonth(Lodas)
    OpenWageData()
    Dim Rows As String() = FromDialog(Of frmStore_P_File, String())(AddressOf TimeSheetRows, Sub() Frm.btnShowWorkData.PerformClick())
    ' Jörg Schäfer's night shift is split at midnight into a row of each day
    Assert.Equal({"1001 01.03.", "1001 02.03.", "1001 03.03.", "1002 01.03.", "1002 02.03.", "1002 03.03.", "1002 04.03."}, Rows.OrderBy(Function(r) r))
  End Sub

  ' The grid's menu "Stempeldaten <Name>" on a person's row: frmStore_P_File.Filter to the person, the view shows
  ' the person's rows; a person without time-sheet rows (here only left in the N file) gets 502570 instead.
  <Theory>
  <InlineData(False)>
  <InlineData(True)>
  Public Sub TimeSheetOfPerson_FromTheGridsMenu_ShowsThePersonsRowsOrTellsThereAreNone(ByVal WithoutRows As Boolean)
    ImportMonth(Lodas)
    OpenWageData()
    CreateBookings()
    If WithoutRows Then
      For Each Row As DataRow In Conv.Stores_P_Files.Select("StaffNumber=1001")
        Row.Delete()
      Next
      Conv.Stores_P_Files.AcceptChanges()
    End If
    Dim Person As DataGridViewRow = Frm.DataGridview1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("PersNoImport").Value.ToString = "1001")
    Frm.DataGridview1.GetType().GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
      Invoke(Frm.DataGridview1, {New DataGridViewCellMouseEventArgs(0, Person.Index, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))})
    TestEnv.AnswerAll()
    ' the user's click on the item (Mono's PerformClick raises only the item's Click, not the menu's ItemClicked)
    Dim Menu As ContextMenuStrip = Frm.DataGridview1.ContextMenuStrip
    Dim Click As Action = Sub() Menu.GetType().GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                  Invoke(Menu, {New ToolStripItemClickedEventArgs(Menu.Items("P-File"))})
    If WithoutRows Then
      Click()
      Assert.Equal({502570}, TestEnv.ShownNumbers())
    Else
      Assert.Equal({"1001 01.03.", "1001 02.03.", "1001 03.03."}, FromDialog(Of frmStore_P_File, String())(AddressOf TimeSheetRows, Click))
      Assert.Empty(TestEnv.ShownNumbers())
    End If
  End Sub

  ' The grid's menu on the new row, a row without clock data, holds only its notice; a click on it does nothing.
  <Fact>
  Public Sub GridMenuOfTheNewRow_ClickOnItsNotice_DoesNothing()
    ImportMonth(Lodas)
    OpenWageData()
    CreateBookings()
    Frm.DataGridview1.GetType().GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
      Invoke(Frm.DataGridview1, {New DataGridViewCellMouseEventArgs(0, Frm.DataGridview1.NewRowIndex, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))})
    Dim Menu As ContextMenuStrip = Frm.DataGridview1.ContextMenuStrip
    Dim Notice As ToolStripItem = Assert.Single(Menu.Items.Cast(Of ToolStripItem))
    TestEnv.AnswerAll()
    Menu.GetType().GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Menu, {New ToolStripItemClickedEventArgs(Notice)})
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ' A cell of "Lohn - buchen" is checked by its column's rule when left: a cost center longer than Datev's eight
  ' digits, a date outside the period 3/2024 and an emptied name are refused with their message.
  <Theory>
  <InlineData("CostCenter", "123456789", 343)>
  <InlineData("Date", "15.03.2023", 203)>
  <InlineData("Name", "", 202)>
  Public Sub EditedCell_IsRefusedByItsColumnsRule(ByVal Column As String, ByVal Text As String, ByVal MessageNo As Integer)
    ImportMonth(Lodas)
    Conv.GeneralProperties.AccountingSystemID = 2
    Conv.Store.Properties.StoreCostCenter = "300"
    OpenWageData()
    CreateBookings()
    Dim Name As String = Frm.DataGridview1.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Name.EndsWith(Column)).Name
    TestEnv.AnswerAll()
    GridUser.Enter(Frm.DataGridview1, 0, Name, Text)
    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
  End Sub

  ' Staff numbers "automatische Store-Nr.-Erkennung": the store's number, here of three digits, is taken off the
  ' front of a longer staff number.
  <Fact>
  Public Sub PersNoExport_StoreNoExtraction_TakesOffAThreeDigitStoreNo()
    ImportMonth(Lodas, StoreNo:=131)
    For Each Row As DataRow In Conv.Stores_P_Files.Select("StaffNumber=1001")
      Row("StaffNumber") = 131000017
    Next
    Conv.Store.ToshibaTec.Wage.WageProperties.PersNoMappingModeID = ToshibaTecWage.PersNoMappingModeValues.PersNoStoreAutoExtract
    With Conv.Store.ToshibaTec.Wage.Coworker
      .SelectCoworker(131000017, False)
      Assert.Equal(17, .PersNoExport())
    End With
  End Sub

  ' The time-sheet field lists of the template settings hold the fields that their own flag allows.
  <Fact>
  Public Sub TimeSheetFieldLists_HoldTheFieldsOfTheirFlag()
    Conv = TestEnv.Start(42)
    Dim Names = Function(View As DataView) View.Cast(Of DataRowView).Select(Function(v) v("FieldShortName").ToString).ToArray()
    Assert.Equal(Conv.P_FileFields.Where(Function(f) f.SecondFactorAllowed).Select(Function(f) f.FieldShortName), Names(Conv.Store.ToshibaTec.Wage.P_FileFieldsSecondFactorAllowed))
    Assert.Equal(Conv.P_FileFields.Where(Function(f) f.ChangeHoursInDaysAllowed).Select(Function(f) f.FieldShortName), Names(Conv.Store.ToshibaTec.Wage.P_FileFieldsChangeHoursToDaysAllowed))
  End Sub

  ' "Abrechnungsinformationen geringfg. Besch." of a person who entered in March of an earlier year and leaves in
  ' the period 3/2024: only the exit is remarked.
  <Fact>
  Public Sub LowWageWorkerInfo_EntryInTheSameMonthOfAnEarlierYear_RemarksOnlyTheExit()
    Conv = TestEnv.Start(42)
    Conv.Store.Properties.PeriodYear = 2024 : Conv.Store.Properties.PeriodMonth = 3
    Dim Info As New Coworker.LowWageWorkerInfo With {.EntryDate = #3/15/2023#, .ExitDate = #3/10/2024#, .NotPayableDays = 21}
    Using Dlg As New frmStoreLowWageWorkerInfo(Conv, 1003, "Neu, Nina", Info)
      Dlg.Show()
      Application.DoEvents()
      Assert.StartsWith("Der Austritt des Mitarbeiters erfolgt am 10.03.2024", Dlg.lblRemarks.Text)
    End Using
  End Sub

  ' "Protokoll anzeigen" (btnShowProtoCol): the protocol of the bookings just created in frmStoreWageDataProtoCol.
  <Fact>
  Public Sub ShowProtocol_ShowsTheBookingProtocol()
    ImportMonth(Lodas)
    OpenWageData()
    CreateBookings()
    Dim Lines As String() = FromDialog(Of frmStoreWageDataProtoCol, String())(
      Function(Dlg) Dlg.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ProtocolText").Value.ToString).ToArray(),
      Sub() Frm.btnShowProtoCol.PerformClick())
    Assert.Equal(Conv.Store.ToshibaTec.Wage.P_FileDataConversionProtocol.Cast(Of DataRowView).Select(Function(r) r("ProtocolText").ToString), Lines)
    Assert.Contains(Protocol(176)(0), Lines)
  End Sub

End Class
