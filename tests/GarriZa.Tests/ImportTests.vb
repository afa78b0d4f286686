Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports ixnoviaUniversal

''' <summary>
''' The SFTP host of the import tests: Debian's sshd on 127.0.0.1 (sftp-server.sh), user gzsftp,
''' chroot /run/garriza-sftp with one folder PRIROLOR&lt;store:00000&gt; per store.
''' </summary>
Public Class SftpHost
  Implements IDisposable

  Friend Const Root As String = "/run/garriza-sftp"
  Friend ReadOnly Port As Integer

  Public Sub New()
    Dim Listener As New TcpListener(IPAddress.Loopback, 0)
    Listener.Start() : Port = CType(Listener.LocalEndpoint, IPEndPoint).Port : Listener.Stop()
    Script("start " & Port.ToString)
    For Try_ As Integer = 1 To 50
      Try
        Using Client As New TcpClient("127.0.0.1", Port)
          Exit For
        End Using
      Catch ex As SocketException
        Threading.Thread.Sleep(100)
      End Try
    Next
  End Sub

  Private Sub Script(ByVal Args As String)
    Using Proc As Process = Process.Start(New ProcessStartInfo("bash", Path.Combine(TestEnv.ProgramFolder, "sftp-server.sh") & " " & Args) With {.UseShellExecute = False})
      Proc.WaitForExit()
      Assert.True(Proc.ExitCode = 0, "sftp-server.sh " & Args & " failed")
    End Using
  End Sub

  ''' <summary>The store's folder on the server, emptied (Create) or removed.</summary>
  Friend Function StoreFolder(ByVal StoreNo As Integer, Optional ByVal Create As Boolean = True) As String
    Dim Folder As String = Path.Combine(Root, "PRIROLOR" & StoreNo.ToString("00000"))
    If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    If Create Then
      Directory.CreateDirectory(Folder)
      Process.Start("chown", "gzsftp " & Folder).WaitForExit()
    End If
    Return Folder
  End Function

  Public Sub Dispose() Implements IDisposable.Dispose
    For Each Folder As String In Directory.GetDirectories(Root, "PRIROLOR*")
      Directory.Delete(Folder, True)
    Next
    Script("stop " & Port.ToString)
  End Sub

End Class

' Import of store data (J10, J11, J13), driven through dlgImport as the user does: the dialog is
' shown non-modally, its choices are set and "OK" is clicked; the import protocol, which the
' dialog opens modally after a global call, is read and closed from a timer.
Public Class ImportTests
  Implements IClassFixture(Of SftpHost), IDisposable

  Private ReadOnly Host As SftpHost
  Private ReadOnly Year As Integer = Now.Year - 1
  Private Const Month As Integer = 3
  Private ImportFolder As String

  Public Sub New(ByVal Host As SftpHost)
    Me.Host = Host
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Messenger.Answer = Nothing
  End Sub

  ''' <summary>Stores started, an import folder, the SFTP host as alternate server; questions answered with OK / Yes.</summary>
  Private Function StartStores(ByVal ParamArray StoreNos() As Integer) As Converter
    Dim Conv As Converter = TestEnv.Start(StoreNos)
    Conv.Parentform = New Form
    Messenger.Answer = Function(No) If(No = NorroDex.InfoTexts.Info_Start_Import_All_Stores, MsgBoxResult.Yes, MsgBoxResult.Ok)
    Messenger.Shown.Clear()
    ImportFolder = Path.Combine(Path.GetTempPath(), "GarriZaImport_" & Guid.NewGuid().ToString("N"))
    Directory.CreateDirectory(ImportFolder)
    With Conv.GeneralProperties
      .GeneralStoreDataImportPath = ImportFolder
      .FTPAlternateServer = "127.0.0.1"
      .FTPAlternateUserName = "gzsftp"
      .FTPAlternateUserPassword = "Geheim-42"
      .FTPPort = Host.Port.ToString
    End With
    Return Conv
  End Function

  ''' <summary>The import dialog as Main opens it, "ZalbeVia Eingangsrechnungen" remembered; "Kassen- und Lohndaten" clicked and the test period chosen.</summary>
  Private Function OpenImport(ByVal Conv As Converter) As dlgImport
    Conv.GeneralProperties.LastImportedZalbeVia = True
    Dim Dlg As New dlgImport
    Dlg.Converter = Conv
    Dlg.Show()
    Application.DoEvents()
    Dlg.rdBtnStoreData.PerformClick()
    Dlg.cbxJahr.SelectedItem = Year
    Dlg.cbxMonat.SelectedIndex = Month - 1
    Return Dlg
  End Function

  Private Function Rows(ByVal Table As DataTable, ByVal Conv As Converter, Optional ByVal StoreNo As Integer = 42) As DataRow()
    Return Table.Select("StoreID=" & Conv.Store.GetStoreID(StoreNo).ToString)
  End Function

  <Fact>
  Public Sub SingleCall_OverSftp_ImportsTheMonthIntoTheStoreTables()
    Dim Conv As Converter = StartStores(42)
    StoreFiles.WriteZip(Host.StoreFolder(42), 42, Year, Month)
    Dim Dlg As dlgImport = OpenImport(Conv)
    Dlg.Button_OK.PerformClick()

    ' The store moves from FFWIN 2.8.0 (new database) to 2.8.1 (T files), hence 502815 instead of 502816.
    Assert.Equal({502817, 502815}, TestEnv.ShownNumbers())
    Assert.Equal(DialogResult.OK, Dlg.DialogResult)
    Dim Log As NorroDex.tabStoreToshibaTecImportLogRow = Conv.Store.ToshibaTec.DataProvider.ImportLog
    Assert.Equal({Year, Month}, {Log.PeriodYear, Log.PeriodMonth})
    Assert.Equal(Year & "_3.zip", Log.ImportFile)
    Assert.Equal("2.8.1", Conv.Store.Properties.FFWINVersion)
    Dim Days As Integer = Date.DaysInMonth(Year, Month)

    ' P: six timesheet lines, the night shift split at midnight into two rows
    Dim P As DataRow() = Rows(Conv.Stores_P_Files, Conv)
    Assert.Equal(7, P.Length)
    Dim Night = P.Cast(Of NorroDex.tabStore_P_FileRow).Where(Function(r) r.StaffNumber = 1002 AndAlso r.AN_Worksymbol = "A" AndAlso r.NightTimeHours > 0).OrderBy(Function(r) r.FromDate).ToArray()
    Assert.Equal({2D, 6D, 2D, 5D}, {Night(0).WorkingHours, Night(1).WorkingHours, Night(0).NightTimeHours, Night(1).NightTimeHours})
    Dim Holiday = P.Cast(Of NorroDex.tabStore_P_FileRow).Single(Function(r) r.AN_Worksymbol = "FZ")
    Assert.True(Holiday.IsPublicHoliday)
    Assert.Equal("Schäfer", Holiday.Name)

    ' N: both persons every day, only the last day in the coworker list
    Dim N As NorroDex.tabStore_N_FileRow() = Rows(Conv.Stores_N_Files, Conv).Cast(Of NorroDex.tabStore_N_FileRow).ToArray()
    Assert.Equal(2 * Days, N.Length)
    Assert.Equal({Days, Days}, N.Where(Function(r) r.IsInCoworkerList).Select(Function(r) r.NFileDate.Day).ToArray())
    Assert.Equal(12.5D, N.First(Function(r) r.StaffNumber = 1001).HourlyWageCurrent)

    ' T: the day totals, one row per field and day
    Dim NetRevenue = Rows(Conv.Stores_D_T_Files, Conv).Cast(Of NorroDex.tabStore_D_T_FileRow).Where(Function(r) r.D_T_FileFieldID = 3).ToArray()
    Assert.Equal(Days, NetRevenue.Length)
    Assert.All(NetRevenue, Sub(r) Assert.Equal(2500D, r.Amount))

    ' K: cash difference of day 2; L: advance, wage and expense with their payment types; R: card payments
    Dim K = Rows(Conv.Stores_K_Files, Conv).Cast(Of NorroDex.tabStore_K_FileRow).ToArray()
    Assert.Equal(Days, K.Length)
    Assert.Equal(-2.5D, K.Single(Function(r) r.BookingDate.Day = 2).CashDifference)
    Dim L = Rows(Conv.Stores_L_Files, Conv).Cast(Of NorroDex.tabStore_L_FileRow).ToArray()
    Assert.Equal({100D, 50D, 12.5D}, L.Select(Function(r) r.Value).ToArray())
    Assert.Equal(1002, L(0).No)
    Assert.Equal({"Vorschuss", "Lohn", "Bürobedarf"}, Rows(Conv.Stores_L_FilesPaymentTypes, Conv).Cast(Of NorroDex.tabStore_L_FilePaymentTypesRow).Where(Function(r) r.L_FilePaymentTypeID <> -1).Select(Function(r) r.PaymentTypeDescription).ToArray())
    Assert.Equal({450D, 120D, 380D}, Rows(Conv.Stores_R_Files, Conv).Select(Function(r) CDec(r("Value"))).ToArray())
    Assert.Empty(Rows(Conv.StoresMissingFiles, Conv))
  End Sub

  <Fact>
  Public Sub SingleCall_ManualZip_Version280_FillsAAndDFileTables()
    Dim Conv As Converter = StartStores(42)
    Conv.GeneralProperties.DataSupportTypeID = NorroDex.DataSupportTypeIDs.Stick
    StoreFiles.WriteZip(ImportFolder, 42, Year, Month, "2.8.0")
    Dim Stray As String = Path.Combine(ImportFolder, StoreFiles.FileName("T", 42, Year, Month, 1))
    File.WriteAllText(Stray, "alt")
    Dim Dlg As dlgImport = OpenImport(Conv)
    Dlg.Button_OK.PerformClick()

    ' Hint on the manual mode when the dialog opens; no version change (a new store is 2.8.0).
    Assert.Equal({502803, 502817, 502816}, TestEnv.ShownNumbers())
    Assert.False(File.Exists(Stray))
    Dim A = Rows(Conv.Stores_A_Files, Conv).Cast(Of NorroDex.tabStore_A_FileRow).OrderBy(Function(r) r.RecordType).ToArray()
    Assert.Equal({0, 1, 2}, A.Select(Function(r) r.RecordType).ToArray())
    Assert.Equal({50D, 100D, 12.5D}, A.Select(Function(r) r.Amount).ToArray())
    Assert.Equal({"Schäfer", "Vorschuss"}, {A(1).Name, A(1).BookingText})
    Assert.Equal(New Date(Year, Month, 4), A(1).BookingDate)
    Dim Petty = Rows(Conv.Stores_D_T_Files, Conv).Cast(Of NorroDex.tabStore_D_T_FileRow).Where(Function(r) r.D_T_FileFieldID = 10).ToArray()
    Assert.Equal(Date.DaysInMonth(Year, Month), Petty.Length)
    Assert.Equal(12.5D, Petty(0).Amount)
    Assert.Equal(Year, Conv.Store.ToshibaTec.DataProvider.ImportLog.PeriodYear)
  End Sub

  ' A dialog closed with "Abbrechen" no longer hears the store's data provider: the next dialog's import, which
  ' changes the FFWIN version, reports it (before, the closed dialog's handler failed with 502538).
  <Fact>
  Public Sub SingleCall_AfterACancelledDialog_ReportsTheVersionChange()
    Dim Conv As Converter = StartStores(42)
    StoreFiles.WriteZip(Host.StoreFolder(42), 42, Year, Month)
    OpenImport(Conv).Button_Cancel.PerformClick()
    Dim Dlg As dlgImport = OpenImport(Conv)
    Dlg.Button_OK.PerformClick()

    Assert.Equal({502817, 502815}, TestEnv.ShownNumbers())
    Assert.Equal("2.8.1", Conv.Store.Properties.FFWINVersion)
  End Sub

  ' The archive (manual ZIP) doesn't make up a month: no day totals, so no FFWIN version (502537); no timesheet (120);
  ' no personnel files (137); day 1's totals cut short, found only after P, N, L, R and K were read (247); no zip (116).
  ' Nothing of the month may stay in the store's tables.
  <Theory>
  <InlineData("T", 502537)>
  <InlineData("P", 120)>
  <InlineData("N", 137)>
  <InlineData("cut", 247)>
  <InlineData("zip", 116)>
  Public Sub SingleCall_ManualZip_ArchiveIncomplete_ShowsItsMessage_AndKeepsNothing(ByVal Damage As String, ByVal Message As Integer)
    Dim Conv As Converter = StartStores(42)
    Conv.GeneralProperties.DataSupportTypeID = NorroDex.DataSupportTypeIDs.Stick
    Dim Work As String = Path.Combine(ImportFolder, "Dateien")
    Dim Names As List(Of String) = StoreFiles.Write(Work, 42, Year, Month)
    For Each Name As String In Names.Where(Function(n) n.StartsWith(Damage))
      File.Delete(Path.Combine(Work, Name))
    Next
    If Damage = "cut" Then File.WriteAllText(Path.Combine(Work, Names.First(Function(n) n.StartsWith("T"))), New String("0"c, 3199))
    Dim ZipFile As String = StoreFiles.Pack(Work, ImportFolder, Year, Month)
    If Damage = "zip" Then File.WriteAllText(ZipFile, "kein Archiv")
    Dim Dlg As dlgImport = OpenImport(Conv)
    Dlg.Button_OK.PerformClick()

    Assert.Equal({502803, 502817, Message}, TestEnv.ShownNumbers())
    Assert.Equal(DialogResult.Cancel, Dlg.DialogResult)
    For Each Table As DataTable In {Conv.Stores_P_Files, Conv.Stores_N_Files, Conv.Stores_L_Files, Conv.Stores_R_Files, Conv.Stores_K_Files, Conv.Stores_D_T_Files}
      Assert.True(Rows(Table, Conv).Length = 0, Table.TableName & " keeps rows")
    Next
    Assert.Equal(0, Conv.Store.ToshibaTec.DataProvider.ImportLog.PeriodYear)
  End Sub

  ' The month isn't fetched: only an older month on the server (106), no month at all, after the
  ' month and six before it were tried (109), no store folder (502704), a wrong password (107).
  <Theory>
  <InlineData("older", 106)>
  <InlineData("none", 109)>
  <InlineData("folder", 502704)>
  <InlineData("password", 107)>
  Public Sub SingleCall_MonthNotFetched_ShowsItsMessage_AndImportsNothing(ByVal Kind As String, ByVal Message As Integer)
    Dim Conv As Converter = StartStores(42)
    Dim Folder As String = Host.StoreFolder(42, Kind <> "folder")
    If Kind = "older" Then StoreFiles.WriteZip(Folder, 42, Year, Month - 1)
    If Kind = "password" Then Conv.GeneralProperties.FTPAlternateUserPassword = "Falsch-42"
    Dim Dlg As dlgImport = OpenImport(Conv)
    Dlg.Button_OK.PerformClick()

    Assert.Equal({502817, Message}, TestEnv.ShownNumbers())
    Assert.Equal(DialogResult.Cancel, Dlg.DialogResult)
    Assert.Empty(Rows(Conv.Stores_P_Files, Conv))
    Assert.Empty(Directory.GetFiles(ImportFolder))
    Dim Provider As ToshibaTecDataProvider = Conv.Store.ToshibaTec.DataProvider
    Assert.Equal(0, Provider.ImportLog.PeriodYear)
    If Message = 106 OrElse Message = 109 Then
      Assert.Equal(Messenger.Shown.Last().Value, Provider.GlobalCallLogRow.LogText)
    End If
  End Sub

  <Fact>
  Public Sub GlobalCall_TwoStores_OneMonthMissing_OpensImportProtocol()
    Dim Conv As Converter = StartStores(42, 43)
    StoreFiles.WriteZip(Host.StoreFolder(42), 42, Year, Month, "2.8.0")
    Host.StoreFolder(43)
    Dim Protocol As DataTable = RunGlobalCall(Conv)

    Assert.Equal({502819, 502811}, TestEnv.ShownNumbers())
    Assert.Equal(42, Conv.Store.StoreNo)
    Assert.Equal(7, Rows(Conv.Stores_P_Files, Conv, 42).Length)
    Assert.Empty(Rows(Conv.Stores_P_Files, Conv, 43))
    Dim Store42 As DataRow = Protocol.Select("StoreNo=42 AND DataType='Kassen - und Lohndaten'").Single()
    Dim Store43 As DataRow = Protocol.Select("StoreNo=43 AND DataType='Kassen - und Lohndaten'").Single()
    Assert.Equal({"0", "3/" & Year, "Import erfolgreich abgeschlossen.", "Rundruf", "True"}, {Store42("ImportStatus").ToString, Store42("Period").ToString, Store42("LogText").ToString, Store42("Shown").ToString, Store42("Icon").ToString})
    Assert.Equal({"1", Conv.Messenger.Message(109).Text("43", "3/" & Year), "True"}, {Store43("ImportStatus").ToString, Store43("LogText").ToString, Store43("Icon").ToString})
  End Sub

  <Fact>
  Public Sub GlobalCall_WrongPassword_StopsAtTheFirstStore()
    Dim Conv As Converter = StartStores(42, 43)
    StoreFiles.WriteZip(Host.StoreFolder(42), 42, Year, Month)
    StoreFiles.WriteZip(Host.StoreFolder(43), 43, Year, Month)
    Conv.GeneralProperties.FTPAlternateUserPassword = "Falsch-42"
    Dim Protocol As DataTable = RunGlobalCall(Conv)

    Assert.Equal({502819, 502812}, TestEnv.ShownNumbers())
    Dim Store42 As DataRow = Protocol.Select("StoreNo=42 AND DataType='Kassen - und Lohndaten'").Single()
    Dim Store43 As DataRow = Protocol.Select("StoreNo=43 AND DataType='Kassen - und Lohndaten'").Single()
    Assert.Equal({"1", Conv.Messenger.Message(107).Text()}, {Store42("ImportStatus").ToString, Store42("LogText").ToString})
    Assert.Equal("2", Store43("ImportStatus").ToString)
  End Sub

  ''' <summary>
  ''' "Rundruf" and OK in the dialog; returns the rows of the import protocol it opens, read (with the call mode as the
  ''' grid shows it, column "Shown", and whether the status icon is set, column "Icon") and closed from a timer. A
  ''' plain message box (never answered in tests) is closed and fails the test.
  ''' </summary>
  Private Function RunGlobalCall(ByVal Conv As Converter) As DataTable
    Dim Protocol As DataTable = Nothing
    Dim Boxes As New List(Of String)
    Dim Dlg As dlgImport = OpenImport(Conv)
    Dlg.rdBtnRundRuf.PerformClick()
    Using Closer As New Timer With {.Interval = 50}
      AddHandler Closer.Tick, Sub()
                                For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToArray()
                                  Boxes.Add(Box.Text) : Box.Close()
                                Next
                                For Each Frm As frmImportProtoCol In Application.OpenForms.OfType(Of frmImportProtoCol)().ToArray()
                                  Dim Grid As System.Windows.Forms.DataGridView = Frm.DataGridView1
                                  Dim Table As DataTable = CType(Grid.DataSource, DataTable).Copy()
                                  Table.Columns.Add("Shown") : Table.Columns.Add("Icon", GetType(Boolean))
                                  For i As Integer = 0 To Grid.Rows.Count - 1
                                    Dim StoreNoShown As Object = Grid.Rows(i).Cells("StoreNo").FormattedValue
                                    Table.Rows(i)("Shown") = Grid.Rows(i).Cells("ImportMode").FormattedValue
                                    Table.Rows(i)("Icon") = Grid.Rows(i).Cells("Symbol").Value IsNot Nothing
                                  Next
                                  ' Formatting starts once the window is on screen (Shown); until then wait for the next tick.
                                  If Table.Rows.Count > 0 AndAlso IsNumeric(Table.Rows(0)("Shown")) Then Continue For
                                  Protocol = Table
                                  Frm.Close()
                                Next
                              End Sub
      Closer.Start()
      Dlg.Button_OK.PerformClick()
    End Using
    Dlg.Close()
    Assert.Empty(Boxes)
    Assert.NotNull(Protocol)
    Return Protocol
  End Function

End Class
