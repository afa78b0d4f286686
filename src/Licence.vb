Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

''' <summary>
''' Loads the encrypted licence file, keeps its contents, and shows the licence details on a form
''' whose labels are filled after a successful read. Read is the entry point. It finds the file next
''' to the executable, or asks the user for it. It then decrypts the file through DecryptFile into a
''' temporary XML file and loads that into MyLicDataset. Next it derives a status, calls FillForm,
''' and shows the message that matches the status. The properties and GetLicencedFunctions all read
''' the first licence row or the stores table of that dataset, so they only give meaningful results
''' after Read has loaded it. Messenger must be assigned before Read is called, because Read shows
''' every prompt and status message through it.
''' </summary>
Friend Class Licence
  ''' <summary>
  ''' Used by Read as both the DES key and the IV. Its ASCII bytes must come to the length DES
  ''' accepts, or DecryptFile throws.
  ''' </summary>
  Private Const LicenceDecryptionKey As String = ChrW(8) & "?h?q??W"
  Private Const LicFileNameCrypted As String = "GarriZaLicence.XML"
  Private Const LicFileName As String = "GarriZaLicenceTMP.XML"

  ''' <summary>
  ''' Holds the result of the last Read. It is reset to LicenceNotFound at the start of every read.
  ''' </summary>
  Private LicStatus As LicenceStatus = LicenceStatus.LicenceNotFound

  Private MyLicDataset As New LicenceDataSet

  Private MyMessenger As ixnoviaUniversal.Messenger

  ''' <summary>
  ''' Display names of the program functions. GetLicencedFunctions returns a subset of these
  ''' according to the licence flags.
  ''' </summary>
  Friend FuncStoreTransferToshTectFiles As String = "Daten - abrufen/importieren"
  Friend FuncStoreProperties As String = "Store - Einstellungen"
  Friend FuncGeneralProperties As String = "Konverter - Einstellungen alle Stores"
  Friend FuncAccountingProperties As String = "Fibu - Einstellungen"
  Friend FuncCashBooking As String = "Kasse - buchen"
  Friend FuncCashProperties As String = "Kasse - Einstellungen"
  Friend FuncWageBooking As String = "Lohn - buchen"
  Friend FuncWagePersKon As String = "Lohn - Personal-Nrn. Umschlüsselung"
  Friend FuncWagePersData As String = "Lohn - Personalliste alle Stores"
  Friend FuncWageProperties As String = "Lohn - Einstellungen"
  Friend FuncQSBooking As String = "ZalbeVia - buchen"
  Friend FuncQSProperties As String = "ZalbeVia - Einstellungen"

#Region "Konstruktor"
  ''' <summary>
  ''' Makes the licence form a top-level window centred on the screen.
  ''' </summary>
  Friend Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.TopLevel = True
    Me.CenterToScreen()
  End Sub

#End Region

  Friend Enum LicenceStatus
    LicenceOK
    LicenceNotFound
    LicenceDamaged
    LicenceNoStores
    LicenceDisposed
    LicenceTerminated
  End Enum

