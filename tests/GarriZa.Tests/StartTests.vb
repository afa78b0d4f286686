Imports ixnoviaUniversal

' The start: the licence check that Main runs first.
Public Class StartTests

  <Fact>
  Public Sub LicenceRead_WithoutLicenceFile_ShowsMessages59And2AndRefuses()
    Dim MyMessenger As New Messenger
    MyMessenger.LoadMessageFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GarriZaMsgs.XML"))
    Messenger.Shown.Clear()
    Messenger.Answer = Function(No) MsgBoxResult.Cancel
    Try
      Dim MyLicence As New Licence
      MyLicence.Messenger = MyMessenger
      Assert.Equal(Licence.LicenceStatus.LicenceNotFound, MyLicence.Read())
      Assert.Equal({59, 2}, Messenger.Shown.Select(Function(m) m.Key).ToArray())
    Finally
      Messenger.Answer = Nothing
    End Try
  End Sub

End Class
