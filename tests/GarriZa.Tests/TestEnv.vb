Imports System.Reflection
Imports System.Globalization
Imports System.Threading
Imports ixnoviaUniversal

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared start for the job tests, behind the licence: a Licence whose LicenceDataSet is filled in
''' memory (no licence file, no key), a fresh data folder named in GarriZaXMLDB.ini beside the
''' program, and Converter.Init as Main runs it. Messages are answered by the tests, never shown.
''' </summary>
Friend Module TestEnv

  Friend ReadOnly ProgramFolder As String = My.Application.Info.DirectoryPath

  ''' <summary>A Licence as Licence.Read would leave it, with the given stores and all functions.</summary>
  Friend Function MakeLicence(ByVal ParamArray StoreNos() As Integer) As Licence
    Dim Lic As New Licence
    Lic.Messenger = NewMessenger()
    Dim Data As LicenceDataSet = CType(GetType(Licence).GetField("MyLicDataset", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Lic), LicenceDataSet)
    Dim LicRow As DataRow = Data.tabLicences.NewRow()
    For Each Item In {"LicenceID:1", "CustomerNo:4711", "Name:Testkunde", "Street:Straße 1", "PostalCode:12345", "City:Stadt", "Country:DE",
                      "CashLicence:True", "WageLicence:True", "QuadatoQuickServiceLicence:True", "BKFtpUserName:gzsftp", "BKFtPPassword:Geheim-42"}
      LicRow(Item.Split(":"c)(0)) = Item.Split(":"c)(1)
    Next
    Data.tabLicences.Rows.Add(LicRow)
    For Each StoreNo As Integer In StoreNos
      Dim StoreRow As DataRow = Data.tabStores.NewRow()
      StoreRow("StoreID") = StoreNo : StoreRow("LicenceID") = 1 : StoreRow("StoreNo") = StoreNo.ToString
      Data.tabStores.Rows.Add(StoreRow)
    Next
    Return Lic
  End Function

  Friend Function NewMessenger() As Messenger
    Dim Msgr As New Messenger
    Msgr.LoadMessageFile(Path.Combine(ProgramFolder, "GarriZaMsgs.XML"))
    Return Msgr
  End Function

  ''' <summary>Answers every message with Answer (OK/Yes by default) and forgets what was shown.</summary>
  Friend Sub AnswerAll(Optional ByVal Answer As MsgBoxResult = MsgBoxResult.Yes)
    Messenger.Shown.Clear()
    Messenger.Answer = Function(No) If(Answer = MsgBoxResult.Yes AndAlso (No = 59), MsgBoxResult.Cancel, Answer)
  End Sub

  Friend Function ShownNumbers() As Integer()
    Return Messenger.Shown.Select(Function(m) m.Key).ToArray()
  End Function

  ''' <summary>A new, empty data folder, written into GarriZaXMLDB.ini beside the program.</summary>
  Friend Function NewDataFolder() As String
    Dim Folder As String = Path.Combine(Path.GetTempPath(), "GarriZaTest_" & Guid.NewGuid().ToString("N"))
    Directory.CreateDirectory(Folder)
    File.WriteAllText(Path.Combine(ProgramFolder, "GarriZaXMLDB.ini"), "DataPath=" & Folder & vbCrLf)
    Return Folder
  End Function

  ''' <summary>Converter.Init on the data folder, as Main does after the licence (German culture, as the program runs).</summary>
  Friend Function StartConverter(ByVal Lic As Licence) As Converter
    Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    Dim Conv As New Converter
    Conv.Messenger = Lic.Messenger
    Assert.True(Conv.Init(Lic), "Converter.Init failed: " & String.Join(",", ShownNumbers()))
    Return Conv
  End Function

  ''' <summary>Licence for the stores, a fresh data folder, all messages answered with Yes/OK, Converter started.</summary>
  Friend Function Start(ByVal ParamArray StoreNos() As Integer) As Converter
    AnswerAll()
    NewDataFolder()
    Return StartConverter(MakeLicence(StoreNos))
  End Function

End Module