#Region "Lizenz-Datei lesen"
  ''' <summary>
  ''' Returns the resulting status and also stores it in LicStatus. Read declares local constants
  ''' with the same names and values as the class constants, and those local constants are the ones
  ''' used here.
  ''' </summary>
  Friend Function Read() As LicenceStatus
    Dim strFilePath As String
    Dim strLicFileName, strLicFileNameTMP As String
    Const LicFileNameCrypted As String = "GarriZaLicence.XML"
    Const LicFileName As String = "GarriZaLicenceTMP.XML"
    Dim LicenceFileMissing As Boolean
    Dim myFileInfo As FileInfo
    Dim myOpenFileDialog As OpenFileDialog

    LicStatus = LicenceStatus.LicenceNotFound
    strFilePath = My.Application.Info.DirectoryPath

    strLicFileName = strFilePath & "\" & LicFileNameCrypted
    strLicFileNameTMP = strFilePath & "\" & LicFileName

    'Lizenz-Datei vorhanden?
    LicenceFileMissing = False
    ' A zero-length file counts as missing, so the user is asked for a replacement.
    If Not File.Exists(strLicFileName) Then
      LicenceFileMissing = True
    Else
      myFileInfo = New FileInfo(strLicFileName)
      If myFileInfo.Length = 0 Then LicenceFileMissing = True
    End If

    'Lizenz-Datei soll vom Anwender übertragen werden
    If LicenceFileMissing Then
      ' If the user confirms message 59, a file dialog lets them pick a licence file. A cancelled
      ' dialog leaves FileName empty, so nothing is copied.
      If MyMessenger.Message(59).Show() = MsgBoxResult.Ok Then
        myOpenFileDialog = New OpenFileDialog
        myOpenFileDialog.CheckFileExists = True
        myOpenFileDialog.Multiselect = False
        myOpenFileDialog.ShowDialog()

        If myOpenFileDialog.FileName.Length > 0 Then
          ' Only a path containing the expected file name is accepted. It is copied over any
          ' existing file in the program directory.
          If myOpenFileDialog.FileName.Contains(LicFileNameCrypted) Then
            File.Copy(myOpenFileDialog.FileName, strLicFileName, True)
          Else
            MyMessenger.Message(60).Show()
          End If
        End If
      End If
    End If

    'Lizenz-Datei lesen
    If File.Exists(strLicFileName) Then
      Try
        DecryptFile(strLicFileName, strLicFileNameTMP, LicenceDecryptionKey)
        MyLicDataset.ReadXml(strLicFileNameTMP, XmlReadMode.IgnoreSchema)
        File.Delete(strLicFileNameTMP)
        ' The status starts as OK, and each later check can overwrite it. The last matching check
        ' wins, so an expired licence with no stores reports LicenceTerminated.
        LicStatus = LicenceStatus.LicenceOK
        If MyLicDataset.tabStores.Rows.Count = 0 Or MyLicDataset.tabLicences.Rows.Count = 0 Then
          LicStatus = LicenceStatus.LicenceNoStores
        End If
        If LicDisposed Then
          LicStatus = LicenceStatus.LicenceDisposed
        End If

        'Befristung?
        If Termination <> Nothing Then
          ' Termination is a date at midnight, so the licence already counts as expired during its
          ' last day. For example, with a termination of 31.03, any time after 00:00 on 31.03 is
          ' later than it.
          If Now > Termination Then
            LicStatus = LicenceStatus.LicenceTerminated
          End If
        End If
        FillForm()
      Catch myException As Exception
        LicStatus = LicenceStatus.LicenceDamaged
        File.Delete(strLicFileNameTMP)
      End Try
    End If

    ' LicenceOK shows no message. Every other status shows its own numbered message, and the
    ' termination message receives the formatted date.
    Select Case LicStatus
      Case LicenceStatus.LicenceDamaged
        MyMessenger.Message(1).Show()
      Case LicenceStatus.LicenceNotFound
        MyMessenger.Message(2).Show()
      Case LicenceStatus.LicenceNoStores
        MyMessenger.Message(3).Show()
      Case LicenceStatus.LicenceDisposed
        MyMessenger.Message(14).Show()
      Case LicenceStatus.LicenceTerminated
        MyMessenger.Message(488).Show(Format(Termination, "dd.MM.yyyy"))
    End Select

    Return LicStatus
  End Function
  ''' <summary>
  ''' Streams the file through a DES decrypting CryptoStream and writes the text it reads to the
  ''' output file. On an exception it closes whichever streams were opened and rethrows, which is
  ''' how Read detects a damaged licence.
  ''' </summary>
  Public Sub DecryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
    Dim fsInput As System.IO.FileStream = Nothing
    Dim fsOutput As System.IO.StreamWriter = Nothing
    Dim des As New DESCryptoServiceProvider
    des.Key = System.Text.Encoding.ASCII.GetBytes(sKey)
    des.IV = System.Text.Encoding.ASCII.GetBytes(sKey)
    Dim encoding As System.Text.Encoding = System.Text.Encoding.ASCII
    encoding.GetBytes(sKey)

    Try
      fsInput = New System.IO.FileStream(sInputFilename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
      Dim desdencrypt As ICryptoTransform = des.CreateDecryptor
      Dim cryptostreamDecr As New CryptoStream(fsInput, desdencrypt, CryptoStreamMode.Read)
      fsOutput = New System.IO.StreamWriter(sOutputFilename)
      fsOutput.Write(New System.IO.StreamReader(cryptostreamDecr).ReadToEnd)
      fsOutput.Flush()
      fsOutput.Close()

    Catch myException As Exception
      If Not fsInput Is Nothing Then
        fsInput.Close()
        fsInput.Dispose()
      End If
      If Not fsOutput Is Nothing Then
        fsOutput.Close()
        fsOutput.Dispose()
      End If
      Throw myException
    End Try
  End Sub
#End Region

#Region "Klassen - Properties"
  ''' <summary>
  ''' Formatting to dd.MM.yyyy and parsing back drops any time part. The parse uses the current
  ''' culture. The value is Nothing when the column is null.
  ''' </summary>
  Friend ReadOnly Property Termination() As Date
    Get
      Dim LicRow As LicenceDataSet.tabLicencesRow

      LicRow = CType(MyLicDataset.tabLicences.Rows(0), LicenceDataSet.tabLicencesRow)
      If LicRow.IsTerminationNull Then
        Termination = Nothing
      Else
        Termination = Convert.ToDateTime(Format(LicRow.Termination, "dd.MM.yyyy")).Date
      End If
    End Get
  End Property
  'Lizenzierte Stores
  Friend ReadOnly Property Stores() As Integer()
    Get
      Dim myDataView As DataView
      Dim LicStores() As Integer
      Dim iCount As Integer

      'Lizenzierte Stores ermitteln
      myDataView = New DataView
      myDataView.Table = MyLicDataset.tabStores
      myDataView.Sort = "StoreNo"

      ReDim LicStores(0 To myDataView.Count - 1)
      For iCount = 0 To myDataView.Count - 1
        LicStores(iCount) = Convert.ToInt32(myDataView(iCount).Item("StoreNo"))
      Next
      Stores = LicStores
    End Get
  End Property
  'Eigenschaften der Lizenzen
  Friend ReadOnly Property CashLicence() As Boolean
    Get
      CashLicence = Convert.ToBoolean(MyLicDataset.tabLicences.Rows(0).Item("CashLicence"))
    End Get
  End Property
  Friend ReadOnly Property WageLicence() As Boolean
    Get
      WageLicence = Convert.ToBoolean(MyLicDataset.tabLicences.Rows(0).Item("WageLicence"))
    End Get
  End Property
  Friend ReadOnly Property ZalbeViaLicence() As Boolean
    Get
      ZalbeViaLicence = Convert.ToBoolean(MyLicDataset.tabLicences.Rows(0).Item("QuadatoQuickServiceLicence"))
    End Get
  End Property
  ''' <summary>
  ''' These FTP credentials are read as plain text from the decrypted licence row.
  ''' </summary>
  Friend ReadOnly Property BKFTPUserName() As String
    Get
      BKFTPUserName = MyLicDataset.tabLicences.Rows(0).Item("BKFtpUserName").ToString
    End Get
  End Property
  Friend ReadOnly Property BKFtpPassword() As String
    Get
      BKFtpPassword = MyLicDataset.tabLicences.Rows(0).Item("BKFtPPassword").ToString
    End Get
  End Property
  Friend Property Messenger() As ixnoviaUniversal.Messenger
    Get
      Messenger = MyMessenger
    End Get
    Set(ByVal Value As ixnoviaUniversal.Messenger)
      MyMessenger = Value
    End Set
  End Property
#End Region

#Region "Funktionen"

  'Lizenzierte Funktionen in ein Array Stellen
  Friend Function GetLicencedFunctions() As List(Of String)
    Dim myLicencedFunctions As New List(Of String)
    Dim myLicRow As LicenceDataSet.tabLicencesRow

    myLicRow = CType(MyLicDataset.tabLicences.Rows(0), LicenceDataSet.tabLicencesRow)
    If myLicRow.CashLicence Or myLicRow.WageLicence Then
      myLicencedFunctions.Add(FuncStoreTransferToshTectFiles)
    End If
    With myLicRow
      'Kasse
      If myLicRow.CashLicence Then
        myLicencedFunctions.Add(FuncCashBooking)
        myLicencedFunctions.Add(FuncCashProperties)
      End If
      If .WageLicence Then
        myLicencedFunctions.Add(FuncWageBooking)
        myLicencedFunctions.Add(FuncWagePersKon)
        myLicencedFunctions.Add(FuncWagePersData)
        myLicencedFunctions.Add(FuncWageProperties)
      End If
      If .QuadatoQuickServiceLicence Then
        myLicencedFunctions.Add(FuncQSBooking)
        myLicencedFunctions.Add(FuncQSProperties)
      End If
    End With
    ' Accounting settings are included when the cash flag or the third module flag is set.
    If CashLicence Or ZalbeViaLicence Then
      myLicencedFunctions.Add(FuncAccountingProperties)
    End If
    myLicencedFunctions.Add(FuncStoreProperties)
    myLicencedFunctions.Add(FuncGeneralProperties)
    Return myLicencedFunctions
  End Function
#End Region

#Region " Kunden lokalisieren"
  ''' <summary>
  ''' Always returns False, so Read never sets LicenceDisposed.
  ''' </summary>
  Friend ReadOnly Property LicDisposed() As Boolean
    Get
      LicDisposed = False
    End Get
  End Property
#End Region

#Region "Form füllen"
  ''' <summary>
  ''' Fills the form labels from the first licence row and the stores table. Read calls it only
  ''' after the licence has loaded.
  ''' </summary>
  Private Sub FillForm()
    Dim myLicRow As LicenceDataSet.tabLicencesRow
    Dim myLicFunc As String
    Dim myDataView As DataView
    Dim strStoresNo As String
    Dim iSNCount As Integer

    myLicRow = CType(MyLicDataset.tabLicences.Rows(0), LicenceDataSet.tabLicencesRow)
    lblCustomerNo.Text = myLicRow.CustomerNo.ToString
    lblCustomerName.Text = myLicRow.Name.ToString
    lblCustomerStreet.Text = myLicRow.Street.ToString
    lblCustomerCountry.Text = myLicRow.Country
    lblCustomerZipCode.Text = myLicRow.PostalCode.ToString
    lblCustomerCity.Text = myLicRow.City

    'Lizenzierte Funktionen
    myLicFunc = ""

    ' The licensed module names are joined with ", ". When no module flag is set, a fixed text is
    ' shown instead.
    If myLicRow.CashLicence Then myLicFunc = "Anatara - Kassendaten"
    If myLicRow.WageLicence Then
      If myLicFunc.Length > 0 Then myLicFunc &= ", "
      myLicFunc &= "Antara - Lohndaten"
    End If
    If myLicRow.QuadatoQuickServiceLicence Then
      If myLicFunc.Length > 0 Then myLicFunc &= ", "
      myLicFunc &= "ZalbeVia-Eingangsrechnungen"
    End If
    If myLicFunc.Length = 0 Then myLicFunc = "Keine Konverter lizenziert."

    lblLicencedModules.Text = myLicFunc

    'Befristung?
    If myLicRow.IsTerminationNull Then
      lblTermination.Text = "Unbefristet"
    ElseIf myLicRow.Termination = Nothing Then
      lblTermination.Text = "Unbefristet"
    Else
      lblTermination.Text = Format(myLicRow.Termination, "dd.MM.yyyy")
    End If

    'Lizenzierte Stores ermitteln
    myDataView = New DataView
    strStoresNo = ""
    iSNCount = 0
    myDataView.Table = MyLicDataset.tabStores
    myDataView.Sort = "StoreNo"
    strStoresNo = ""
    For iCount As Integer = 0 To myDataView.Count - 1
      'Erstes Element?
      If strStoresNo = "" Then
        strStoresNo = myDataView(iCount).Item("StoreNo").ToString
        iSNCount += 1
      Else
        'Zeilenumbruch
        If iSNCount = 5 Then
          strStoresNo = strStoresNo & "" & vbNewLine & ""
          iSNCount = 0
        End If
        strStoresNo = strStoresNo & ", " & myDataView(iCount).Item("StoreNo").ToString & ""
        iSNCount += 1
      End If
    Next
    lblLicencedStores.Text = strStoresNo
  End Sub
#End Region
End Class
