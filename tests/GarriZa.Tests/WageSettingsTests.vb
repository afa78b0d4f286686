Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Windows.Forms
Imports Messenger = ixnoviaUniversal.Messenger

' Wage settings, personnel-number mapping, ZalbeVia settings, the personnel list and the N-file view, run as the
' user runs them: the form opened with a started Converter, values changed through its controls (then the event
' the form listens to), the change seen in the database tables.
Public Class WageSettingsTests
  Implements IDisposable

  Private ReadOnly Hosts As New List(Of Form)

  Public Sub Dispose() Implements IDisposable.Dispose
    For Each Host As Form In Hosts
      Host.Dispose()
    Next
    Messenger.Answer = Nothing
  End Sub

#Region "helpers"

  ''' <summary>Licence for stores 42 and 43, messages answered with OK, wage system Datev Lodas (as chosen in the general settings).</summary>
  Private Shared Function StartLodas() As Converter
    Dim Conv As Converter = TestEnv.Start(42, 43)
    TestEnv.AnswerAll(MsgBoxResult.Ok)
    Conv.GeneralProperties.WageSystemID = 2
    Return Conv
  End Function

  ''' <summary>Shows an embedded function form as Main does: in a shown window's panel.</summary>
  Private Function Embed(Of T As Form)(ByVal Frm As T) As T
    Dim Host As New Form With {.Width = 1200, .Height = 800}
    Hosts.Add(Host)
    Host.Show()
    Host.Controls.Add(Frm)
    Frm.Show()
    Application.DoEvents()
    Return Frm
  End Function

  ''' <summary>Raises one of the control's own events (OnClick, OnEnter, OnKeyDown ...) as the user's action would.</summary>
  Private Shared Sub Raise(ByVal Target As Object, ByVal OnEvent As String, ByVal Args As EventArgs)
    Target.GetType().GetMethod(OnEvent, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
  End Sub

  ''' <summary>
  ''' Types Text into Cell (in a combo cell: picks the entry shown as Text) and moves on to NextCell, as the user does:
  ''' the grid checks the cell on leaving it and the row on leaving the row.
  ''' </summary>
  Private Shared Sub TypeInto(ByVal Cell As DataGridViewCell, ByVal Text As String, ByVal NextCell As DataGridViewCell)
    Cell.DataGridView.CurrentCell = Cell
    Cell.DataGridView.BeginEdit(True)
    Cell.DataGridView.EditingControl.Text = Text
    Cell.DataGridView.CurrentCell = NextCell
  End Sub

  ''' <summary>Toggles a check box cell with the space key, then moves on to NextCell.</summary>
  Private Shared Sub Toggle(ByVal Cell As DataGridViewCell, ByVal NextCell As DataGridViewCell)
    Cell.DataGridView.CurrentCell = Cell
    Raise(Cell.DataGridView, "OnKeyDown", New KeyEventArgs(Keys.Space))
    Raise(Cell.DataGridView, "OnKeyUp", New KeyEventArgs(Keys.Space))
    Cell.DataGridView.CurrentCell = NextCell
  End Sub

  ''' <summary>Runs Action on the modal dialog T once the job has opened it (from a timer in its message loop), then closes it if still open.</summary>
  Private Shared Function OnDialog(Of T As Form)(ByVal Action As Action(Of T)) As Timer
    Dim Tmr As New Timer With {.Interval = 50}
    AddHandler Tmr.Tick, Sub()
                           Dim Dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                           If Dlg Is Nothing Then Exit Sub
                           Tmr.Stop()
                           Try
                             Action(Dlg)
                           Finally
                             If Dlg.Visible Then Dlg.Close()
                           End Try
                         End Sub
    Tmr.Start()
    Return Tmr
  End Function

  ''' <summary>
  ''' Clicks a print button: the form hands its protocol to its ProtocolDocument and prints. There is no printer here
  ''' (Mono throws InvalidPrinterException), so the pages are then drawn into a bitmap through the document's
  ''' PrintPage, as a printer gets them. Returns the printed lines: title, header and text.
  ''' </summary>
  Private Shared Function PrintOut(ByVal Frm As Form, ByVal PrintButton As ToolStripButton) As List(Of String)
    Try
      PrintButton.PerformClick()
    Catch ex As InvalidPrinterException
    End Try
    Dim Protocol As Object = Frm.GetType().GetField("MyProtocolDocument", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm)
    Dim Field = Function(Name As String) Protocol.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Protocol)
    Dim Document As PrintDocument = CType(Field("_MyDocument"), PrintDocument)
    Dim Pages As Integer = 0
    Raise(Document, "OnBeginPrint", New PrintEventArgs())
    Using Page As New Bitmap(827, 1169), Canvas As Graphics = Graphics.FromImage(Page)
      Dim Args As PrintPageEventArgs
      Do
        Args = New PrintPageEventArgs(Canvas, New Rectangle(50, 50, 727, 1069), New Rectangle(0, 0, 827, 1169), Nothing)
        Raise(Document, "OnPrintPage", Args)
        Pages += 1
      Loop While Args.HasMorePages AndAlso Pages < 100
    End Using
    Assert.InRange(Pages, 1, 99)
    Dim Lines As New List(Of String) From {Document.DocumentName}
    Lines.AddRange(CType(Field("MyHeaderLines"), String()))
    Lines.AddRange(CType(Field("MyLines"), List(Of String)))
    Return Lines
  End Function

  ''' <summary>Clicks an Excel button; the Excel stand-in writes the sheet as a .csv and names it on the console. Returns its lines.</summary>
  Private Shared Function ExcelCsv(ByVal ExcelButton As ToolStripButton) As String()
    Dim Output As New StringWriter, Before As TextWriter = Console.Out
    Console.SetOut(Output)
    Try
      ExcelButton.PerformClick()
    Finally
      Console.SetOut(Before)
    End Try
    Dim CsvFile As String = System.Text.RegularExpressions.Regex.Match(Output.ToString(), "\S+\.csv").Value
    Assert.True(File.Exists(CsvFile), "Excel: " & Output.ToString() & String.Join(",", TestEnv.ShownNumbers()))
    Return File.ReadAllLines(CsvFile)
  End Function

  ''' <summary>Imports March 2024 of StoreNo from a manual ZIP of store files (FFWIN 2.8.1), as dlgImport does for the selected store.</summary>
  Private Shared Sub Import(ByVal Conv As Converter, ByVal StoreNo As Integer)
    Dim Folder As String = Path.Combine(Path.GetTempPath(), "GarriZaImport_" & Guid.NewGuid().ToString("N"))
    StoreFiles.WriteZip(Folder, StoreNo, 2024, 3)
    Conv.GeneralProperties.DataSupportTypeID = NorroDex.DataSupportTypeIDs.Stick
    Conv.GeneralProperties.GeneralStoreDataImportPath = Folder
    Conv.Store.SelectStore(StoreNo)
    Conv.ImportMode = Converter.ImportModes.SingleCall
    Assert.True(Conv.Store.ToshibaTec.DataProvider.ReadStoreFile(2024, 3).TransferComplete, "Import: " & String.Join(",", TestEnv.ShownNumbers()))
  End Sub

  ''' <summary>A wage template of the current store, as the grid's new row leaves it.</summary>
  Private Shared Function AddTemplate(ByVal Conv As Converter, ByVal ShowAs As String, ByVal LANo As Integer) As NorroDex.tabStoreWageTemplatesRow
    Dim Row As DataRowView = Conv.Store.ToshibaTec.Wage.WageTemplates.AddNew()
    Row("ShowAs") = ShowAs : Row("LANo") = LANo
    Row.EndEdit()
    Return CType(Row.Row, NorroDex.tabStoreWageTemplatesRow)
  End Function

  ''' <summary>A work symbol mapped to the template, as the mapping dialog's OK leaves it.</summary>
  Private Shared Sub MapField(ByVal Conv As Converter, ByVal Template As NorroDex.tabStoreWageTemplatesRow, ByVal P_FileFieldID As Integer)
    Dim Row As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = Conv.StoresWageTemplate_P_FileFieldMappings.NewtabStoreWageTemplate_P_FileFieldsMappingRow()
    Row.StoreID = Template.StoreID : Row.WageTemplateID = Template.WageTemplateID : Row.P_FileFieldID = P_FileFieldID
    Conv.StoresWageTemplate_P_FileFieldMappings.AddtabStoreWageTemplate_P_FileFieldsMappingRow(Row)
    Row.AcceptChanges()
  End Sub

  ''' <summary>A personnel-number mapping of the current store as the wage booking adds it, with the export number the user gave.</summary>
  Private Shared Sub AddPersMapping(ByVal Conv As Converter, ByVal PersNoImport As Integer, ByVal PersNoExport As Integer, ByVal Ignore As Boolean)
    Dim Row As NorroDex.tabStorePersNoMappingRow = Conv.StoresPersonalMappings.NewtabStorePersNoMappingRow()
    Row.StoreID = Conv.Store.StoreID : Row.PersNoImport = PersNoImport : Row.PersNoExport = PersNoExport : Row.AlternateMandateNo = 0
    Row.Name = "Name" & PersNoImport : Row.FirstName = "Vorname" : Row.Ignore = Ignore
    Conv.StoresPersonalMappings.Rows.Add(Row)
    Row.AcceptChanges()
  End Sub

  ''' <summary>The grid's rows as "StoreNo/StaffNumber", sorted.</summary>
  Private Shared Function Listed(ByVal Grid As DataGridView) As String
    Return String.Join(" ", Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("StoreNo").Value.ToString & "/" & r.Cells("StaffNumber").Value.ToString).OrderBy(Function(x) x))
  End Function

