Imports ixnoviaUniversal

' The database behind the start (Converter.Init -> xmlDBManager.Load): an older file is brought up to date, a second
' instance opens read-only, a refused question ends the start. Save and quit run through Main (MainTests).
Public Class DataBaseTests
  Implements IDisposable

  Private ReadOnly Started As New List(Of Converter)

  Public Sub Dispose() Implements IDisposable.Dispose
    Messenger.Answer = Nothing
    For Each Conv As Converter In Started
      Conv.Close()
    Next
  End Sub

  Private Function Keep(ByVal Conv As Converter) As Converter
    Started.Add(Conv)
    Return Conv
  End Function

  ''' <summary>Messages answered with Yes/OK, only the xmlDBManager's question Number with Answer.</summary>
  Private Sub AnswerQuestion(ByVal Number As Integer, ByVal Answer As MsgBoxResult)
    Messenger.Shown.Clear()
    Messenger.Answer = Function(No) If(No = Number, Answer, If(No = 59, MsgBoxResult.Cancel, MsgBoxResult.Yes))
  End Sub

  <Fact>
  Public Sub Init_DataBaseOfVersion19_12_1_IsUpdatedTo20_9_1()
    Dim Conv As Converter = TestEnv.Start(42)
    Dim Folder As String = Conv.DataBasePath
    Dim FileName As String = Path.Combine(Folder, "GarriZaData.XML")
    Conv.Close()
    ' A 19.12.1 database: its version says so and it knows only the VAT types 0 %, 7 % and 19 %.
    Dim Old As New DataSet
    Old.ReadXml(FileName)
    Old.Tables("tabDataBaseVersion").Rows(0)("Version") = "19.12.1"
    For Each Row As DataRow In Old.Tables("tabVATTypes").Select("VATTypeID > 2")
      Row.Delete()
    Next
    Old.WriteXml(FileName, XmlWriteMode.WriteSchema)

    TestEnv.AnswerAll()
    Dim Updated As Converter = Keep(TestEnv.StartConverter(TestEnv.MakeLicence(42)))
    Assert.Equal("20.9.1", Updated.Dataset.tabDataBaseVersion.Rows(0)("Version"))
    Assert.Equal({0, 5, 7, 16, 19}, Updated.Dataset.tabVATTypes.Select("", "VATPercent").Select(Function(r) CInt(r("VATPercent"))).ToArray())
    Assert.Equal(42, Updated.Store.StoreNo)
    Assert.Contains(Messenger.Shown, Function(m) m.Key = 502573 AndAlso m.Value.Contains("20.9.1"))
    Assert.True(File.Exists(Path.Combine(Folder, "GarriZaData_19_12_1_To_20_7_1.XML")))
    Assert.True(File.Exists(Path.Combine(Folder, "GarriZaData_20_7_1_To_20_9_1.XML")))
  End Sub

  <Fact>
  Public Sub Init_DataBaseOfUnknownVersion_EndsInDataBaseUpdateException()
    Dim Conv As Converter = TestEnv.Start(42)
    Dim FileName As String = Path.Combine(Conv.DataBasePath, "GarriZaData.XML")
    Conv.Close()
    Dim Old As New DataSet
    Old.ReadXml(FileName)
    Old.Tables("tabDataBaseVersion").Rows(0)("Version") = "16.1.1"
    Old.WriteXml(FileName, XmlWriteMode.WriteSchema)

    TestEnv.AnswerAll()
    Dim Again As New Converter
    Again.Messenger = TestEnv.NewMessenger()
    ' Main shows 502514 for it (its handling sits in its constructor, behind the licence).
    Assert.Throws(Of xmlDBManager.DataBaseUpdateException)(Function() Again.Init(TestEnv.MakeLicence(42)))
    Assert.DoesNotContain(502573, TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub SecondInstance_WhileFirstHoldsTheLock_AsksAndOpensReadOnly_ItsSaveWritesNothing()
    Dim First As Converter = Keep(TestEnv.Start(42))
    Dim Folder As String = First.DataBasePath

    ' Refused: the start ends (Main shows 502515 for it).
    AnswerQuestion(-1, MsgBoxResult.No)
    Dim Refused As New Converter
    Refused.Messenger = TestEnv.NewMessenger()
    Assert.Throws(Of xmlDBManager.UserAbortedException)(Function() Refused.Init(TestEnv.MakeLicence(42)))
    Assert.Equal({-1}, TestEnv.ShownNumbers())

    AnswerQuestion(-1, MsgBoxResult.Yes)
    Dim Second As Converter = Keep(TestEnv.StartConverter(TestEnv.MakeLicence(42)))
    Assert.Contains(-1, TestEnv.ShownNumbers())
    Assert.Equal(42, Second.Store.StoreNo)

    ' The first instance goes on working and saves; the read-only second one saves afterwards.
    First.GeneralProperties.FTPAlternateServer = "127.0.0.1"
    First.WageDataSet.Tables.Add("Store42").Columns.Add("Value")
    First.WageDataSet.Tables("Store42").Rows.Add("von der ersten Instanz")
    First.SaveDataBase(False)
    Dim Before As Dictionary(Of String, String) = Directory.GetFiles(Folder, "*.XML").Where(Function(f) Not f.EndsWith("GarriZaLock.XML")).ToDictionary(Function(f) f, Function(f) File.ReadAllText(f))
    Second.SaveDataBase(False)
    For Each Item In Before
      Assert.True(Item.Value = File.ReadAllText(Item.Key), Path.GetFileName(Item.Key) & " was written by the read-only instance")
    Next
  End Sub

  <Fact>
  Public Sub FirstStart_QuestionForNewDataBaseRefused_CreatesNothing_NextStartCreatesIt()
    Dim Folder As String = TestEnv.NewDataFolder()
    AnswerQuestion(-2, MsgBoxResult.No)
    Dim Refused As New Converter
    Refused.Messenger = TestEnv.NewMessenger()
    Assert.Throws(Of xmlDBManager.UserAbortedException)(Function() Refused.Init(TestEnv.MakeLicence(42)))
    Assert.False(File.Exists(Path.Combine(Folder, "GarriZaData.XML")))

    ' The refused start left no lock behind: the next one isn't asked about a second instance.
    TestEnv.AnswerAll()
    Keep(TestEnv.StartConverter(TestEnv.MakeLicence(42)))
    Assert.DoesNotContain(-1, TestEnv.ShownNumbers())
    Assert.True(File.Exists(Path.Combine(Folder, "GarriZaData.XML")))
  End Sub

End Class
