Imports ixnoviaUniversal

' The start: the licence check that Main runs first, then the database.
Public Class StartTests
  Implements IDisposable

  Public Sub Dispose() Implements IDisposable.Dispose
    ' Messenger.Answer is shared, so each test's scripted answers are cleared here to keep them
    ' from reaching the next test.
    Messenger.Answer = Nothing
  End Sub

  <Fact>
  Public Sub LicenceRead_WithoutLicenceFile_ShowsMessages59And2AndRefuses()
    Dim MyLicence As New Licence
    MyLicence.Messenger = TestEnv.NewMessenger()
    ' Every message gets Cancel; with no licence file, the test expects Read to show message 59,
    ' then message 2, and to return LicenceNotFound.
    TestEnv.AnswerAll(MsgBoxResult.Cancel)
    Assert.Equal(Licence.LicenceStatus.LicenceNotFound, MyLicence.Read())
    Assert.Equal({59, 2}, TestEnv.ShownNumbers())
  End Sub

  <Fact>
  Public Sub FirstStart_CreatesDatabase_LaterStartLoadsIt()
    Dim Created As Boolean = False
    ' TestEnv.AnswerAll with its default Yes still answers message 59 with Cancel.
    TestEnv.AnswerAll()
    Dim Folder As String = TestEnv.NewDataFolder()
    Dim Conv As New Converter
    AddHandler Conv.DataBaseCreated, Sub() Created = True
    Dim Lic As Licence = TestEnv.MakeLicence(42)
    Conv.Messenger = Lic.Messenger
    Assert.True(Conv.Init(Lic))
    Assert.True(Created)
    Assert.Equal(42, Conv.Store.StoreNo)
    Conv.Close()
    Conv.SaveDataBase(False)
    Assert.True(File.Exists(Path.Combine(Folder, "GarriZaData.XML")))

    ' The data folder named by NewDataFolder is unchanged, so this second start loads the saved
    ' XML and no new database is created.
    Dim Again As Converter = TestEnv.StartConverter(TestEnv.MakeLicence(42))
    Assert.Equal("20.9.1", Again.DataBaseVersion)
    Assert.Equal(42, Again.Store.StoreNo)
    Again.Close()
  End Sub

End Class