#End Region

#Region "wage settings"

  <Fact>
  Public Sub WageSettings_HeaderValues_ReachTheStoresWageProperties_AndAreSaved()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Frm.txtMandantenNr.Text = "4711"
    Frm.txtExportDataPath.Text = Path.GetTempPath()
    Frm.chkBookAlways.Checked = True
    Assert.True(Frm.ValidateChildren())
    Dim Props As NorroDex.tabStoreWagePropertiesRow = Conv.Store.ToshibaTec.Wage.WageProperties
    Assert.Equal({"4711", Path.GetTempPath(), "True"}, {Props.MandateNo.ToString, Props.ExportPath, Props.BookAlways.ToString})

    Conv.SaveDataBase(False)
    Assert.Equal("4711", Frm.txtMandantenNr.Text)
    Conv.Close()
    Dim Again As Converter = TestEnv.StartConverter(TestEnv.MakeLicence(42, 43))
    Assert.Equal(4711, Again.Store.ToshibaTec.Wage.WageProperties.MandateNo)
    Again.Close()
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub WageSettings_TemplateMappings_WriteRowsAndTheCellsInfo()
    Dim Conv As Converter = StartLodas()
    Dim Template As NorroDex.tabStoreWageTemplatesRow = AddTemplate(Conv, "Stunden", 0)
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Dim GridRow As DataGridViewRow = Frm.DataGridview1.Rows(0)
    TypeInto(GridRow.Cells("LANo"), "100", GridRow.Cells("ShowAs"))
    Assert.Equal(100, Template.LANo)

    Using OnDialog(Of frmStoreWageTemplate_P_FileFieldsMapping)(
      Sub(Dlg)
        For Each Row As DataGridViewRow In Dlg.DataGridView1.Rows
          If {"A", "U"}.Contains(Row.Cells("FieldShortName").Value.ToString) Then Row.Cells("Mapped").Value = True
        Next
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.DataGridview1.CurrentCell = GridRow.Cells("WageTemplatePFileFieldMappID")
      Raise(Frm.DataGridview1, "OnClick", EventArgs.Empty)
    End Using
    Dim Filter As String = "StoreID=" & Conv.Store.StoreID & " AND WageTemplateID=" & Template.WageTemplateID
    Assert.Equal({1, 2}, Conv.StoresWageTemplate_P_FileFieldMappings.Select(Filter).Select(Function(r) CInt(r("P_FileFieldID"))).OrderBy(Function(i) i))
    Assert.Equal("Gearbeitet" & vbCrLf & "Urlaub", GridRow.Cells("MainFactor").Value)

    Using OnDialog(Of frmStoreWageTemplateModeOfEmploymentMapping)(
      Sub(Dlg)
        Dlg.DataGridView1.Rows(0).Cells("Mapped").Value = True
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.DataGridview1.CurrentCell = GridRow.Cells("WageTemplateModeOfEmploymentMappID")
      Raise(Frm.DataGridview1, "OnClick", EventArgs.Empty)
    End Using
    Dim Modes As DataRow() = Conv.StoresWageTemplateModeOfEmploymentMappings.Select(Filter)
    Assert.Single(Modes)
    Assert.Equal(Conv.Store.ToshibaTec.Wage.GetModeOfEmploymentDescription(CInt(Modes(0)("ModeOfEmploymentID"))), GridRow.Cells("ModeOfEmploymentInfo").Value)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' A template typed into the new row by mouse and keys (name, wage type), then its work symbol ticked in the mapping
  ''' dialog the row's button opens (the focus leaves the grid first, so the row is saved and gets its number): the
  ''' template and its mapping are kept, one row each.
  ''' </summary>
  <Fact>
  Public Sub WageTemplate_EnteredInTheNewRow_IsKeptWithItsWorkSymbol()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Frm.Parent.Width = 2000
    Dim Grid As DataGridView = Frm.DataGridview1
    GridUser.Enter(Grid, Grid.NewRowIndex, "ShowAs", "Stunden")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "LANo", "100")
    Using OnDialog(Of frmStoreWageTemplate_P_FileFieldsMapping)(
      Sub(Dlg)
        Dlg.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("FieldShortName").Value.ToString = "A").Cells("Mapped").Value = True
        Dlg.OK_Button.PerformClick()
      End Sub)
      GridUser.Click(Grid, Grid.CurrentCell.RowIndex, "WageTemplatePFileFieldMappID")
    End Using
    GridUser.Click(Grid, Grid.NewRowIndex, "ShowAs")
    Dim Template As NorroDex.tabStoreWageTemplatesRow = Conv.StoresWageTemplates.Single(Function(t) t.RowState <> DataRowState.Deleted)
    Assert.Equal({"Stunden", "100"}, {Template.ShowAs, Template.LANo.ToString})
    Assert.Equal({1}, Conv.StoresWageTemplate_P_FileFieldMappings.Select("WageTemplateID=" & Template.WageTemplateID).Select(Function(r) CInt(r("P_FileFieldID"))))
    Assert.Equal(2, Grid.Rows.Count)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' After the work-symbol dialog of the first template, a second one typed into the new row without a wage type: the Tab
  ''' moves on in its row, and leaving the row is refused by the row check (53), so it isn't committed.
  ''' </summary>
  <Fact>
  Public Sub WageTemplate_SecondWithoutWageTypeAfterTheDialog_IsRefusedByTheRowCheck()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Frm.Parent.Width = 2000
    Dim Grid As DataGridView = Frm.DataGridview1
    GridUser.Enter(Grid, Grid.NewRowIndex, "ShowAs", "Stunden")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "LANo", "100")
    Using OnDialog(Of frmStoreWageTemplate_P_FileFieldsMapping)(
      Sub(Dlg)
        Dlg.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("FieldShortName").Value.ToString = "A").Cells("Mapped").Value = True
        Dlg.OK_Button.PerformClick()
      End Sub)
      GridUser.Click(Grid, Grid.CurrentCell.RowIndex, "WageTemplatePFileFieldMappID")
    End Using
    Messenger.Shown.Clear()
    GridUser.Click(Grid, 1, "ShowAs")
    GridUser.Enter(Grid, 1, "ShowAs", "Krank")
    GridUser.Click(Grid, 0, "ShowAs")
    Assert.Equal(1, Grid.CurrentCellAddress.Y)
    Assert.Equal({"Stunden"}, Conv.StoresWageTemplates.Where(Function(t) t.RowState <> DataRowState.Deleted).Select(Function(t) t.ShowAs))
    Assert.Equal({53}, TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' Esc or Enter in the untouched new row of the empty grid keeps the new row current; letters in the LA-Nr. of the template
  ''' typed there are refused by the cell check (49) and commit nothing; corrected, they pass.
  ''' </summary>
  <Fact>
  Public Sub WageTemplate_LettersInTheWageTypeNumber_AreRefusedByTheCellCheck()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Frm.Parent.Width = 2000
    Dim Grid As DataGridView = Frm.DataGridview1
    For Each Key In {Keys.Escape, Keys.Enter}
      GridUser.Click(Grid, 0, "ShowAs")
      GridUser.Click(Grid, 0, "ShowAs")
      GridUser.Press(Grid, Key)
      GridUser.Press(Grid, Key)
      Assert.Equal(0, Grid.CurrentCellAddress.Y)
    Next
    GridUser.Type(Grid, "Test")
    GridUser.Press(Grid, Keys.Tab)
    GridUser.Enter(Grid, 0, "LANo", "x5")
    Assert.Equal({49}, TestEnv.ShownNumbers())
    Assert.True(Grid.IsCurrentCellInEditMode)
    Assert.Empty(Conv.StoresWageTemplates.Where(Function(t) t.RowState <> DataRowState.Deleted))
    GridUser.Type(Grid, "5")
    GridUser.Press(Grid, Keys.Tab)
    Assert.Equal({"Test", "5", "49"}, {Grid.Rows(0).Cells("ShowAs").Value.ToString, Grid.Rows(0).Cells("LANo").Value.ToString, String.Join(",", TestEnv.ShownNumbers())})
  End Sub

  ''' <summary>Shift+Tab from the cell right of the Fehlzeit column, hidden for Datev, reaches the shown cell left of it.</summary>
  <Fact>
  Public Sub WageTemplate_ShiftTab_SkipsTheHiddenColumn()
    Dim Conv As Converter = StartLodas()
    AddTemplate(Conv, "Stunden", 100)
    Dim Grid As DataGridView = Embed(New frmStoreWageProperties With {.Converter = Conv}).DataGridview1
    Grid.CurrentCell = Grid.Rows(0).Cells("SpecialWageExport")
    GridUser.Press(Grid, Keys.Shift Or Keys.Tab)
    Assert.Equal("NeedDate", Grid.CurrentCell.OwningColumn.Name)
  End Sub

  ''' <summary>
  ''' The first template's current name clicked (its edit begins), the grid scrolled by a press on its horizontal scroll
  ''' bar, as the message loop hands it on: the edit keeps the focus, and a click then picks the cell under the mouse (the
  ''' form sets the cell it recorded as the grid lost the focus current again as the grid gets it back, which scrolled the
  ''' grid back before the click was placed).
  ''' </summary>
  <Fact>
  Public Sub WageTemplate_ClickAfterAScrollBarPress_PicksTheCellUnderTheMouse()
    Dim Conv As Converter = StartLodas()
    AddTemplate(Conv, "Stunden", 100)
    Dim Grid As DataGridView = Embed(New frmStoreWageProperties With {.Converter = Conv}).DataGridview1
    GridUser.WindowClick(Grid, 0, "ShowAs")
    Dim Bar As ScrollBar = CType(GetType(DataGridView).GetProperty("HorizontalScrollBar", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid), ScrollBar)
    Dim Point As New IntPtr(Bar.Height \ 2 << 16 Or Bar.Width - 2 * Bar.Height)
    For Each Msg As Integer In {&H201, &H202}
      GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Message.Create(Bar.Handle, Msg, New IntPtr(If(Msg = &H201, 1, 0)), Point)})
    Next
    Application.DoEvents()
    Assert.True(Grid.EditingControl.Focused)
    Dim Target As DataGridViewColumn = Grid.Columns(Grid.HitTest(Grid.Width * 3 \ 4, Grid.GetCellDisplayRectangle(-1, 0, False).Top + 2).ColumnIndex)
    GridUser.WindowClick(Grid, 0, Target.Name)
    Assert.Equal(Target.Name, Grid.CurrentCell.OwningColumn.Name)
  End Sub

  <Fact>
  Public Sub WageSettings_PickedWageType_ReachesTheDatabase()
    Dim Conv As Converter = StartLodas()
    AddTemplate(Conv, "Stunden", 100)
    Dim GridRow As DataGridViewRow = Embed(New frmStoreWageProperties With {.Converter = Conv}).DataGridview1.Rows(0)
    TypeInto(GridRow.Cells("WageTypeID"), "Gehaltsempfänger", GridRow.Cells("ShowAs"))
    Assert.Equal("Gehaltsempfänger", GridRow.Cells("WageTypeID").FormattedValue)
    Assert.Empty(TestEnv.ShownNumbers())
    Conv.SaveDataBase(False)
    Conv.Close()
    Dim Again As Converter = TestEnv.StartConverter(TestEnv.MakeLicence(42, 43))
    Assert.Equal(2, CInt(Again.StoresWageTemplates.Select("ShowAs='Stunden'").Single()("WageTypeID")))
    Again.Close()
  End Sub

  <Fact>
  Public Sub CopyTemplates_OffersAStoreOfTheSameVersionWithTemplates_AndReplacesTheStoresTemplates()
    Dim Conv As Converter = StartLodas()
    Conv.Store.SelectStore(43)
    MapField(Conv, AddTemplate(Conv, "Urlaub", 300), 2)
    Conv.Store.ToshibaTec.Wage.WageProperties.BookAlways = True
    Conv.Store.SelectStore(42)
    MapField(Conv, AddTemplate(Conv, "Alt", 100), 1)
    Conv.Store.ToshibaTec.Wage.WageProperties.MandateNo = 4711
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Dim Offered As New List(Of String)
    Using OnDialog(Of dlgCopyStoreWageTemplates)(
      Sub(Dlg)
        Offered.AddRange(Dlg.cbxStores.Items.Cast(Of String))
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.btnCopyTemplate.PerformClick()
    End Using
    Assert.Equal({Conv.GetStoreInfo(43)}, Offered)
    Assert.Equal({55, 58}, TestEnv.ShownNumbers())
    Dim Copy As NorroDex.tabStoreWageTemplatesRow = CType(Conv.StoresWageTemplates.Select("StoreID=" & Conv.Store.StoreID).Single(), NorroDex.tabStoreWageTemplatesRow)
    Assert.Equal({"Urlaub", "300"}, {Copy.ShowAs, Copy.LANo.ToString})
    Assert.Equal({Copy.WageTemplateID}, Conv.StoresWageTemplate_P_FileFieldMappings.Select("StoreID=" & Conv.Store.StoreID).Select(Function(r) CInt(r("WageTemplateID"))))
    Assert.Equal({"U"}, Conv.Store.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(Copy.WageTemplateID).Cast(Of DataRowView).Select(Function(r) r("FieldShortName").ToString))
    ' The settings come along, the Mandanten-Nr. stays the store's own.
    Assert.True(Conv.Store.ToshibaTec.Wage.WageProperties.BookAlways)
    Assert.Equal(4711, Conv.Store.ToshibaTec.Wage.WageProperties.MandateNo)
  End Sub

  <Fact>
  Public Sub WagePettyMapping_OneCategoryARow_OkKeepsIt_CancelDropsIt()
    Dim Conv As Converter = StartLodas()
    Import(Conv, 42)
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Assert.True(Frm.btnShowWagePettyMappings.Visible)
    Dim Mapping As NorroDex.tabStoreWagePettyMappingRow = Nothing
    Dim Ticks = Function() {Mapping.IsWageMapped, Mapping.IsWageAdvanceMapped, Mapping.IsWorkWearMapped}
    Dim Before As Boolean() = Nothing
    For Each Ok As Boolean In {False, True}
      Using OnDialog(Of frmStoreWagePettyMapping)(
        Sub(Dlg)
          Dim GridRow As DataGridViewRow = Dlg.DataGridView1.Rows(0)
          Mapping = CType(CType(GridRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWagePettyMappingRow)
          Before = Ticks()
          If Not Mapping.IsWageMapped Then Toggle(GridRow.Cells("IsWageMapped"), GridRow.Cells("IsWageAdvanceMapped"))
          Toggle(GridRow.Cells("IsWageAdvanceMapped"), GridRow.Cells("IsWorkWearMapped"))
          If Ok Then Dlg.OK_Button.PerformClick() Else Dlg.Cancel_Button.PerformClick()
        End Sub)
        Frm.btnShowWagePettyMappings.PerformClick()
      End Using
      Assert.Equal(If(Ok, {False, True, False}, Before), Ticks())
      Assert.Equal(DataRowState.Unchanged, Mapping.RowState)
    Next
  End Sub

  ' Leaving a header field checks it and reports what is wrong (the other fields hold valid values).
  <Theory>
  <InlineData("txtMandantenNr", "", 40)>
  <InlineData("txtMandantenNr", "123456", 41)>
  <InlineData("txtExportDataPath", "/gibt/es/nicht", 42)>
  Public Sub WageSettings_HeaderChecks(ByVal Box As String, ByVal Text As String, ByVal MessageNo As Integer)
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = StartLodas()})
    Frm.txtMandantenNr.Text = "4711"
    Frm.Controls.Find(Box, True).Single().Text = Text
    Frm.ValidateChildren()
    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
  End Sub

  ' Changing the mapping mode while numbers are mapped: OK clears the mappings (except ignored ones), Cancel restores the mode.
  <Theory>
  <InlineData(MsgBoxResult.Ok, 1, 1)>
  <InlineData(MsgBoxResult.Cancel, 0, 2)>
  Public Sub WageSettings_MappingModeChange_WithMappings_AsksToClearThem(ByVal Answer As MsgBoxResult, ByVal ModeAfter As Integer, ByVal MappingsAfter As Integer)
    Dim Conv As Converter = StartLodas()
    AddPersMapping(Conv, 1001, 5001, False)
    AddPersMapping(Conv, 1002, 0, True)
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    TestEnv.AnswerAll(Answer)
    Raise(Frm.cbxPersNoMappingMode, "OnEnter", EventArgs.Empty)
    Frm.cbxPersNoMappingMode.SelectedValue = 1
    Raise(Frm.cbxPersNoMappingMode, "OnSelectionChangeCommitted", EventArgs.Empty)
    Assert.Equal({502466}, TestEnv.ShownNumbers())
    Assert.Equal(ModeAfter, CInt(Frm.cbxPersNoMappingMode.SelectedValue))
    Assert.Equal(MappingsAfter, Conv.Store.ToshibaTec.Wage.PersNoMappings.Count)
  End Sub

  ' The dialog offers the visible work symbols that are not excluded, the mapped ones ticked; Cancel changes nothing.
  <Fact>
  Public Sub TemplateMappingDialog_OffersTheIncludedSymbols_CancelKeepsTheMapping()
    Dim Conv As Converter = StartLodas()
    Conv.P_FileFields.FindByP_FileFieldID(3).Exclude = True
    Dim Template As NorroDex.tabStoreWageTemplatesRow = AddTemplate(Conv, "Stunden", 100)
    MapField(Conv, Template, 1)
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Dim Offered As New List(Of String), Ticked As New List(Of String)
    Using OnDialog(Of frmStoreWageTemplate_P_FileFieldsMapping)(
      Sub(Dlg)
        For Each Row As DataGridViewRow In Dlg.DataGridView1.Rows
          Offered.Add(Row.Cells("FieldShortName").Value.ToString)
          If CBool(Row.Cells("Mapped").Value) Then Ticked.Add(Offered.Last) : Row.Cells("Mapped").Value = False
        Next
        Dlg.Cancel_Button.PerformClick()
      End Sub)
      Frm.DataGridview1.CurrentCell = Frm.DataGridview1.Rows(0).Cells("WageTemplatePFileFieldMappID")
      Raise(Frm.DataGridview1, "OnClick", EventArgs.Empty)
    End Using
    Assert.Contains("U", Offered)
    Assert.DoesNotContain("SU", Offered)
    Assert.Equal({"A"}, Ticked)
    Assert.Single(Conv.Store.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(Template.WageTemplateID))
  End Sub

  <Fact>
  Public Sub CopyTemplates_AStoreOfAnotherVersion_IsNotOffered()
    Dim Conv As Converter = StartLodas()
    Conv.Store.SelectStore(43)
    AddTemplate(Conv, "Urlaub", 300)
    Conv.Store.ToshibaTec.FFWINVersion = "2.8.1"
    Conv.Store.SelectStore(42)
    Dim Frm As frmStoreWageProperties = Embed(New frmStoreWageProperties With {.Converter = Conv})
    Frm.btnCopyTemplate.PerformClick()
    Assert.Equal({54}, TestEnv.ShownNumbers())
    Assert.Empty(Conv.StoresWageTemplates.Select("StoreID=" & Conv.Store.StoreID))
  End Sub

#End Region

#Region "personnel-number mapping"

  <Fact>
  Public Sub PersMapping_TypedExportNumber_ReachesTheMappingTable()
    Dim Conv As Converter = StartLodas()
    AddPersMapping(Conv, 1001, 0, False)
    AddPersMapping(Conv, 1002, 0, True)
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    Dim Grid As DataGridView = Frm.DataGridView1
    TypeInto(Grid.Rows(0).Cells("PersNoExport"), "5001", Grid.Rows(1).Cells("PersNoExport"))
    Raise(Frm, "OnValidated", EventArgs.Empty)
    Dim Mapping As NorroDex.tabStorePersNoMappingRow = CType(Conv.StoresPersonalMappings.Select("PersNoImport=1001").Single(), NorroDex.tabStorePersNoMappingRow)
    Assert.Equal(5001, Mapping.PersNoExport)
    Assert.Equal(DataRowState.Unchanged, Mapping.RowState)
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>Two mappings typed into the new row, the second with the lower number: both are kept, listed in order.</summary>
  <Fact>
  Public Sub PersMapping_EnteredInTheNewRow_AreKeptInOrder()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    Dim Grid As DataGridView = Frm.DataGridView1
    For Each Item In {({"1002", "5002", "Schäfer"}), ({"1001", "5001", "Müller"})}
      GridUser.Enter(Grid, Grid.NewRowIndex, "PersNoImport", Item(0))
      GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "PersNoExport", Item(1))
      GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "Name", Item(2))
    Next
    GridUser.Click(Grid, 0, "Name")
    Assert.Equal({"1001/5001/Müller", "1002/5002/Schäfer"}, Conv.StoresPersonalMappings.Select("", "PersNoImport").Select(Function(r) r("PersNoImport").ToString & "/" & r("PersNoExport").ToString & "/" & r("Name").ToString))
    Assert.Equal({"1001", "1002", ""}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) If(r.Cells("PersNoImport").FormattedValue, "").ToString))
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>
  ''' An export number already mapped, typed into the new row, is refused once (140) and its cell stays in edit in the
  ''' new row with nothing committed; corrected, the row is added once when left.
  ''' </summary>
  <Fact>
  Public Sub PersMapping_UsedExportNumberInTheNewRow_IsRefusedOnce_TheCorrectedRowIsAdded()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    Dim Grid As DataGridView = Frm.DataGridView1
    GridUser.Enter(Grid, Grid.NewRowIndex, "PersNoImport", "2001")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "PersNoExport", "201")
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "Name", "Fischer")
    GridUser.Type(Grid, "Dora")
    GridUser.Press(Grid, Keys.Enter)
    GridUser.Enter(Grid, Grid.NewRowIndex, "PersNoImport", "2002")
    GridUser.Type(Grid, "201")
    GridUser.Press(Grid, Keys.Tab)
    Assert.Equal({140}, TestEnv.ShownNumbers())
    Assert.True(Grid.IsCurrentCellInEditMode)
    Assert.Equal({1, 1}, {Grid.CurrentCell.RowIndex, Grid.CurrentCell.ColumnIndex})
    Assert.Equal(1, Conv.StoresPersonalMappings.Rows.Count)
    GridUser.Type(Grid, "202")
    GridUser.Press(Grid, Keys.Tab)
    GridUser.Type(Grid, "Weber")
    GridUser.Press(Grid, Keys.Enter)
    Assert.Equal({"2001/201/Fischer", "2002/202/Weber"}, Conv.StoresPersonalMappings.Select("", "PersNoImport").Select(Function(r) r("PersNoImport").ToString & "/" & r("PersNoExport").ToString & "/" & r("Name").ToString))
    Assert.Equal(3, Grid.Rows.Count)
  End Sub

  ''' <summary>
  ''' Letters typed into the new row's export number are refused once (128): selecting the window's active control anew,
  ''' as Mono does when the window is activated again after the message box, doesn't check the cell again.
  ''' </summary>
  <Fact>
  Public Sub PersMapping_RefusedCell_IsNotCheckedAgainWhenTheWindowIsActivatedAgain()
    Dim Conv As Converter = StartLodas()
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    Dim Grid As DataGridView = Frm.DataGridView1
    GridUser.Enter(Grid, Grid.NewRowIndex, "PersNoImport", "2003")
    GridUser.Type(Grid, "x12")
    GridUser.Press(Grid, Keys.Tab)
    GetType(Form).GetMethod("SelectActiveControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Frm.Parent, Nothing)
    Application.DoEvents()
    Assert.Equal({128}, TestEnv.ShownNumbers())
    Assert.True(Grid.IsCurrentCellInEditMode)
  End Sub

  ' An import or export number used twice, or letters in a number, are refused in the cell; a row left without an
  ' export number (and not ignored) is refused on leaving it.
  <Theory>
  <InlineData("PersNoExport", "5002", 140)>
  <InlineData("PersNoExport", "x12", 128)>
  <InlineData("PersNoImport", "1002", 139)>
  <InlineData("Name", "Neu", 130)>
  Public Sub PersMapping_RefusedEntries_KeepTheRow(ByVal Column As String, ByVal Typed As String, ByVal MessageNo As Integer)
    Dim Conv As Converter = StartLodas()
    AddPersMapping(Conv, 1001, 0, False)
    AddPersMapping(Conv, 1002, 5002, False)
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    Dim Grid As DataGridView = Frm.DataGridView1
    TypeInto(Grid.Rows(0).Cells(Column), Typed, Grid.Rows(1).Cells(Column))
    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
    Assert.Equal(0, Grid.CurrentCell.RowIndex)
    Assert.Equal(0, CType(Conv.StoresPersonalMappings.Select("PersNoImport=1001").Single(), NorroDex.tabStorePersNoMappingRow).PersNoExport)
  End Sub

  ' "Alle löschen" keeps the ignored numbers, and deletes only after the question was answered with OK.
  <Theory>
  <InlineData(MsgBoxResult.Ok, 1)>
  <InlineData(MsgBoxResult.Cancel, 2)>
  Public Sub PersMapping_DeleteAll_KeepsIgnoredRows(ByVal Answer As MsgBoxResult, ByVal RowsAfter As Integer)
    Dim Conv As Converter = StartLodas()
    AddPersMapping(Conv, 1001, 5001, False)
    AddPersMapping(Conv, 1002, 0, True)
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    TestEnv.AnswerAll(Answer)
    Frm.btnDeleteMappings.PerformClick()
    Assert.Equal({502559}, TestEnv.ShownNumbers())
    Assert.Equal(RowsAfter, Conv.StoresPersonalMappings.Rows.Count)
    Assert.Single(Conv.StoresPersonalMappings.Select("Ignore=True"))
  End Sub

  <Fact>
  Public Sub PersMapping_Printout_ListsEachMappingInItsColumns()
    Dim Conv As Converter = StartLodas()
    AddPersMapping(Conv, 1001, 5001, False)
    AddPersMapping(Conv, 1002, 0, True)
    Dim Frm As frmStorePersMapping = Embed(New frmStorePersMapping With {.Converter = Conv})
    Dim Lines As List(Of String) = PrintOut(Frm, Frm.btnPrint)
    ' Import number from column 0, export number from 19 ("-" for none), name from 43, ignored from 82.
    Assert.Contains("1001".PadRight(19) & "5001".PadRight(24) & "Name1001, Vorname".PadRight(39) & "Nein", Lines)
    Assert.Contains("1002".PadRight(19) & "-".PadRight(24) & "Name1002, Vorname".PadRight(39) & "ja", Lines)
  End Sub

#End Region

#Region "ZalbeVia settings"

  <Fact>
  Public Sub ZalbeViaSettings_HeaderAndTranscode_ReachTheTables()
    Dim Conv As Converter = StartLodas()
    Conv.Store.ZalbeVia.SetAccountTranscoding(3400, True, 19.0)
    Dim Frm As frmStoreZalbeViaAccountingProperties = Embed(New frmStoreZalbeViaAccountingProperties With {.Converter = Conv})
    Frm.txtExportPath.Text = Path.GetTempPath()
    Frm.txtCreditorNo.Text = "70001"
    Frm.txtClearingAccount.Text = "1360"
    Frm.chkExportWithDocuments.Checked = True
    Assert.True(Frm.ValidateChildren())
    Dim Props As NorroDex.tabStoreZalbeViaAccountingPropertiesRow = Conv.Store.ZalbeVia.AccountingProperties
    Assert.Equal({Path.GetTempPath(), "70001", "1360", "True"}, {Props.ExportPath, Props.CreditorNo.ToString, Props.ClearingAccount.ToString, Props.ExportWithDocuments.ToString})

    Dim GridRow As DataGridViewRow = Frm.DataGridview1.Rows(0)
    Assert.False(Conv.Store.ZalbeVia.AreAccountTranscodingsValid())
    TypeInto(GridRow.Cells("AccountNew"), "3401", GridRow.Cells("TaxKeyAccount"))
    Dim Transcode As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = CType(Conv.StoresZalbeViaAccountingTranscodes.Select("AccountOrigin=3400").Single(), NorroDex.tabStoreZalbeViaAccountingTranscodesRow)
    Assert.Equal(3401, Transcode.AccountNew)
    Assert.True(Conv.Store.ZalbeVia.AreAccountTranscodingsValid())
    Assert.Empty(TestEnv.ShownNumbers())
  End Sub

  ''' <summary>A transcode typed into the new row below two others: it is added, and the others keep their accounts.</summary>
  <Fact>
  Public Sub ZalbeViaSettings_TranscodeEnteredInTheNewRow_IsAdded()
    Dim Conv As Converter = StartLodas()
    Conv.Store.ZalbeVia.SetAccountTranscoding(3400, True, 19.0)
    Conv.Store.ZalbeVia.SetAccountTranscoding(4900, False, 7.0)
    Dim Frm As frmStoreZalbeViaAccountingProperties = Embed(New frmStoreZalbeViaAccountingProperties With {.Converter = Conv})
    Dim Grid As DataGridView = Frm.DataGridview1
    GridUser.Click(Grid, 1, "AccountNew")
    GridUser.Click(Grid, Grid.NewRowIndex, "AccountOrigin")
    GridUser.Type(Grid, "5000")
    GridUser.Press(Grid, Keys.Tab)
    GridUser.Enter(Grid, Grid.CurrentCell.RowIndex, "AccountNew", "5010")
    GridUser.Click(Grid, 0, "AccountNew")
    Assert.Equal({"3400/0", "4900/0", "5000/5010"}, Conv.StoresZalbeViaAccountingTranscodes.Select("", "AccountOrigin").Select(Function(r) r("AccountOrigin").ToString & "/" & r("AccountNew").ToString))
  End Sub

  ' Creditor number and clearing account must be numbers from 1 on; a given folder must exist.
  <Theory>
  <InlineData("txtCreditorNo", "", 435)>
  <InlineData("txtClearingAccount", "12a", 502665)>
  <InlineData("txtImportPath", "/gibt/es/nicht", 502578)>
  Public Sub ZalbeViaSettings_HeaderChecks(ByVal Box As String, ByVal Text As String, ByVal MessageNo As Integer)
    Dim Frm As frmStoreZalbeViaAccountingProperties = Embed(New frmStoreZalbeViaAccountingProperties With {.Converter = StartLodas()})
    Frm.txtCreditorNo.Text = "70001"
    Frm.txtClearingAccount.Text = "1360"
    Frm.Controls.Find(Box, True).Single().Text = Text
    Frm.ValidateChildren()
    Assert.Equal({MessageNo}, TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub ZalbeViaSettings_CopyTranscodes_ReplacesThoseOfTheStore()
    Dim Conv As Converter = StartLodas()
    Conv.Store.SelectStore(43)
    Conv.Store.ZalbeVia.SetAccountTranscoding(3400, True, 19.0)
    Conv.Store.ZalbeVia.SetAccountTranscoding(4900, False, 7.0)
    Conv.Store.SelectStore(42)
    Conv.Store.ZalbeVia.SetAccountTranscoding(3300, True, 19.0)
    ' Transcodes don't depend on the till: a store with another FFWIN version is offered too.
    Conv.StoresProperties.Select("StoreNo=43")(0)("FFWINVersion") = "2.7.9"
    Dim Frm As frmStoreZalbeViaAccountingProperties = Embed(New frmStoreZalbeViaAccountingProperties With {.Converter = Conv})
    Dim Offered As New List(Of String)
    Using OnDialog(Of dlgCopyStoreZalbeViaTranscodings)(
      Sub(Dlg)
        Offered.AddRange(Dlg.cbxStores.Items.Cast(Of String))
        Dlg.OK_Button.PerformClick()
      End Sub)
      Frm.btnCopyTranscodings.PerformClick()
    End Using
    Assert.Equal({Conv.GetStoreInfo(43)}, Offered)
    Assert.Equal({430, 431}, TestEnv.ShownNumbers())
    Dim Accounts = Function(StoreID As Integer) Conv.StoresZalbeViaAccountingTranscodes.Select("StoreID=" & StoreID).Select(Function(r) CInt(r("AccountOrigin"))).OrderBy(Function(a) a)
    Assert.Equal({3400, 4900}, Accounts(Conv.Store.StoreID))
    Assert.Equal({3400, 4900}, Accounts(Conv.Store.GetStoreID(43)))
  End Sub

  <Fact>
  Public Sub ZalbeViaSettings_CopyTranscodes_WithoutAnotherStoresTranscodes_SaysSo()
    Dim Conv As Converter = StartLodas()
    Conv.Store.ZalbeVia.SetAccountTranscoding(3300, True, 19.0)
    Dim Frm As frmStoreZalbeViaAccountingProperties = Embed(New frmStoreZalbeViaAccountingProperties With {.Converter = Conv})
    Frm.btnCopyTranscodings.PerformClick()
    Assert.Equal({432}, TestEnv.ShownNumbers())
    Assert.Single(Conv.StoresZalbeViaAccountingTranscodes.Select("StoreID=" & Conv.Store.StoreID))
  End Sub

#End Region

#Region "personnel list and master data (N-file)"

  <Fact>
  Public Sub CoworkerList_ShowsEachPersonOfAllStoresOnce_AndExportsToExcel()
    Dim Conv As Converter = StartLodas()
    Import(Conv, 42)
    Import(Conv, 43)
    Dim Frm As frmCoworkerList = Embed(New frmCoworkerList With {.Converter = Conv})
    Assert.Equal("42/1001 42/1002 43/1001 43/1002", Listed(Frm.DataGridview1))
    Dim Csv As String() = ExcelCsv(Frm.btnExcel)
    Assert.Equal(2, Csv.Count(Function(Line) Line.Contains("Müller")))
    Assert.Equal(2, Csv.Count(Function(Line) Line.Contains("Schäfer")))
  End Sub

  ' Enter applies the search text: a part of a name, address or phone number, or a store or staff number.
  <Theory>
  <InlineData("schäf", "42/1002 43/1002")>
  <InlineData("43", "43/1001 43/1002")>
  <InlineData("1001", "42/1001 43/1001")>
  <InlineData("50%", "")>
  <InlineData("O'Neil", "")>
  Public Sub CoworkerList_Filter(ByVal Search As String, ByVal Expected As String)
    Dim Conv As Converter = StartLodas()
    Import(Conv, 42)
    Import(Conv, 43)
    Dim Frm As frmCoworkerList = Embed(New frmCoworkerList With {.Converter = Conv})
    Frm.ToolStripTextBoxSuchen.Text = Search
    Raise(Frm.ToolStripTextBoxSuchen, "OnKeyDown", New KeyEventArgs(Keys.Return))
    Assert.Equal(Expected, Listed(Frm.DataGridview1))
    Frm.ToolStripButtonFilterRemove.PerformClick()
    Assert.Equal(4, Frm.DataGridview1.Rows.Count)
  End Sub

  <Fact>
  Public Sub MasterData_FilteredToOnePerson_PrintsAndExportsThatPerson()
    Dim Conv As Converter = StartLodas()
    Import(Conv, 42)
    Dim Frm As New frmStore_N_File
    Hosts.Add(Frm)
    Frm.Converter = Conv
    Frm.Show()
    Assert.Equal(62, Frm.DataGridView1.Rows.Count)
    Frm.Filter(1001, 5001, "Müller, Anna")
    Assert.Equal(31, Frm.DataGridView1.Rows.Count)

    Dim Lines As List(Of String) = PrintOut(Frm, Frm.btnPrint)
    Assert.Contains("Umfang             : Nur Mitarbeiter Pers.-Nr.-Store:1001, Pers.-Nr. Lohn: 5001", Lines)
    Assert.Equal(31, Lines.Where(Function(l) l = "Name, Vorname      : Müller, Anna").Count())
    Assert.Equal(31, ExcelCsv(Frm.btnExcel).Count(Function(Line) Line.Contains("Müller")))
  End Sub

#End Region

End Class
