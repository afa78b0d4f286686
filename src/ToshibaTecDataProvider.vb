' Imports one store's monthly data package and turns its fixed-width and semicolon-separated files
' into rows of the converter's typed tables. ReadStoreFile runs the whole import. It gets the
' period zip over SFTP (TransferFile, GetFTPParams, SFTPDownLoadFile) or uses one already placed
' in the import folder, unzips it, works out the structure version from the daily files present,
' checks that required files exist, and then calls the per-file readers. The readers share the
' references set by the Store property, record absent files in StoresMissingFiles, and report
' failures as dialogs in single-call mode and as lines in one cached call-log row. Adding
' payment-type rows fires table events that create matching accounting and mapping rows.
Imports System.IO
Imports System.Text
Imports System.Net
Imports Microsoft.VisualBasic.FileIO
Imports Renci.SshNet.Common
Imports Ixnovia.Base.SecureZip
Imports Ixnovia.Web.Sftp.V1

''' <summary>
''' A Store must be assigned through the Store property before any other member is used, because
''' every reader, the import log and the call log go through the references cached in that setter.
''' </summary>
Friend Class ToshibaTecDataProvider

#Region "Members"
    'Declarations
    Friend Structure ReadStoreFileResult
        ''' <summary>
        ''' Set from TransferFile's FTPErrOccured, so a caller can tell a connection or login
        ''' failure apart from a problem with the files themselves.
        ''' </summary>
        Public FTPErrOccured As Boolean
        ''' <summary>
        ''' ReadStoreFile sets this False on any failed step (download, unzip, version detection,
        ''' file checks or reading), not only when the transfer fails.
        ''' </summary>
        Public TransferComplete As Boolean
    End Structure
    ''' <summary>
    ''' ReadStoreFile treats a transfer as usable only when TransferComplete is True, Aborted and
    ''' FTPErrOccured are False, and TransferedFileName is not empty.
    ''' </summary>
    Private Structure TransferFileResult
        Public TransferComplete As Boolean
        Public Aborted As Boolean
        Public FTPErrOccured As Boolean
        ''' <summary>
        ''' Local path of the downloaded zip. It can be set even when the file found was an earlier
        ''' month's and was deleted again, so a non-empty value alone does not mean success.
        ''' </summary>
        Public TransferedFileName As String
    End Structure
    ''' <summary>
    ''' One entry per source payment type returned by the Sync methods. It pairs the source row's ID
    ''' with the ID of the matching or newly added row of the destination store.
    ''' </summary>
    Friend Structure FieldCopyInfo
        Public SourceID As Integer
        Public DestID As Integer
    End Structure
    ''' <summary>
    ''' Filled by GetFTPParams. A ProxyTypeID of -1 means no proxy type is passed to the client, and
    ''' proxy settings are used only when ProxyHostname is not blank.
    ''' </summary>
    Friend Class SFTPParams
        Friend Hostname As String
        Friend FTPPort As Integer
        Friend UserName As String
        Friend PassWord As String
        Friend ProxyTypeID As Integer
        Friend ProxyHostname As String
        Friend ProxyFTPPort As Integer
        Friend ProxyUserName As String
        Friend ProxyPassword As String
    End Class
    ''' <summary>
    ''' Monthly file kinds. The numeric values are what the readers store in MissingFileType, and
    ''' the first letter of each member name is the leading character GetStoreFileName puts in the
    ''' file name.
    ''' </summary>
    Friend Enum ToshibaTecMonthlyFileTypes
        AFile = 10
        LFile = 11
        PFile = 12
        RFile = 13
    End Enum
    ''' <summary>
    ''' Daily file kinds, one file per calendar day. The values 1 to 4 keep them apart from the
    ''' monthly codes 10 to 13 in tabStoreMissingFiles.
    ''' </summary>
    Friend Enum ToshibaTecDailyFileTypes
        DFile = 1
        KFile = 2
        NFile = 3
        TFile = 4
    End Enum
    ''' <summary>
    ''' Signature of the event relayed from FFWINUpdate. It carries the old and new version strings
    ''' and whether the modes of employment changed.
    ''' </summary>
    Friend Delegate Sub FFWINVersionChangedEventHandler(ByVal OldVersion As String, ByVal NewVersion As String, ByVal ModesOfEmploymentChanged As Boolean)

    'Constants
    Friend Const ToshibaFtpHostIP As String = "203.0.113.10"
    ''' <summary>
    ''' Password passed to Zip.Unzip for the period archive in ReadStoreFile, whether the archive
    ''' came over SFTP or was placed in the folder by hand.
    ''' </summary>
    Friend Const ToshibaTectZipFilePassword As String = "<ZIP_PASSWORD>"

    'Fields
    Private MyConverter As Converter = Nothing
    ''' <summary>
    ''' Set together with MyConverter, MyToshibaTec and the two WithEvents tables by the Store
    ''' property. All readers assume these references are filled.
    ''' </summary>
    Private MyStore As Store = Nothing
    Private MyToshibaTec As ToshibaTec = Nothing
    ''' <summary>
    ''' This store's row in StoresToshibaTecImportLogs, found by the Store setter. ReadStoreFile
    ''' stamps it after a successful import and ClearImportLog resets it.
    ''' </summary>
    Private MyImportLog As NorroDex.tabStoreToshibaTecImportLogRow
    ''' <summary>
    ''' Cached call-log row that SetGlobalCallLogEntry appends to. Nothing means the next entry
    ''' creates a new row.
    ''' </summary>
    Private MyGlobalCallLogRow As NorroDex.tabStoreGlobalCallLogRow = Nothing
    ''' <summary>
    ''' Declared WithEvents so that every row added to the shared L payment type table, by this
    ''' provider or by other code, runs the RowChanged handler further down.
    ''' </summary>
    Private WithEvents MyStoresLFilePaymentTypes As NorroDex.tabStore_L_FilePaymentTypesDataTable
    Private WithEvents MyStoresRFilePaymentTypes As NorroDex.tabStore_R_FilePaymentTypesDataTable
    ''' <summary>
    ''' When False, the L payment type handler skips creating the wage-petty mapping row.
    ''' Sync_L_FilePaymentTypes turns it off while it copies rows between stores.
    ''' </summary>
    Private MyDo_L_FilePaymentTypeRowChangedEventsAddWagePettyMapping As Boolean = True
    ''' <summary>
    ''' Consulted by GetFFWINVersion and, through MyStore.ToshibaTec.DataProvider, by AllFilesThere.
    ''' When True, the import forces version 2.8.1 and deletes the other file kinds from the folder.
    ''' </summary>
    Private MyEnforceToshibaTecFileStructure_After_281 As Boolean = False
    ''' <summary>
    ''' Holds the updater only while UpdateFFWIN runs in ReadStoreFile, so its version event can be
    ''' relayed; afterwards it is released.
    ''' </summary>
    Private WithEvents MyFFWINUpdater As FFWINUpdate = Nothing
    Friend Event FFWINVersionChanged As FFWINVersionChangedEventHandler

#End Region


    ''' <summary>
    ''' Reads through ImportLog, so it needs the Store setter to have found a log row for the store.
    ''' </summary>
    Friend ReadOnly Property ImportDate As DateTime
        Get
            Return ImportLog.ImportDate
        End Get
    End Property

    Friend ReadOnly Property A_FileRecordTypes As NorroDex.tab_A_FileRecordTypesDataTable
        Get
            Return MyConverter.A_FileRecordTypes
        End Get
    End Property

    ''' <summary>
    ''' Empties the stored period and file name of this store's import log but records the current
    ''' ImportMode as LastImportMode. AcceptChanges on both the row and the table leaves no pending
    ''' edits.
    ''' </summary>
    Friend Sub ClearImportLog()
        With ImportLog
            .ImportDate = Nothing
            .ImportFile = ""
            .PeriodYear = 0
            .PeriodMonth = 0
            .LastImportMode = MyConverter.ImportMode
            .AcceptChanges()
        End With
        ImportLog.Table.AcceptChanges()
    End Sub

#Region "Load File from Server"
    ''' <summary>
    ''' Builds connection settings through a chain of checks; each later check runs only while
    ''' Success is still True. Any failed check shows its message when fShowErrorMsg is set and
    ''' makes the function return Nothing, so callers must test the result for Nothing before using
    ''' it.
    ''' </summary>
    Friend Function GetFTPParams(ByVal fShowErrorMsg As Boolean) As SFTPParams
        'Values
        Dim Success As Boolean = True
        ' Stays True unless FTPAlternateServer is set. In that case the alternate server's user
        ' and password are taken as they are, without the emptiness checks applied to the licence
        ' credentials.
        Dim FetchGlobalFtpParams As Boolean = True
        Dim RetVal As New SFTPParams
        ' Every field starts empty or zero, so no string field is ever Nothing. ProxyTypeID -1 is
        ' the not-set marker that SFTPDownLoadFile and sFTPTest check for.
        RetVal.Hostname = ""
        RetVal.UserName = ""
        RetVal.PassWord = ""
        RetVal.FTPPort = 0
        RetVal.ProxyTypeID = -1
        RetVal.ProxyHostname = ""
        RetVal.ProxyUserName = ""
        RetVal.ProxyPassword = ""
        RetVal.ProxyFTPPort = 0

        'Use alternative ftp server (used for test/presentationpurpose) -> values in tabGeneralOptions
        If MyConverter.GeneralProperties.FTPAlternateServer.Length > 0 Then
            FetchGlobalFtpParams = False
            With MyConverter.GeneralProperties
                RetVal.Hostname = .FTPAlternateServer
                RetVal.UserName = .FTPAlternateUserName
                RetVal.PassWord = .FTPAlternateUserPassword
            End With
        End If

        'Use global ftp server
        If FetchGlobalFtpParams Then
            'FTP-Server
            RetVal.Hostname = ToshibaFtpHostIP

            'FTP-User
            If MyStore.Converter.Licence.BKFTPUserName.Trim.Length = 0 Then
                If fShowErrorMsg Then
                    Success = False
                    MyStore.Converter.Messenger.Message(92).Show()
                End If
            Else
                RetVal.UserName = MyStore.Converter.Licence.BKFTPUserName.Trim
            End If

            'FTP-Password
            If Success Then
                If MyStore.Converter.Licence.BKFtpPassword.Trim.Length = 0 Then
                    If fShowErrorMsg Then
                        Success = False
                        MyStore.Converter.Messenger.Message(94).Show()
                    End If
                Else
                    RetVal.PassWord = MyStore.Converter.Licence.BKFtpPassword.Trim
                End If
            End If
        End If

        'FTP-Port
        If Success Then
            RetVal.ProxyTypeID = MyStore.Converter.GeneralProperties.ProxyTypeID
            RetVal.ProxyHostname = MyStore.Converter.GeneralProperties.ProxyFTPServerName
            ' The port text must parse as an integer from 0 to 65535. For example, "2222" gives
            ' 2222; "70000" shows message 95 and fails; "abc" throws in Convert.ToInt32 and shows
            ' message 94. Empty text leaves the port at 0.
            Dim FTPPort As Integer = 0
            If MyStore.Converter.GeneralProperties.FTPPort.Length > 0 Then
                Try
                    FTPPort = Convert.ToInt32(MyStore.Converter.GeneralProperties.FTPPort)
                    If FTPPort < 0 Or FTPPort > 65535 Then
                        Success = False
                        If fShowErrorMsg Then
                            MyStore.Converter.Messenger.Message(95).Show()
                        End If
                    Else
                        RetVal.FTPPort = FTPPort
                    End If
                Catch ex As Exception
                    Success = False
                    If fShowErrorMsg Then
                        MyStore.Converter.Messenger.Message(94).Show()
                    End If
                End Try
            Else
                RetVal.FTPPort = 0
            End If
        End If

        'Proxy (Username)
        If Success Then
            ' A proxy user name needs a proxy host name. A user with a blank host shows message 96
            ' and the settings are rejected.
            If MyStore.Converter.GeneralProperties.ProxyUserName.Trim.Length > 0 And MyStore.Converter.GeneralProperties.ProxyFTPServerName.Trim.Length = 0 Then
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(96).Show()
                End If
            Else
                RetVal.ProxyUserName = MyStore.Converter.GeneralProperties.ProxyUserName
            End If
        End If

        'Proxy (Password)
        If Success Then
            ' A proxy password needs a proxy user name (message 97), and the next check also
            ' requires a proxy host for it (message 98).
            If MyStore.Converter.GeneralProperties.ProxyPassword.Length > 0 And MyStore.Converter.GeneralProperties.ProxyUserName.Length = 0 Then
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(97).Show()
                End If
            End If
        End If

        'Proxy (Hostname)
        If Success Then
            If MyStore.Converter.GeneralProperties.ProxyPassword.Length > 0 And MyStore.Converter.GeneralProperties.ProxyFTPServerName.Length = 0 Then
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(98).Show()
                End If
            End If
        End If

        'Proxy (Password)
        If Success Then
            RetVal.ProxyPassword = MyStore.Converter.GeneralProperties.ProxyPassword
        End If

        'Proxy (Port)
        If Success Then
            ' The proxy port follows the same parse and range rules as the server port, with
            ' message 100 for out of range and message 99 for text that does not parse.
            Dim tmpProxyFTPPort As Integer = 0
            If MyStore.Converter.GeneralProperties.ProxyFTPPort.Length > 0 Then
                Try
                    tmpProxyFTPPort = Convert.ToInt32(MyStore.Converter.GeneralProperties.ProxyFTPPort)
                    If tmpProxyFTPPort < 0 Or tmpProxyFTPPort > 65535 Then
                        Success = False
                        If fShowErrorMsg Then
                            MyStore.Converter.Messenger.Message(100).Show()
                        End If
                    Else
                        RetVal.ProxyFTPPort = tmpProxyFTPPort
                    End If
                Catch ex As Exception
                    Success = False
                    If fShowErrorMsg Then
                        MyStore.Converter.Messenger.Message(99).Show()
                    End If
                End Try
            Else
                RetVal.ProxyFTPPort = 0
            End If
        End If

        'Set common port if not set
        If RetVal.FTPPort = 0 Then
            ' Port 0, from empty text or an explicit 0, falls back to 22, the standard SSH port.
            RetVal.FTPPort = 22
        End If

        'Return value
        If Success Then
            Return RetVal
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Downloads one remote file into destFolder, using the same client setup as sFTPTest. Client
    ''' exceptions are not caught here; TransferFile sorts them by type to decide between trying an
    ''' earlier month and aborting.
    ''' </summary>
    Friend Sub SFTPDownLoadFile(ByVal sftpParams As SFTPParams, ByVal remoteFolder As String, ByVal sourceFile As String, ByVal destFolder As String)
        Dim sftp = New SftpClient
        sftp.Username = sftpParams.UserName
        sftp.Password = sftpParams.PassWord
        sftp.Port = sftpParams.FTPPort
        sftp.DownloadDirectory = destFolder
        sftp.RemoteDirectory = remoteFolder
        sftp.Server = sftpParams.Hostname
        ' Proxy settings are applied only when a proxy host is configured. The proxy type is left
        ' at the client's default when ProxyTypeID is -1.
        If sftpParams.ProxyHostname.Trim.Length > 0 Then
            With sftp
                If sftpParams.ProxyTypeID <> -1 Then
                    .ProxyType = sftpParams.ProxyTypeID
                End If
                .ProxyPort = sftpParams.ProxyFTPPort
                .ProxyServer = sftpParams.ProxyHostname
                .ProxyUsername = sftpParams.ProxyUserName
                .ProxyPassword = sftpParams.ProxyPassword
            End With
        End If

        ' Any local file with the same name is deleted before downloading, so an older copy cannot
        ' stay in place under that name if the download fails.
        Dim FullFileName As String = destFolder + "\" + sourceFile
        If System.IO.File.Exists(FullFileName) Then
            System.IO.File.Delete(FullFileName)
        End If
        sftp.DownloadFile(sourceFile)
    End Sub


    ''' <summary>
    ''' Checks credentials and reachability without transferring a file. Any result text other than
    ''' "OK" becomes an ApplicationException whose message ends with that text, so callers detect
    ''' failure by catching it.
    ''' </summary>
    Friend Sub sFTPTest(ByVal sftpParams As SFTPParams)
        Dim sftp = New SftpClient
        sftp.Username = sftpParams.UserName
        sftp.Password = sftpParams.PassWord
        sftp.Port = sftpParams.FTPPort
        sftp.Server = sftpParams.Hostname
        If sftpParams.ProxyHostname.Trim.Length > 0 Then
            With sftp
                If sftpParams.ProxyTypeID <> -1 Then
                    .ProxyType = sftpParams.ProxyTypeID
                End If
                .ProxyPort = sftpParams.ProxyFTPPort
                .ProxyServer = sftpParams.ProxyHostname
                .ProxyUsername = sftpParams.ProxyUserName
                .ProxyPassword = sftpParams.ProxyPassword
            End With
        End If
        Dim auth As String = sftp.TestConnection
        If Not auth = "OK" Then
            Throw New ApplicationException("Verbinungstest ist fehlgeschlagen." + auth)
        End If

    End Sub

    ''' <summary>
    ''' Takes the first integer found in parentheses in the exception text; for example, "error:
    ''' (550) File unavailable" gives 550. Parenthesised text that is not a number is skipped and
    ''' the search resumes at its closing parenthesis, so "(x) (421)" gives 421. If there is no
    ''' parenthesised number, the result is 0.
    ''' </summary>
    Friend Shared Function GetFTPErrorCode(ByVal ex As WebException) As Integer
        Dim Message As String = ex.Message
        Dim retval As Integer = 0
        Dim Start As Integer = 0
        Dim ating As Integer = 0
        Dim fEnd As Boolean = True
        If Message.Length > 0 Then
            ' fEnd is set back to True only when a bracket pair fails to parse. The loop therefore
            ' runs once per rejected pair and ends on a match or when no further "(" exists.
            Do While fEnd
                fEnd = False
                Start = Message.IndexOf("(", Start)
                If Start >= 0 Then
                    ating = Message.IndexOf(")", Start)
                    If ating >= Start Then
                        Try
                            retval = Convert.ToInt32(Message.Substring(Start + 1, ating - Start - 1))
                            fEnd = False
                        Catch ex1 As Exception
                            Start = ating
                            fEnd = True
                        End Try
                    End If
                End If
            Loop
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Deletes every file directly in the store's import folder except the one whose FileInfo.Name
    ''' equals ExceptFileName; subfolders are left alone. Passing "" deletes all files, which
    ''' ReadStoreFile does before a fresh download.
    ''' </summary>
    Private Sub ClearImportFolder(ByVal ExceptFileName As String)
        Dim ImportFolder As String = MyToshibaTec.GetImportPath(False)
        If ImportFolder.Length > 0 Then
            Dim Files() As String
            Dim FileName As String
            Files = Directory.GetFiles(ImportFolder)
            Dim fi As FileInfo
            For Each FileName In Files
                fi = New FileInfo(FileName)
                If fi.Name <> ExceptFileName Then
                    File.Delete(FileName)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Removes this store's StoreData call-log rows. AcceptChanges drops them from the table at
    ''' once instead of leaving them marked as Deleted.
    ''' </summary>
    Friend Sub ClearGlobalCallLog()
        ' The filter matches the same StoreID and DataType pair that SetGlobalCallLogEntry writes,
        ' so it removes exactly the rows that method can have created for this store.
        Dim dv As New DataView(MyConverter.StoresGlobalCallLog, _
            "StoreID=" & MyStore.StoreID.ToString & " AND DataType=" & Convert.ToInt32(Converter.ImportDataTypes.StoreData).ToString, _
            "", DataViewRowState.CurrentRows)
        If dv IsNot Nothing Then
            For Each drv As DataRowView In dv
                Dim row As NorroDex.tabStoreGlobalCallLogRow = drv.Row
                row.Delete()
            Next
            dv.Table.AcceptChanges()
        End If
        ' Clearing the cache makes the next SetGlobalCallLogEntry start a new row instead of
        ' writing into a deleted one.
        MyGlobalCallLogRow = Nothing
        dv.Dispose()
    End Sub
    ''' <summary>
    ''' Downloads the period zip for the store. If the requested month's file is absent, it walks
    ''' back one month at a time. An earlier file that exists is not imported; it is deleted and
    ''' reported with message 106, so only the requested month counts as a completed transfer. Each
    ''' outcome is shown in single-call mode and written to the call log.
    ''' </summary>
    Private Function TransferFile(ByVal Year As Integer, ByVal Month As Integer) As TransferFileResult
        Dim RetVal As New TransferFileResult
        RetVal.TransferComplete = False
        RetVal.Aborted = False
        RetVal.FTPErrOccured = False
        RetVal.TransferedFileName = ""

        ' The requested period is kept here because Year and Month are shifted backwards during
        ' the fallback search, and the messages need both the requested and the shifted period.
        Dim StoreYear As Integer = Year
        Dim StoreMonth As Integer = Month
        Dim LocalFullFileName As String = ""
        Dim FileNotFound As Boolean = False
        Dim ImportFileName As String = ""
        Dim RemotePath As String = ""

        ' A store number of 0 or less returns the initial result unchanged. ReadStoreFile rejects
        ' it because TransferComplete is False.
        If MyStore.StoreNo > 0 Then
            'Get import folder for current store -> AppData\DataDecoder\\BK_Imports\<Mandantenname>\<Marktnummer>
            Dim ImportPath As String = MyToshibaTec.GetImportPath(False)
            If ImportPath.Length > 0 Then
                ImportFileName = GetImportFileName(Year, Month)
                ' The remote folder is a fixed prefix plus the store number padded to five digits;
                ' for example, store 42 gives a folder ending in 00042/.
                RemotePath = "/PRIROLOR" + Format(MyStore.StoreNo, "00000") + "/"
                LocalFullFileName = ImportPath + "\" + ImportFileName
            Else
                RetVal.Aborted = True
            End If


            'Transfer
            If Not RetVal.Aborted Then
                ' Passing True shows configuration problems to the user. A result of Nothing
                ' aborts the transfer without contacting the server.
                Dim sftpParams As SFTPParams = GetFTPParams(True)
                If CObj(sftpParams) IsNot Nothing Then
                    Dim fEnd As Boolean = True
                    Dim i As Integer = 0
                    ' The loop runs again only after SftpFileNotFoundException; every other
                    ' outcome clears fEnd.
                    Do While fEnd

                        i += 1
                        Try
                            SFTPDownLoadFile(sftpParams, RemotePath, ImportFileName, ImportPath)
                            RetVal.TransferedFileName = LocalFullFileName
                            ' FileNotFound is still False only when the very first attempt, for
                            ' the requested month, succeeded.
                            If Not FileNotFound Then
                                RetVal.TransferComplete = True
                                fEnd = False
                            Else
                                ' A file found for an earlier month is removed so that it cannot
                                ' be unzipped and read as the requested period.
                                If IO.File.Exists(LocalFullFileName) Then
                                    File.Delete(LocalFullFileName)
                                End If
                                ' Message 106 carries the store number, the requested period and
                                ' the period actually found on the server. It is shown only in
                                ' single-call mode but logged in every mode.
                                Dim MessageParams(2) As String
                                MessageParams(0) = MyStore.StoreNo.ToString.Trim
                                MessageParams(1) = StoreMonth.ToString.Trim & "/" & StoreYear.ToString.Trim
                                MessageParams(2) = Month.ToString.Trim & "/" & Year.ToString.Trim
                                If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(106).Show(MessageParams)
                                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(106).Text(MessageParams))
                                fEnd = False
                            End If
                        Catch ex As SftpFileNotFoundException
                            FileNotFound = True
                            fEnd = True
                            ' Steps back one month by building the first day of the current month
                            ' and subtracting one month; for example, month 1 becomes month 12 of
                            ' the previous year. The next pass asks for that month's zip.
                            Dim TestDate As DateTime = Convert.ToDateTime("01." + Format(Month, "00") + "." + Format(Year, "0000"))
                            TestDate = DateAdd(DateInterval.Month, -1, TestDate)
                            Month = TestDate.Month
                            Year = TestDate.Year
                            ImportFileName = Year.ToString.Trim & "_" & Month.ToString.Trim + ".zip"
                            LocalFullFileName = ImportPath + "\" + ImportFileName

                            ' i counts attempts, with the requested month as attempt 1. The search
                            ' stops with message 109 once the sixth earlier month has also failed.
                            If i > 6 Then
                                Dim MessageParams(1) As String
                                MessageParams(0) = MyStore.StoreNo.ToString.Trim
                                MessageParams(1) = StoreMonth.ToString.Trim & "/" & StoreYear.ToString.Trim
                                If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(109).Show(MessageParams)
                                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(109).Text(MessageParams))
                                fEnd = False
                            End If
                        Catch ex As SftpPathNotFoundException
                            ' A missing remote folder for the store (message 502704) is counted
                            ' neither as an FTP error nor as an abort. TransferComplete stays
                            ' False, so the import still fails.
                            Dim MessageParams(0) As String
                            MessageParams(0) = MyStore.StoreNo.ToString.Trim
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(502704).Show(MessageParams)
                            If MyConverter.ImportMode = Converter.ImportModes.GlobalCall Then SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502704).Text(MessageParams))
                            RetVal.FTPErrOccured = False
                            RetVal.TransferComplete = False
                            RetVal.Aborted = False
                            fEnd = False
                        Catch ex As SftpPermissionDeniedException
                            ' Permission, authentication, connection and timeout failures all end
                            ' the loop as an FTP error with Aborted set; only the message numbers
                            ' differ.
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(502700).Show()
                            If MyConverter.ImportMode = Converter.ImportModes.GlobalCall Then SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502700).Text())
                            RetVal.FTPErrOccured = True
                            RetVal.TransferComplete = False
                            RetVal.Aborted = True
                            fEnd = False
                        Catch ex As SshAuthenticationException
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(107).Show()
                            If MyConverter.ImportMode = Converter.ImportModes.GlobalCall Then SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(107).Text())
                            RetVal.FTPErrOccured = True
                            RetVal.TransferComplete = False
                            RetVal.Aborted = True
                            fEnd = False
                        Catch ex As SshConnectionException
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(502595).Show()
                            SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502701).Text())
                            RetVal.FTPErrOccured = True
                            RetVal.TransferComplete = False
                            RetVal.Aborted = True
                            fEnd = False
                        Catch ex As SshOperationTimeoutException
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(502595).Show()
                            SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502595).Text())
                            RetVal.FTPErrOccured = True
                            RetVal.TransferComplete = False
                            RetVal.Aborted = True
                            fEnd = False
                        Catch ex As Exception
                            ' Any other exception is reported with its own message text through
                            ' message 112 and is treated like a connection failure.
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then MyStore.Converter.Messenger.Message(112).Show(ex.Message)
                            SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(112).Text(ex.Message))
                            RetVal.FTPErrOccured = True
                            RetVal.TransferComplete = False
                            RetVal.Aborted = True
                            fEnd = False
                        End Try
                    Loop
                Else
                    RetVal.TransferComplete = False
                    RetVal.Aborted = True
                End If
            End If
        End If
        Return RetVal
    End Function
    ''' <summary>
    ''' Keeps one call-log row per store for StoreData and appends each message as a new line,
    ''' e.g. "A" then "B" gives "A" CrLf "B".
    ''' </summary>
    Friend Sub SetGlobalCallLogEntry(ByVal Value As String)
        ' The row is created on the first entry and added to StoresGlobalCallLog at once. The
        ' Store setter may already have loaded an existing row for the store instead.
        If MyGlobalCallLogRow Is Nothing Then
            MyGlobalCallLogRow = MyConverter.StoresGlobalCallLog.NewtabStoreGlobalCallLogRow
            With MyGlobalCallLogRow
                .StoreID = MyStore.StoreID
                .DataType = Converter.ImportDataTypes.StoreData
                .LogText = ""
            End With
            MyConverter.StoresGlobalCallLog.Rows.Add(MyGlobalCallLogRow)
        End If

        With MyGlobalCallLogRow
            .BeginEdit()
            If .LogText.Length > 0 Then
                .LogText += ControlChars.CrLf
            End If
            .LogText += Value
            .EndEdit()
        End With

        ' AcceptChanges after each append commits the text, so the row never shows as modified.
        MyGlobalCallLogRow.AcceptChanges()
    End Sub
    Friend ReadOnly Property GlobalCallLogRow As NorroDex.tabStoreGlobalCallLogRow
        Get
            GlobalCallLogRow = MyGlobalCallLogRow
        End Get
    End Property

    Friend Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Must be set before anything else, because it fills every cached reference this class uses.
    ''' Assigning the two payment-type tables to WithEvents fields attaches the RowChanged handlers
    ''' below. The import log row is the first row for the store; if none exists, MyImportLog keeps
    ''' its earlier value.
    ''' </summary>
    Friend WriteOnly Property Store As Store
        Set(value As Store)
            MyStore = value
            MyConverter = MyStore.Converter
            MyToshibaTec = MyStore.ToshibaTec
            MyStoresLFilePaymentTypes = MyConverter.Stores_L_FilesPaymentTypes
            MyStoresRFilePaymentTypes = MyConverter.Stores_R_FilesPaymentTypes
            Dim sfilter As String = MyStore.StoreID.ToString
            Dim dv As New DataView(MyConverter.StoresToshibaTecImportLogs, "StoreID=" & sfilter, "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                MyImportLog = CType(dv(0).Row, NorroDex.tabStoreToshibaTecImportLogRow)
            End If
            Dim mygcl() As NorroDex.tabStoreGlobalCallLogRow = CType(MyConverter.StoresGlobalCallLog.Select("StoreID=" & MyStore.StoreID.ToString & "AND DataType=" & Convert.ToInt32(Converter.ImportDataTypes.StoreData).ToString), NorroDex.tabStoreGlobalCallLogRow())
            ' The cached call-log row is reset and then replaced by the first existing StoreData
            ' row for the store. Entries of a new run therefore append to that row rather than
            ' adding a second one.
            MyGlobalCallLogRow = Nothing
            If mygcl IsNot Nothing Then
                If mygcl.Length > 0 Then
                    MyGlobalCallLogRow = mygcl(0)
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Must be set before ReadStoreFile to take effect, since GetFFWINVersion and AllFilesThere
    ''' both read it during the import.
    ''' </summary>
    Friend Property EnforceToshibaTecFileStructure_After_281() As Boolean
        Get
            Return MyEnforceToshibaTecFileStructure_After_281
        End Get
        Set(value As Boolean)
            MyEnforceToshibaTecFileStructure_After_281 = value
        End Set
    End Property

    Friend ReadOnly Property ImportLog As NorroDex.tabStoreToshibaTecImportLogRow
        Get
            ImportLog = MyImportLog
        End Get
    End Property
    ''' <summary>
    ''' Runs the whole import of one period: obtain the zip, unzip it, detect the version, check
    ''' required files, read the files, and then either stamp the import log or call
    ''' ClearData(False) on MyToshibaTec. The returned TransferComplete is True only if every step
    ''' succeeded, and FTPErrOccured passes on the transfer's FTP flag.
    ''' </summary>
    Friend Function ReadStoreFile(ByVal Year As Integer, ByVal Month As Integer) As ReadStoreFileResult
        Dim Success As Boolean = True
        Dim RetVal As ReadStoreFileResult
        RetVal.TransferComplete = True
        RetVal.FTPErrOccured = False
        Dim FullImportFileName As String = ""
        Dim ImportFilePath As String = ""
        Dim ImportFileName As String = GetImportFileName(Year, Month)
        Dim ZipFileExists As Boolean = True
        Dim tRes As TransferFileResult
        Dim fShowErrorMessage As Boolean = False

        If MyStore.StoreNo = 0 Then
            Success = False
        End If

        If Success Then
            ImportFilePath = MyToshibaTec.GetImportPath(True)
            If ImportFilePath.Length = 0 Then
                Success = False
            End If
        End If


        ' Dialogs appear only in single-call mode; every error is also written to the call log in
        ' either mode.
        fShowErrorMessage = False
        If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
            fShowErrorMessage = True
        End If
        If Success Then
            'Transfer files from server
            If MyStore.Converter.GeneralProperties.DataSupportTypeID = 0 Then
                Try
                    ' The folder is emptied before downloading, so files from an earlier import
                    ' cannot be read as this period's data.
                    ClearImportFolder("")
                    tRes = TransferFile(Year, Month)
                    FullImportFileName = tRes.TransferedFileName
                    RetVal.FTPErrOccured = tRes.FTPErrOccured
                    ' A transfer counts only if it is complete, not aborted, has a file name and
                    ' had no FTP error. The FTP flag is passed to the caller either way.
                    If Not tRes.TransferComplete Or tRes.Aborted _
                        Or tRes.TransferedFileName.Length = 0 _
                        Or tRes.FTPErrOccured Then
                        Success = False
                    End If
                Catch exp As Exception
                    Success = False
                    If fShowErrorMessage Then MyStore.Converter.Messenger.Message(113).Show(MyStore.StoreNo.ToString, exp.Message & ControlChars.CrLf & exp.StackTrace)
                    SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(113).Text(MyStore.StoreNo.ToString, exp.Message & ControlChars.CrLf & exp.StackTrace))
                End Try
            Else
                ' In manual mode, a missing zip only skips unzipping, so files already in the
                ' folder are used. When the zip exists, everything else in the folder is cleared
                ' first, so only the archive's contents are read.
                If ImportFilePath.Length > 0 Then
                    FullImportFileName = ImportFilePath + "\" + ImportFileName
                    If Not File.Exists(FullImportFileName) Then
                        ZipFileExists = False
                    Else
                        'Clear import directory
                        ClearImportFolder(ImportFileName)
                    End If
                Else
                    Success = False
                    If fShowErrorMessage Then MyStore.Converter.Messenger.Message(502539).Show()
                    SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502539).Text())
                End If
            End If
        End If


        'Unzip File
        If Success And ZipFileExists Then
            Try
                ' Extracts into the import folder with the fixed archive password. A failure shows
                ' and logs message 116.
                Zip.Unzip(FullImportFileName, ImportFilePath, ToshibaTectZipFilePassword)
            Catch ex1 As Exception
                Success = False
                If fShowErrorMessage Then MyStore.Converter.Messenger.Message(116).Show(ex1.Message)
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(116).Text(ex1.Message))
            End Try
        End If

        Dim FFWINVersion As String = ""
        If Success Then
            Try
                ' The version is inferred from which daily files the archive contained, and
                ' FFWINUpdate is then run for it. Its FFWINVersionChanged event reaches this
                ' class's subscribers through the relay handler while MyFFWINUpdater holds the
                ' updater.
                FFWINVersion = GetFFWINVersion(Year, Month)
                MyFFWINUpdater = New FFWINUpdate(MyConverter)
                MyFFWINUpdater.UpdateFFWIN(FFWINVersion)
                MyFFWINUpdater = Nothing
            Catch ex1 As Exception
                Success = False
                ' An undeterminable structure (neither D nor T files) gets message 502537; any
                ' other failure of detection or update gets message 502538.
                If TypeOf ex1 Is InvalidStoreFileStructureException Then
                    If fShowErrorMessage Then MyStore.Converter.Messenger.Message(502537).Show()
                    SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502537).Text(ex1.Message & ControlChars.CrLf & ex1.StackTrace))
                Else
                    If fShowErrorMessage Then MyStore.Converter.Messenger.Message(502538).Show(ex1.Message & ControlChars.CrLf & ex1.StackTrace)
                    SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502538).Text(ex1.Message & ControlChars.CrLf & ex1.StackTrace))
                End If
            End Try
        End If

        If Success Then
            ' AllFilesThere skips the D/T check when EnforceToshibaTecFileStructure_After_281 is
            ' set. This matches GetFFWINVersion, which has already deleted those files by this
            ' point.
            If Not AllFilesThere(fShowErrorMessage, Year, Month) Then Success = False
        End If
        If Success Then
            ' The P file is read before the N files, and both are read only with a wage licence.
            ' Each of these readers also skips itself for stores marked WithoutWage.
            If MyStore.Converter.Licence.WageLicence Then
                Dim RetValue As Boolean = ReadPFile(fShowErrorMessage, Year, Month)
                If Not RetValue Then Success = False
            End If
        End If
        If Success Then
            If MyStore.Converter.Licence.WageLicence Then
                ' ReadNFiles is always passed True for showing errors, but it shows them only in
                ' single-call mode.
                If Not ReadNFiles(True, Year, Month) Then Success = False
            End If
        End If

        ' A VersionCompare result of -1 (below 2.8.1) selects the A file and, with a cash licence,
        ' the D files. A result of 0 or more selects the L, R and K files and, with a cash
        ' licence, the T files.
        If Tools.VersionCompare(FFWINVersion, "2.8.1") = -1 Then
            If Not ReadAFile(fShowErrorMessage, Year, Month) Then Success = False
            If Success And MyStore.Converter.Licence.CashLicence Then
                If Not ReadDFiles(fShowErrorMessage, Year, Month) Then Success = False
            End If
        End If
        If Tools.VersionCompare(FFWINVersion, "2.8.1") >= 0 Then
            If Success Then
                If Not ReadLFile(fShowErrorMessage, Year, Month) Then Success = False
            End If
            If Success Then
                If Not ReadRFile(fShowErrorMessage, Year, Month) Then Success = False
            End If
            If Success Then
                If Not ReadKFiles(fShowErrorMessage, Year, Month) Then Success = False
            End If
            If Success Then
                If MyStore.Converter.Licence.CashLicence Then
                    If Not ReadTFiles(fShowErrorMessage, Year, Month) Then Success = False
                End If
            End If
        End If
        If Success Then
            ' Only a complete import stamps the log with the current time, archive name and
            ' period; a failed one calls ClearData(False) instead.
            With ImportLog
                .BeginEdit()
                .ImportDate = Now
                .ImportFile = ImportFileName
                .PeriodYear = Year
                .PeriodMonth = Month
                .EndEdit()
                .AcceptChanges()
            End With
        Else
            MyToshibaTec.ClearData(False)
        End If
        If Not Success Then
            RetVal.TransferComplete = False
        End If
        Return RetVal
    End Function

    ''' <summary>
    ''' Every A-file record is exactly this many characters long, and the file size must be a whole
    ''' multiple of it.
    ''' </summary>
    Private Const ColumnWidth_A_File As Integer = 120
    ''' <summary>
    ''' Reads the monthly fixed-width A file record by record into Stores_A_Files. Positions below
    ''' are 1-based for Mid and 0-based for Substring. An absent file is recorded as missing for the
    ''' month and is not an error. A size that is not a multiple of 120, or any field that fails to
    ''' parse, fails the reader with message 121, which includes how many records were reached.
    ''' </summary>
    Private Function ReadAFile(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        Dim NumRecords As Integer = 0
        ' TO - Werte Anfang
        Dim Folder As String
        Dim fMask As String = ""
        ' TO - Werte Ende
        Dim sFile As StreamReader
        Dim Stream_CharSet As Encoding
        Dim FileName As String
        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then
            fInputOK = False
        End If
        If MyStore.StoreNo <= 0 Then
            fInputOK = False
        End If
        If fInputOK Then
            sFile = Nothing ' Set to nothing to prevent warning
            ' Code page 1252 is single-byte, so the byte length checked against 120 equals the
            ' character count.
            Stream_CharSet = Encoding.GetEncoding(1252)
            FileName = GetStoreFileName(ToshibaTecMonthlyFileTypes.AFile, Year, Month)
            Try
                fMask = Folder + "\" + FileName
                If File.Exists(fMask) Then
                    Dim ff As New FileInfo(fMask)
                    If ff.Length Mod ColumnWidth_A_File <> 0 Then
                        Throw New InvalidStoreFileExcpetion(MyConverter.Messenger.Message(466).Text(FileName))
                    End If
                    sFile = New StreamReader(fMask, Stream_CharSet)
                    Dim StreamInArray(ColumnWidth_A_File - 1) As Char
                    'A-File Data
                    Dim AFileData = MyConverter.Stores_A_Files
                    'TO - Werte Anfang
                    Dim fEndOfStream As Boolean = False
                    'TO - Werte Ende

                    Do Until fEndOfStream
                        If sFile.Read(StreamInArray, 0, StreamInArray.Length) <> 0 Then
                            Dim SatzIn As String = New String(StreamInArray)
                            NumRecords += 1
                            'Fill A-File Data Row
                            ' TO -  Satz A -Daten laden ---> Beginn
                            Dim AFileDataRow = AFileData.NewtabStore_A_FileRow
                            With AFileDataRow
                                .StoreID = MyStore.StoreID
                                ' The record type is the single character at 0-based index 10,
                                ' which is the 11th character.
                                .RecordType = CInt(SatzIn.Substring(10, 1).Trim)
                                ' Characters 5 to 10 hold the booking date as DDMMYY, with the
                                ' century taken as 20. All zeros means the last day of the
                                ' imported month; for example, month 2 of a leap year gives day
                                ' 29.
                                Dim StrBookingDate As String = Mid(SatzIn, 5, 6)
                                If CInt(StrBookingDate) = 0 Then
                                    .BookingDate = CDate(Format(DateTime.DaysInMonth(Year, Month), "00") & _
                                                    "." & Format(Month, "00") & _
                                                    "." & Format(Year, "0000"))
                                Else
                                    .BookingDate = CDate(Left(StrBookingDate, 2) & "." & Mid(StrBookingDate, 3, 2) & ".20" & Right(StrBookingDate, 2))
                                End If
                                .DocumentNo = Tools.ReplaceVowelMutation(Mid(SatzIn, 13, 8).Trim)
                                .No = 0
                                Try
                                    ' A number that does not parse leaves No at 0 instead of
                                    ' failing the record.
                                    .No = CInt(Tools.ReplaceVowelMutation(Mid(SatzIn, 21, 8).Trim))
                                Catch exp As Exception

                                End Try

                                .Name = Tools.ReplaceVowelMutation(Mid(SatzIn, 29, 30).Trim)
                                .BookingText = Tools.ReplaceVowelMutation(Mid(SatzIn, 59, 30).Trim)
                                ' Characters 105 to 112 hold the amount in cents; for example,
                                ' 00012345 becomes 123.45.
                                .Amount = CDec(Mid(SatzIn, 105, 8)) / 100
                                .IsWageBooked = False
                                .IsAccountingBooked = False
                                .AccountingDataID = -1
                            End With
                            ' TO -  Satz A -Daten laden <--- Ende
                            AFileData.Rows.Add(AFileDataRow)
                        Else
                            fEndOfStream = True
                        End If
                    Loop
                    AFileData.AcceptChanges()
                Else
                    ' A missing A file is recorded with Day "Monat" to mark it as a monthly file,
                    ' and the reader still reports success.
                    Dim MissRow As NorroDex.tabStoreMissingFilesRow
                    With MyConverter.StoresMissingFiles
                        MissRow = .NewtabStoreMissingFilesRow
                        MissRow.StoreID = MyStore.StoreID
                        MissRow.MissingFileType = Convert.ToInt32(ToshibaTecMonthlyFileTypes.AFile)
                        MissRow.MissingFileName = FileName
                        MissRow.Day = "Monat"
                        .AddtabStoreMissingFilesRow(MissRow)
                        MissRow.AcceptChanges()
                    End With
                End If
            Catch ex As Exception
                Success = False
                If fShowErrorMsg Then MyStore.Converter.Messenger.Message(121).Show(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(121).Text(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If sFile IsNot Nothing Then
                    sFile.Close()
                End If
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Length of one N-file record; each daily N file must be a whole multiple of it.
    ''' </summary>
    Private Const SatzlaengeN As Integer = 643

    ''' <summary>
    ''' Reads every daily N file of the month into Stores_N_Files, one row per fixed-width record
    ''' through GetNFileDataRow, and then recalculates which row is current for each staff member.
    ''' Absent days are not errors; only when no day has a file is a single missing-file row added.
    ''' Stores marked WithoutWage skip the reader and report success.
    ''' </summary>
    Friend Function ReadNFiles(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        Dim NumRecords As Integer = 0
        Dim NumFilesProcessed As Integer = 0
        ' TO - Werte Anfang
        Dim Folder As String
        ' TO - Werte Ende
        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If MyStore.Properties.WithoutWage Then fInputOK = False
        If fInputOK Then
            Dim sFile As StreamReader = Nothing
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = ""
            Dim FullFileName As String = ""
            Dim DaysOfMonth As Integer = DateTime.DaysInMonth(Year, Month)
            Dim iDay As Integer = 0
            Try
                Dim NFileData = MyConverter.Stores_N_Files
                For iDay = 1 To DaysOfMonth
                    FileName = GetStoreFileName(ToshibaTecDailyFileTypes.NFile, Year, Month, iDay)
                    FullFileName = Folder + "\" + FileName
                    If File.Exists(FullFileName) Then
                        Dim ff As New FileInfo(FullFileName)
                        If ff.Length Mod SatzlaengeN <> 0 Then
                            Throw New InvalidStoreFileExcpetion(MyConverter.Messenger.Message(468).Text(FullFileName))
                        End If
                        'TO - Werte Anfang
                        sFile = New StreamReader(FullFileName, Stream_CharSet)
                        Dim StreamInArray(SatzlaengeN - 1) As Char
                        Dim fEndOfStream As Boolean = False
                        'TO - Werte Ende
                        Do Until fEndOfStream
                            fEndOfStream = True
                            If sFile.Read(StreamInArray, 0, StreamInArray.Length) <> 0 Then
                                Dim SatzIn As String = New String(StreamInArray)
                                NumRecords += 1
                                fEndOfStream = False
                                Dim NFileDataRow = GetNFileDataRow(SatzIn, iDay, Month, Year)
                                NFileData.AddtabStore_N_FileRow(NFileDataRow)
                            End If
                        Loop
                        NFileData.AcceptChanges()
                        sFile.Close()
                        NumFilesProcessed += 1
                    End If
                Next
                iDay -= 1
                ' The missing-file row uses the file name and the date of the month's last day,
                ' which are the values left over from the final pass of the loop.
                If NumFilesProcessed = 0 Then
                    Dim MissRow As NorroDex.tabStoreMissingFilesRow
                    With MyConverter.StoresMissingFiles
                        MissRow = .NewtabStoreMissingFilesRow
                        MissRow.StoreID = MyStore.StoreID
                        MissRow.MissingFileType = Convert.ToInt32(ToshibaTecDailyFileTypes.NFile)
                        MissRow.MissingFileName = FileName
                        MissRow.Day = CDate(Format(DaysOfMonth, "00") & "." & Format(Month, "00") & "." & Format(Year, "0000")).ToString
                        .AddtabStoreMissingFilesRow(MissRow)
                        MissRow.AcceptChanges()
                    End With
                End If
                '**********************************************************************
                'Neukalkulation IsInCoworkerList 
                '**********************************************************************
                Using dv As New DataView(MyConverter.Stores_N_Files, "StoreID=" & MyStore.StoreID.ToString, "StaffNumber, NFileDate DESC", DataViewRowState.CurrentRows)
                    ' Sorted by StaffNumber and then NFileDate descending, the first row of each
                    ' staff number is its newest, and only that row gets IsInCoworkerList True.
                    ' For example, staff 7 with rows for day 3 and day 20 has only day 20 marked.
                    ' The view covers all N rows of the store, not just this month's.
                    Dim LastStaffNumber As Integer = -1
                    For Each drv As DataRowView In dv
                        Dim WorkerRow As NorroDex.tabStore_N_FileRow = drv.Row
                        With WorkerRow
                            If .StaffNumber <> LastStaffNumber Then
                                .IsInCoworkerList = True
                                LastStaffNumber = .StaffNumber
                            Else
                                .IsInCoworkerList = False
                            End If
                        End With
                    Next
                    NFileData.AcceptChanges()
                End Using
            Catch ex As Exception
                Success = False
                ' The dialog appears only in single-call mode, even when fShowErrorMsg is True;
                ' the log entry is written in every mode.
                If fShowErrorMsg AndAlso MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                    MyStore.Converter.Messenger.Message(138).Show(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(138).Text(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If sFile IsNot Nothing Then
                    sFile.Close()
                End If
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Maps one N record by fixed 0-based offsets; text fields are trimmed and passed through
    ''' Tools.ReplaceVowelMutation. Numeric fields are parsed with CInt, CDbl or CDec, so a
    ''' non-numeric field throws and ReadNFiles fails for the whole month.
    ''' </summary>
    Private Function GetNFileDataRow(ByVal satz As String, ByVal Day As Integer, ByVal Month As Integer, ByVal Year As Integer) As NorroDex.tabStore_N_FileRow
        Dim RetRow As NorroDex.tabStore_N_FileRow = MyConverter.Stores_N_Files.NewtabStore_N_FileRow
        With RetRow
            .StoreID = MyStore.StoreID
            .StaffNumber = CInt(satz.Substring(0, 8))
            .Name = Tools.ReplaceVowelMutation(satz.Substring(31, 30).Trim)
            .FirstName = Tools.ReplaceVowelMutation(satz.Substring(62, 30).Trim)
            .Strasse = Tools.ReplaceVowelMutation(satz.Substring(93, 30).Trim)
            .PLZ = Tools.ReplaceVowelMutation(satz.Substring(124, 5).Trim)
            .Ort = Tools.ReplaceVowelMutation(satz.Substring(130, 30).Trim)
            .TelefonNr = Tools.ReplaceVowelMutation(satz.Substring(161, 30).Trim)
            .BirthDay = GetDateFromString(satz, 194)

            ' The two digits at offset 256 are the file's mode-of-employment code. An unknown code
            ' (lookup result -1) is replaced by the mapping of code 0, and a remark records the
            ' original value.
            Dim CurrentModeOfEmploymentID As Integer = CInt(satz.Substring(256, 2))
            .ModeOfEmploymentID = MyStore.ToshibaTec.Wage.GetModeOfEmploymentID(CurrentModeOfEmploymentID)
            If .ModeOfEmploymentID = -1 Then
                .ModeOfEmploymentID = MyStore.ToshibaTec.Wage.GetModeOfEmploymentID(0)
                .Remarks = "Ungültige Beschäftigungsart -> Zwangsumschlüsselung von " + CurrentModeOfEmploymentID.ToString + " nach 00 erfolgt!"
            End If

            ' Hours are stored in hundredths; for example, 003850 becomes 38.5. The weekly target
            ' is at offset 290 and the monthly target at offset 297.
            .TargetHours = Math.Round(CDbl(satz.Substring(290, 6).Trim) / 100, 2)
            .TargetHoursMonth = Math.Round(CDbl(satz.Substring(297, 6).Trim) / 100, 2)

            ' Wages are stored in cents; for example, 00001250 becomes 12.50. The start date of
            ' the new wage follows at offset 457.
            .HourlyWageCurrent = CDec(satz.Substring(439, 8).Trim) / 100
            .HourlyWageNew = CDec(satz.Substring(448, 8).Trim) / 100
            .HourlyWageNewDate = GetDateFromString(satz, 457)
            If .HourlyWageNewDate = CDate("01.01.1900") Then .HourlyWageNewDate = Nothing
            .EntryDate = GetDateFromString(satz, 528)
            .ExitDate = GetDateFromString(satz, 537)
            ' The row is dated by the day of its file, which is the date the IsInCoworkerList pass
            ' in ReadNFiles sorts on.
            .NFileDate = CDate(Format(Day, "00") + "." + Format(Month, "00") + "." + Format(Year, "0000"))
            .IsInCoworkerList = False
            .StoreNo = MyStore.StoreNo
        End With
        Return RetRow
    End Function


    ''' <summary>
    ''' Reads the monthly semicolon file of time entries into the P file table, skipping the header
    ''' line. The file is opened without an existence check because AllFilesThere has already
    ''' required it under the same licence and WithoutWage conditions. A shift that runs past
    ''' midnight into the next day is stored as two rows, one per day.
    ''' </summary>
    Friend Function ReadPFile(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        ' Starts at 1 to count the header line, so after each increment it equals the line number
        ' in the file, which is stored as PFileLineNo. For example, the first data line gets 2.
        Dim NumRecords As Integer = 1
        Dim Folder As String
        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If MyStore.Properties.WithoutWage Then fInputOK = False
        If fInputOK Then
            Dim ReadTextField As TextFieldParser = Nothing
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = GetStoreFileName(ToshibaTecMonthlyFileTypes.PFile, Year, Month)
            Dim FullFileName As String = Folder + "\" + FileName
            Dim Values() As String
            Try
                ReadTextField = New TextFieldParser(FullFileName, Stream_CharSet)
                ReadTextField.HasFieldsEnclosedInQuotes = True
                Dim Delimiters(0) As String
                Delimiters(0) = ";"
                ReadTextField.Delimiters = Delimiters
                Dim PFileData = CType(MyToshibaTec.Wage.P_File_Data.Table, NorroDex.tabStore_P_FileDataTable)
                ' The first line is read and discarded as the header.
                Values = ReadTextField.ReadFields
                Do While Not ReadTextField.EndOfData
                    Values = ReadTextField.ReadFields
                    NumRecords += 1
                    Dim PFileDataRow = PFileData.NewtabStore_P_FileRow
                    Dim isSplitted As Boolean
                    With PFileDataRow
                        .StoreID = MyStore.StoreID
                        ' Field 4 is the work symbol text. It is used both to look up the P file
                        ' field ID and as the stored AN_Worksymbol.
                        .P_FileFieldID = MyToshibaTec.Wage.Get_P_FileFieldID(Values(4).Trim)
                        .StaffNumber = Convert.ToInt32(Values(0).Trim)
                        .Name = Tools.ReplaceVowelMutation(Values(1).Trim)
                        .FirstName = Tools.ReplaceVowelMutation(Values(2).Trim)
                        .Bookingdate = GetDateFromString(Values(3).Trim, 0)
                        .AN_Worksymbol = Values(4).Trim
                        .N_WorkSymbol = Convert.ToInt32(Values(5).Trim)
                        .JobCodeNumber = Convert.ToInt32(Values(6).Trim)
                        .FromDate = GetDateFromString(Values(7).Trim, 0)
                        .FromTime = Convert.ToDateTime(Values(8).Trim).TimeOfDay
                        .ToDate = GetDateFromString(Values(9).Trim, 0)
                        .ToTime = Convert.ToDateTime(Values(10).Trim).TimeOfDay
                        .WorkingHours = CDec(Values(11).Trim)
                        .PublicHolidayHours = CDec(Values(12).Trim)
                        .NightTimeHours = CDec(Values(13).Trim)
                        .IsPublicHoliday = False
                        ' Field 14 equal to 1 marks a public holiday; any other integer leaves it
                        ' False, and non-numeric text throws.
                        If CInt(Values(14).Trim) = 1 Then
                            .IsPublicHoliday = True
                        End If
                        .HourlyWage = 0
                        ' TryParse leaves 0 when the wage or target text does not parse, so these
                        ' two fields never fail the line.
                        Decimal.TryParse(Values(15).Trim, .HourlyWage)
                        .TargetHours = 0
                        Decimal.TryParse(Values(16).Trim, .TargetHours)
                        .EntryDate = GetDateFromString(Values(17).Trim, 0)
                        .ExitDate = GetDateFromString(Values(18).Trim, 0)
                        .PFileLineNo = NumRecords.ToString.Trim
                    End With

                    ' Despite its name, True here means the row was not split and still has to be
                    ' added after the checks.
                    isSplitted = True
                    If PFileDataRow.ToDate > PFileDataRow.FromDate Then
                        ' Entries that cross more than one midnight are rejected, and the whole
                        ' file fails.
                        If DateDiff(DateInterval.Day, PFileDataRow.FromDate, PFileDataRow.ToDate) > 1 Then
                            Throw New Exception("Stempeldatum über mehr als 2 Tage!" + Format(PFileDataRow.FromDate, "dd.MM.yyyy") + " bis " + Format(PFileDataRow.ToDate, "dd.MM.yyyy") + ControlChars.CrLf + "Berechnung der Arbeitszeit ist nicht möglich.")
                        Else
                            ' An entry that ends exactly at midnight of the next day stays a
                            ' single row; any later end time is split.
                            If PFileDataRow.ToTime.ToString <> "00:00:00" Then
                                Dim midnightTS As TimeSpan = New TimeSpan(24, 0, 0)
                                Dim fromTimeTS As New TimeSpan
                                ' Day-1 hours are the time from the start to midnight, as whole
                                ' hours plus minutes/60 rounded to two places. For example, a
                                ' start at 22:30 gives 1.5 for day 1, and an end at 06:15 gives
                                ' 6.25 for day 2.
                                fromTimeTS = midnightTS - PFileDataRow.FromTime
                                Dim midnightPart As Decimal = (fromTimeTS.Hours + Math.Round(fromTimeTS.Minutes / 60, 2))
                                Dim midnightTS2 As TimeSpan = New TimeSpan(0, 0, 0)
                                Dim toTimeTS As New TimeSpan
                                toTimeTS = PFileDataRow.ToTime - midnightTS2
                                Dim morningPart As Decimal = (toTimeTS.Hours + Math.Round(toTimeTS.Minutes / 60, 2))
                                Dim WorkingHoursDay1 As Decimal = midnightPart

                                Dim WorkingHoursDay2 As Decimal = morningPart
                                Dim NightTimeDay1 As Decimal = 0
                                Dim NightTimeDay2 As Decimal = 0
                                ' Night hours fill day 1 up to its worked hours, and the rest goes
                                ' to day 2. With 7.75 night hours and 1.5 hours on day 1, day 1
                                ' gets 1.5 and day 2 gets 6.25. Holiday hours are split the same
                                ' way.
                                If PFileDataRow.NightTimeHours > WorkingHoursDay1 Then
                                    NightTimeDay1 = WorkingHoursDay1
                                    NightTimeDay2 = Math.Round(PFileDataRow.NightTimeHours - WorkingHoursDay1, 2)
                                Else
                                    NightTimeDay1 = PFileDataRow.NightTimeHours
                                End If
                                Dim PublicHolidayDay1 As Decimal = 0
                                Dim PublicHolidayDay2 As Decimal = 0
                                If PFileDataRow.PublicHolidayHours > WorkingHoursDay1 Then
                                    PublicHolidayDay1 = WorkingHoursDay1
                                    PublicHolidayDay2 = Math.Round(PFileDataRow.PublicHolidayHours - WorkingHoursDay1, 2)
                                Else
                                    PublicHolidayDay1 = PFileDataRow.PublicHolidayHours
                                End If

                                'Neuer Satz
                                Dim PFileDataRowSplitted As NorroDex.tabStore_P_FileRow = PFileData.NewtabStore_P_FileRow
                                ' The day-2 row copies the identity and wage fields and runs from
                                ' 00:00 to the original end time on the end date. Its line number
                                ' gets " - Splitt" appended, so both rows trace back to the same
                                ' line.
                                With PFileDataRowSplitted
                                    .StoreID = MyStore.StoreID
                                    .P_FileFieldID = PFileDataRow.P_FileFieldID
                                    .StaffNumber = PFileDataRow.StaffNumber
                                    .Name = PFileDataRow.Name
                                    .FirstName = PFileDataRow.FirstName
                                    .Bookingdate = PFileDataRow.Bookingdate
                                    .AN_Worksymbol = PFileDataRow.AN_Worksymbol
                                    .N_WorkSymbol = PFileDataRow.N_WorkSymbol
                                    .JobCodeNumber = PFileDataRow.JobCodeNumber
                                    .HourlyWage = PFileDataRow.HourlyWage
                                    .TargetHours = PFileDataRow.TargetHours
                                    .EntryDate = PFileDataRow.EntryDate
                                    .ExitDate = PFileDataRow.ExitDate
                                    .FromDate = PFileDataRow.ToDate
                                    .FromTime = midnightTS2
                                    .ToDate = PFileDataRow.ToDate
                                    .ToTime = PFileDataRow.ToTime
                                    .WorkingHours = WorkingHoursDay2
                                    .PublicHolidayHours = PublicHolidayDay2
                                    .NightTimeHours = NightTimeDay2
                                    .IsPublicHoliday = PFileDataRow.IsPublicHoliday
                                    .PFileLineNo = PFileDataRow.PFileLineNo + " - Splitt"
                                End With
                                'Bestehenden Satz ändern 
                                PFileDataRow.ToTime = midnightTS2
                                ' The original row now ends at 00:00 but keeps the next day as its
                                ' ToDate, and its hours are replaced by the day-1 shares. The
                                ' file's own WorkingHours value is not kept for split entries.
                                PFileDataRow.WorkingHours = WorkingHoursDay1
                                PFileDataRow.NightTimeHours = NightTimeDay1
                                PFileDataRow.PublicHolidayHours = PublicHolidayDay1

                                ' PFile-Datensätze einfügen
                                PFileData.AddtabStore_P_FileRow(PFileDataRow)
                                ' Both rows are added in day order, first day 1 and then day 2.
                                PFileData.AddtabStore_P_FileRow(PFileDataRowSplitted)
                                isSplitted = False
                            End If
                        End If
                    End If
                    If isSplitted Then
                        PFileData.AddtabStore_P_FileRow(PFileDataRow)
                    End If
                Loop
                PFileData.AcceptChanges()
                ReadTextField.Close()
            Catch ex As Exception
                Success = False
                If fShowErrorMsg AndAlso MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                    MyStore.Converter.Messenger.Message(124).Show(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(124).Text(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If ReadTextField IsNot Nothing Then ReadTextField.Close()
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Reads the monthly semicolon R file into the petty-cash R data table, registering each
    ''' payment type first so that the row can carry its ID. An empty file is recorded as missing
    ''' for the month; a file that does not exist adds nothing and the reader still succeeds.
    ''' </summary>
    Private Function ReadRFile(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean

        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        Dim NumRecords As Integer = 1
        Dim Folder As String

        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If fInputOK Then
            Dim ReadTextField As TextFieldParser = Nothing
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = GetStoreFileName(ToshibaTecMonthlyFileTypes.RFile, Year, Month)
            Dim FullFileName As String = Folder + "\" + FileName
            Try
                If File.Exists(FullFileName) Then
                    Dim FileInf As New FileInfo(FullFileName)
                    If FileInf.Length > 0 Then
                        Dim NumberRowsIs As Integer = 0
                        Dim NumRowsWriteInFile As Integer = 0

                        ReadTextField = New TextFieldParser(FullFileName, Stream_CharSet)
                        ReadTextField.HasFieldsEnclosedInQuotes = True
                        Dim Delimiters(0) As String
                        Delimiters(0) = ";"
                        ReadTextField.Delimiters = Delimiters

                        Dim FileRowsRead() As String
                        Dim RFileDataRow = CType(MyToshibaTec.PettyCash.R_FileData.Table, NorroDex.tabStore_R_FileDataTable)
                        Do Until ReadTextField.EndOfData
                            FileRowsRead = ReadTextField.ReadFields
                            ' Lines with fewer than five fields are counted instead of read. The
                            ' field layout is: 1 date as yyyymmdd, 2 payment type, 3 description,
                            ' 4 account, 5 value in cents.
                            If FileRowsRead IsNot Nothing AndAlso FileRowsRead.Length >= 5 Then
                                Dim PaymentType As Integer = CInt(FileRowsRead(2))
                                Dim PaymentTypeDescription As String = FileRowsRead(3)
                                ' Goes through MyToshibaTec.DataProvider. Adding a new type raises
                                ' the R payment type RowChanged event, which creates its cash
                                ' accounting field row.
                                Dim R_FilePaymentTypeID As Integer = MyToshibaTec.DataProvider.Add_R_FilePaymenttype(PaymentType, PaymentTypeDescription)
                                Dim RDataRow As NorroDex.tabStore_R_FileRow = RFileDataRow.NewtabStore_R_FileRow
                                RDataRow.StoreID = MyStore.StoreID
                                RDataRow.R_FilePaymentTypeID = R_FilePaymentTypeID
                                RDataRow.R_Filename = FileName
                                ' yyyymmdd is rearranged into dd.mm.yyyy before CDate converts it.
                                RDataRow.BookingDate = CDate(FileRowsRead(1).Substring(6, 2) + "." + FileRowsRead(1).Substring(4, 2) + "." + FileRowsRead(1).Substring(0, 4))
                                RDataRow.PaymentType = PaymentType
                                RDataRow.PaymentTypeDescription = PaymentTypeDescription
                                RDataRow.Account = CInt(FileRowsRead(4))
                                RDataRow.Value = (CDec(FileRowsRead(5))) / 100
                                RDataRow.IsAccountingBooked = False
                                RDataRow.AccountingDataID = -1

                                RFileDataRow.Rows.Add(RDataRow)
                                ' Each row is accepted as soon as it is added, so rows already
                                ' stored remain even if a later line makes the reader fail.
                                RDataRow.AcceptChanges()
                                NumRowsWriteInFile += 1
                            Else
                                NumberRowsIs += 1
                            End If
                            ' Checked on every line: once a short line has been seen and at least
                            ' one row has been stored, the file counts as damaged and the reader
                            ' fails. For example, a good line followed by a short trailer fails. A
                            ' file made only of short lines yields no rows and no error.
                            If NumberRowsIs > 0 Then
                                ' beschädigte Datei
                                Dim ExceptionExist As Boolean = True
                                If NumRowsWriteInFile = 0 Then ExceptionExist = False

                                If ExceptionExist Then
                                    Throw New ApplicationException("R-File ist beschädigt.")
                                End If
                            End If
                        Loop
                        ReadTextField.Close()
                        ReadTextField.Dispose()
                    Else
                        ' Datei ist leer
                        Dim MissRow As NorroDex.tabStoreMissingFilesRow
                        With MyConverter.StoresMissingFiles
                            MissRow = .NewtabStoreMissingFilesRow
                            MissRow.StoreID = MyStore.StoreID
                            MissRow.MissingFileType = Convert.ToInt32(ToshibaTecMonthlyFileTypes.RFile)
                            MissRow.MissingFileName = FileName
                            MissRow.Day = "Monat"
                            .AddtabStoreMissingFilesRow(MissRow)
                            MissRow.AcceptChanges()
                        End With
                    End If
                End If
            Catch ex As Exception
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(124).Show(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502524).Text(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If ReadTextField IsNot Nothing Then ReadTextField.Close()
            End Try
        End If
        Return Success
    End Function
    ''' <summary>
    ''' Reads the monthly semicolon L file into the petty-cash L data table. A file that does not
    ''' exist is recorded as missing for the month; an existing but empty file adds nothing and the
    ''' reader succeeds.
    ''' </summary>
    Private Function ReadLFile(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean

        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        Dim NumRecords As Integer = 1
        Dim Folder As String

        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If fInputOK Then
            Dim ReadTextField As TextFieldParser = Nothing
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = GetStoreFileName(ToshibaTecMonthlyFileTypes.LFile, Year, Month)
            Dim FullFileName As String = Folder + "\" + FileName
            Try
                If File.Exists(FullFileName) Then
                    Dim FileInf As New FileInfo(FullFileName)
                    If FileInf.Length > 0 Then
                        ReadTextField = New TextFieldParser(FullFileName, Stream_CharSet)
                        ReadTextField.HasFieldsEnclosedInQuotes = True
                        Dim Delimiters(0) As String
                        Delimiters(0) = ";"
                        ReadTextField.Delimiters = Delimiters
                        ' L - File Data
                        Dim LFileDataRow = CType(MyToshibaTec.PettyCash.L_FileData.Table, NorroDex.tabStore_L_FileDataTable)
                        Dim FileRowsRead() As String
                        Dim NumberRowsIs As Integer = 0
                        Dim NumRowsWriteInFile As Integer = 0

                        Do Until ReadTextField.EndOfData
                            FileRowsRead = ReadTextField.ReadFields
                            ' The field layout is: 1 document number, 2 date as yyyymmdd, 3
                            ' deleted flag, 4 payment type, 5 description, 6 revenue flag, 7
                            ' number, 8 and 9 booking texts, 12 value in cents, 13 account.
                            If FileRowsRead IsNot Nothing AndAlso FileRowsRead.Length >= 13 Then
                                Dim PaymentType As Integer = CInt(FileRowsRead(4).Trim)
                                Dim PaymentTypeDescription As String = FileRowsRead(5).Trim
                                ' Registering a new type raises the L RowChanged event. That adds
                                ' a cash accounting field row and, unless Sync_L_FilePaymentTypes
                                ' has turned it off, a wage-petty mapping row.
                                Dim L_FilePaymentTypeID As Integer = MyToshibaTec.DataProvider.Add_L_FilePaymenttype(PaymentType, PaymentTypeDescription)
                                Dim LDataRow As NorroDex.tabStore_L_FileRow = LFileDataRow.NewtabStore_L_FileRow
                                LDataRow.StoreID = MyStore.StoreID
                                LDataRow.L_FilePaymentTypeID = L_FilePaymentTypeID
                                LDataRow.L_Filename = FileName
                                LDataRow.DocumentNo = CInt(FileRowsRead(1).Trim)
                                LDataRow.BookingDate = CDate(FileRowsRead(2).Substring(6, 2) + "." + FileRowsRead(2).Substring(4, 2) + "." + FileRowsRead(2).Substring(0, 4))
                                LDataRow.IsDeleted = False
                                ' Flags are True only for the value 1; any other integer gives
                                ' False.
                                If CInt(FileRowsRead(3).Trim) = 1 Then
                                    LDataRow.IsDeleted = True
                                End If
                                LDataRow.PaymentType = PaymentType
                                LDataRow.PaymentTypeDescription = PaymentTypeDescription
                                LDataRow.IsRevenue = False
                                If CInt(FileRowsRead(6).Trim) = 1 Then
                                    LDataRow.IsRevenue = True
                                End If
                                LDataRow.No = CInt(FileRowsRead(7).Trim)
                                LDataRow.BookingText1 = FileRowsRead(8).Trim
                                LDataRow.BookingText2 = FileRowsRead(9).Trim
                                LDataRow.Value = (CDec(FileRowsRead(12).Trim)) / 100
                                LDataRow.Account = CInt(FileRowsRead(13))
                                LDataRow.IsAccountingBooked = False
                                LDataRow.IsWageBooked = False
                                LDataRow.AccountingDataID = -1

                                LFileDataRow.Rows.Add(LDataRow)
                                LDataRow.AcceptChanges()
                                NumRowsWriteInFile += 1
                            Else
                                NumberRowsIs += 1
                            End If

                        Loop
                        ReadTextField.Close()
                        ReadTextField.Dispose()

                        ' Checked once after the whole file: short lines together with at least
                        ' one stored row make the reader fail, while a file of only short lines
                        ' passes with no rows. Rows stored before the failure remain in the table.
                        If NumberRowsIs > 0 Then
                            ' beschädigte Datei
                            Dim ExceptionExist As Boolean = True
                            If NumRowsWriteInFile = 0 Then ExceptionExist = False

                            ' Exception auslösen
                            If ExceptionExist Then
                                Throw New ApplicationException("L-File ist beschädigt.")
                            End If
                        End If
                    End If
                Else
                    Dim MissRow As NorroDex.tabStoreMissingFilesRow
                    With MyConverter.StoresMissingFiles
                        MissRow = .NewtabStoreMissingFilesRow
                        MissRow.StoreID = MyStore.StoreID
                        MissRow.MissingFileType = Convert.ToInt32(ToshibaTecMonthlyFileTypes.LFile)
                        MissRow.MissingFileName = FileName
                        MissRow.Day = "Monat"
                        .AddtabStoreMissingFilesRow(MissRow)
                        MissRow.AcceptChanges()
                    End With
                End If
            Catch ex As Exception
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(124).Show(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502525).Text(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If ReadTextField IsNot Nothing Then ReadTextField.Close()
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Reads every daily K file of the month into Stores_K_Files, one row per semicolon line with
    ''' at least 13 fields. A missing-file row is added for each day whose file is absent, empty, or
    ''' holds exactly one short line and nothing else.
    ''' </summary>
    Friend Function ReadKFiles(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        Dim NumRecords As Integer = 0
        Dim Folder As String
        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If fInputOK Then
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = ""
            Dim FullFileName As String = ""
            Dim ReadTextField As TextFieldParser = Nothing
            Try
                Dim KFileData = MyConverter.Stores_K_Files
                Dim DaysOfMonth As Integer = DateTime.DaysInMonth(Year, Month)
                Dim iDay As Integer
                For iDay = 1 To DaysOfMonth
                    FileName = GetStoreFileName(ToshibaTecDailyFileTypes.KFile, Year, Month, iDay)
                    FullFileName = Folder + "\" + FileName
                    Dim fOK As Boolean = False
                    If File.Exists(FullFileName) Then
                        Dim FileInf As New FileInfo(FullFileName)
                        If FileInf.Length > 0 Then
                            fOK = True
                            Dim NumberRowsIs As Integer = 0
                            Dim NumRowsWriteInFile As Integer = 0
                            If File.Exists(FullFileName) Then
                                ReadTextField = New TextFieldParser(FullFileName, Stream_CharSet)
                                ReadTextField.HasFieldsEnclosedInQuotes = True
                                Dim strDelimiters(0) As String
                                strDelimiters(0) = ";"
                                ReadTextField.Delimiters = strDelimiters
                                Dim FileRowsRead() As String
                                Do Until ReadTextField.EndOfData
                                    FileRowsRead = ReadTextField.ReadFields
                                    If (FileRowsRead IsNot Nothing) And (FileRowsRead.Length >= 13) Then
                                        Dim KFileRow As NorroDex.tabStore_K_FileRow = KFileData.NewtabStore_K_FileRow
                                        With KFileRow
                                            .StoreID = MyStore.StoreID
                                            .K_FileName = FileName
                                            ' Field 1 is the date as yyyymmdd, field 3 the staff
                                            ' number, fields 4 and 5 form "Name, FirstName", and
                                            ' field 12 is the cash difference in cents, kept to
                                            ' three decimals.
                                            .BookingDate = CDate(FileRowsRead(1).Substring(6, 2) + "." + FileRowsRead(1).Substring(4, 2) + "." + FileRowsRead(1).Substring(0, 4))
                                            .StaffNumber = CInt(FileRowsRead(3))
                                            .Name = (FileRowsRead(4) + ", " + FileRowsRead(5)).Trim
                                            .CashDifference = Math.Round(CDec(FileRowsRead(12)) / 100, 3)
                                            .IsWageBooked = False
                                            .WageDataID = -1
                                        End With
                                        NumRowsWriteInFile += 1
                                        KFileData.Rows.Add(KFileRow)
                                        KFileRow.AcceptChanges()
                                    Else
                                        NumberRowsIs += 1
                                    End If

                                Loop

                                ' A file whose only line is short counts as missing. More short
                                ' lines, or short lines next to good ones, are accepted without
                                ' error.
                                If NumberRowsIs > 0 Then
                                    ' beschädigte Datei
                                    If NumberRowsIs = 1 And NumRowsWriteInFile = 0 Then
                                        fOK = False
                                    End If
                                End If
                                ReadTextField.Close()
                                ReadTextField.Dispose()
                            End If
                        End If
                    End If
                    If Not fOK Then
                        Dim MissRow As NorroDex.tabStoreMissingFilesRow
                        With MyConverter.StoresMissingFiles
                            MissRow = .NewtabStoreMissingFilesRow
                            MissRow.StoreID = MyStore.StoreID
                            MissRow.MissingFileType = Convert.ToInt32(ToshibaTecDailyFileTypes.KFile)
                            MissRow.MissingFileName = FileName
                            MissRow.Day = CDate(Format(iDay, "00") & "." & Format(Month, "00") & "." & Format(Year, "0000")).ToString
                            .AddtabStoreMissingFilesRow(MissRow)
                            MissRow.AcceptChanges()
                        End With
                    End If
                Next
                KFileData.AcceptChanges()
            Catch ex As Exception
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(502543).Show(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(502543).Text(FileName, MyStore.StoreNo.ToString, NumRecords.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If ReadTextField IsNot Nothing Then
                    ReadTextField.Close()
                    ReadTextField.Dispose()
                End If
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Reads each daily D file, a single block of 3200 characters, into Stores_D_T_Files. Each
    ''' field definition in D_T_FileFields with a DFileFieldNo of 0 or more and an ID below 1000
    ''' yields one row per day. A file of any other size fails the whole month with message 247; an
    ''' absent day is recorded as missing.
    ''' </summary>
    Friend Function ReadDFiles(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        ' TO - Werte Anfang
        Dim Folder As String
        ' TO - Werte Ende
        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If fInputOK Then
            Dim sFile As StreamReader = Nothing
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = ""
            Dim FullFileName As String = ""
            Try
                Dim DFileData = MyConverter.Stores_D_T_Files
                Dim DaysOfMonth As Integer = DateTime.DaysInMonth(Year, Month)
                Dim iDay As Integer
                For iDay = 1 To DaysOfMonth
                    FileName = GetStoreFileName(ToshibaTecDailyFileTypes.DFile, Year, Month, iDay)
                    FullFileName = Folder + "\" + FileName
                    If File.Exists(FullFileName) Then
                        sFile = New StreamReader(FullFileName, Stream_CharSet)
                        Dim ff As New FileInfo(FullFileName)
                        ' The reader is already open when the size check throws; the Finally block
                        ' closes it.
                        If ff.Length <> 3200 Then
                            Throw New InvalidStoreFileExcpetion(MyConverter.Messenger.Message(467).Text(FileName))
                        End If
                        'TO - Werte Anfang
                        Dim StreamInArray(3200) As Char
                        'TO - Werte Ende
                        Dim ReadFromStream As String = ""
                        ' The array has 3201 slots because VB array bounds are inclusive; only the
                        ' first 3200 characters come from the file.
                        sFile.Read(StreamInArray, 0, StreamInArray.Length)
                        ReadFromStream = New String(StreamInArray)
                        For Each FieldRow As NorroDex.tab_D_T_FileFieldsRow In MyConverter.D_T_FileFields.Rows
                            If FieldRow.DFileFieldNo >= 0 AndAlso FieldRow.D_T_FileFieldID < 1000 Then
                                ' Field n occupies nine characters starting at offset 9*n+4 and
                                ' holds a value in cents. For example, field 2 starts at offset
                                ' 22, and 000012345 becomes 123.45.
                                Dim DFileValue As Decimal = CDec(ReadFromStream.Substring(9 * CInt(FieldRow.DFileFieldNo) + 4, 9)) / 100
                                Dim DFileRow As NorroDex.tabStore_D_T_FileRow = DFileData.NewtabStore_D_T_FileRow
                                With DFileRow
                                    .StoreID = MyStore.StoreID
                                    .BookingDate = CDate(Format(iDay, "00") + "." + Format(Month, "00") + "." + Format(Year, "0000"))
                                    .Amount = DFileValue
                                    .D_T_FileFieldID = FieldRow.D_T_FileFieldID
                                    .IsBooked = False
                                    .IsSolvedToDetails = False
                                    .AccountingDataID = -1
                                    .FileName = FileName
                                End With
                                DFileData.AddtabStore_D_T_FileRow(DFileRow)
                            End If
                        Next
                        sFile.Close()
                    Else
                        Dim MissRow As NorroDex.tabStoreMissingFilesRow
                        With MyConverter.StoresMissingFiles
                            MissRow = .NewtabStoreMissingFilesRow
                            MissRow.StoreID = MyStore.StoreID
                            MissRow.MissingFileType = Convert.ToInt32(ToshibaTecDailyFileTypes.DFile)
                            MissRow.MissingFileName = FileName
                            MissRow.Day = CDate(Format(iDay, "00") + "." + Format(Month, "00") + "." + Format(Year, "0000")).ToString
                            .AddtabStoreMissingFilesRow(MissRow)
                            MissRow.AcceptChanges()
                        End With
                    End If
                Next
                DFileData.AcceptChanges()
            Catch ex As Exception
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(247).Show(FileName, MyStore.StoreNo.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(247).Text(FileName, MyStore.StoreNo.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If sFile IsNot Nothing Then
                    sFile.Close()
                End If
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Uses the same block layout and rules as ReadDFiles, but selects fields by TFileFieldNo and
    ''' writes into the table behind MyToshibaTec.Cash.D_T_File_Data. Absent days are recorded under
    ''' the T file code.
    ''' </summary>
    Friend Function ReadTFiles(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean

        Dim Success As Boolean = True
        Dim fInputOK As Boolean = True
        ' TO - Werte Anfang
        Dim Folder As String
        ' TO - Werte Ende
        Folder = MyToshibaTec.GetImportPath(False)
        If Folder.Length = 0 Then fInputOK = False
        If MyStore.StoreNo <= 0 Then fInputOK = False
        If fInputOK Then
            Dim sFile As StreamReader = Nothing
            Dim Stream_CharSet As Encoding = Encoding.GetEncoding(1252)
            Dim FileName As String = ""
            Dim FullFileName As String = ""
            Try
                Dim DFileData = CType(MyToshibaTec.Cash.D_T_File_Data.Table, NorroDex.tabStore_D_T_FileDataTable)
                Dim DaysOfMonth As Integer = DateTime.DaysInMonth(Year, Month)
                Dim iDay As Integer
                For iDay = 1 To DaysOfMonth
                    FileName = GetStoreFileName(ToshibaTecDailyFileTypes.TFile, Year, Month, iDay)
                    FullFileName = Folder + "\" + FileName
                    If File.Exists(FullFileName) Then
                        sFile = New StreamReader(FullFileName, Stream_CharSet)
                        Dim ff As New FileInfo(FullFileName)
                        If ff.Length <> 3200 Then
                            Throw New InvalidStoreFileExcpetion(MyConverter.Messenger.Message(467).Text(FileName))
                        End If
                        'TO - Werte Anfang
                        Dim StreamInArray(3200) As Char
                        'TO - Werte Ende
                        Dim ReadFromStream As String = ""
                        sFile.Read(StreamInArray, 0, StreamInArray.Length)
                        ReadFromStream = New String(StreamInArray)
                        For Each FieldRow As NorroDex.tab_D_T_FileFieldsRow In MyConverter.D_T_FileFields.Rows
                            If FieldRow.TFileFieldNo >= 0 AndAlso FieldRow.D_T_FileFieldID < 1000 Then
                                Dim DFileValue As Decimal = CDec(ReadFromStream.Substring(9 * CInt(FieldRow.TFileFieldNo) + 4, 9)) / 100
                                Dim DFileRow As NorroDex.tabStore_D_T_FileRow = DFileData.NewtabStore_D_T_FileRow
                                With DFileRow
                                    .StoreID = MyStore.StoreID
                                    .BookingDate = CDate(Format(iDay, "00") + "." + Format(Month, "00") + "." + Format(Year, "0000"))
                                    .Amount = DFileValue
                                    .D_T_FileFieldID = FieldRow.D_T_FileFieldID
                                    .IsBooked = False
                                    .IsSolvedToDetails = False
                                    .AccountingDataID = -1
                                    .FileName = FileName
                                End With
                                DFileData.Rows.Add(DFileRow)

                            End If
                        Next
                        sFile.Close()
                    Else
                        Dim MissRow As NorroDex.tabStoreMissingFilesRow
                        With MyConverter.StoresMissingFiles
                            MissRow = .NewtabStoreMissingFilesRow
                            MissRow.StoreID = MyStore.StoreID
                            MissRow.MissingFileType = Convert.ToInt32(ToshibaTecDailyFileTypes.TFile)
                            MissRow.MissingFileName = FileName
                            MissRow.Day = CDate(Format(iDay, "00") + "." + Format(Month, "00") + "." + Format(Year, "0000")).ToString
                            .AddtabStoreMissingFilesRow(MissRow)
                            MissRow.AcceptChanges()
                        End With
                    End If
                Next
                DFileData.AcceptChanges()
            Catch ex As Exception
                Success = False
                If fShowErrorMsg Then
                    MyStore.Converter.Messenger.Message(247).Show(FileName, MyStore.StoreNo.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace)
                End If
                SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(247).Text(FileName, MyStore.StoreNo.ToString, ex.Message & ControlChars.CrLf & ex.StackTrace))
            Finally
                If sFile IsNot Nothing Then
                    sFile.Close()
                    sFile.Dispose()
                End If
            End Try
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Returns the ID of the store's R payment type with this code, creating the type when it is
    ''' absent. An existing row whose description differs is updated to the new text and accepted,
    ''' so the latest file's text wins. A new row goes into Stores_R_FilesPaymentTypes, which fires
    ''' the R RowChanged handler; its ID is read after Rows.Add.
    ''' </summary>
    Private Function Add_R_FilePaymenttype(ByVal PaymentType As Integer, ByVal PaymentDescription As String) As Integer
        Dim retVal As Integer = -1

        Dim Exists As Boolean = False
        For Each drv As DataRowView In MyToshibaTec.PettyCash.R_FilePaymentTypes
            Dim RFilePaymentTypesRow As NorroDex.tabStore_R_FilePaymentTypesRow = drv.Row
            If RFilePaymentTypesRow.PaymentType = PaymentType Then
                If RFilePaymentTypesRow.PaymentTypeDescription <> PaymentDescription Then
                    RFilePaymentTypesRow.PaymentTypeDescription = PaymentDescription
                    RFilePaymentTypesRow.AcceptChanges()
                End If
                Exists = True
                retVal = RFilePaymentTypesRow.R_FilePaymentTypeID
                Exit For
            End If
        Next
        If Not Exists Then
            Dim data As NorroDex.tabStore_R_FilePaymentTypesDataTable = MyConverter.Stores_R_FilesPaymentTypes
            Dim row As NorroDex.tabStore_R_FilePaymentTypesRow = data.NewtabStore_R_FilePaymentTypesRow
            row.StoreID = MyStore.StoreID
            row.PaymentType = PaymentType
            row.PaymentTypeDescription = PaymentDescription
            data.Rows.Add(row)
            row.AcceptChanges()
            retVal = row.R_FilePaymentTypeID
        End If
        Return retVal
    End Function
    ''' <summary>
    ''' Performs the same lookup-or-create as Add_R_FilePaymenttype for L payment types. Adding a
    ''' row here also runs the L handler, which may add a wage-petty mapping.
    ''' </summary>
    Private Function Add_L_FilePaymenttype(ByVal PaymentType As Integer, ByVal PaymentDescription As String) As Integer
        Dim retVal As Integer = -1
        Dim Exists As Boolean = False
        For Each drv As DataRowView In MyToshibaTec.PettyCash.L_FilePaymentTypes
            Dim LFilePaymentTypesRow As NorroDex.tabStore_L_FilePaymentTypesRow = drv.Row
            If LFilePaymentTypesRow.PaymentType = PaymentType Then
                If LFilePaymentTypesRow.PaymentTypeDescription <> PaymentDescription Then
                    LFilePaymentTypesRow.PaymentTypeDescription = PaymentDescription
                    LFilePaymentTypesRow.AcceptChanges()
                End If
                retVal = LFilePaymentTypesRow.L_FilePaymentTypeID
                Exists = True
                Exit For
            End If
        Next
        If Not Exists Then
            Dim data As NorroDex.tabStore_L_FilePaymentTypesDataTable = MyConverter.Stores_L_FilesPaymentTypes
            Dim row As NorroDex.tabStore_L_FilePaymentTypesRow = data.NewtabStore_L_FilePaymentTypesRow
            row.StoreID = MyStore.StoreID
            row.PaymentType = PaymentType
            row.PaymentTypeDescription = PaymentDescription
            data.Rows.Add(row)
            row.AcceptChanges()
            retVal = row.L_FilePaymentTypeID
        End If
        Return retVal
    End Function
#End Region

    ''' <summary>
    ''' Archive name for a period, with no zero padding; for example, year Y and month 3 give
    ''' "Y_3.zip".
    ''' </summary>
    Private Function GetImportFileName(ByVal Year As Integer, ByVal Month As Integer) As String
        Return Year.ToString.Trim & "_" & Month.ToString.Trim + ".zip"
    End Function
    ''' <summary>
    ''' Builds a daily file name from the type letter, the store number padded to five digits, the
    ''' last digit of the year, the month code from GetFileMonthCode, ".X" and the two-digit day.
    ''' For example, the N file for store 42, a year ending in 4, month 11 and day 5 is
    ''' N000424B.X05.
    ''' </summary>
    Private Function GetStoreFileName(ByVal Filetype As ToshibaTecDailyFileTypes, ByVal Year As Integer, ByVal month As Integer, ByVal Day As Integer) As String
        Dim RetName As String = ""

        Dim FileSign As String = ""
        Select Case Filetype
            Case ToshibaTecDailyFileTypes.DFile : FileSign = "D"
            Case ToshibaTecDailyFileTypes.NFile : FileSign = "N"
            Case ToshibaTecDailyFileTypes.TFile : FileSign = "T"
            Case ToshibaTecDailyFileTypes.KFile : FileSign = "K"
        End Select
        RetName = FileSign & Format(MyStore.StoreNo, "00000")
        ' Takes the last two digits of the year and then Mod 10, which leaves only the last digit,
        ' so names repeat every ten years.
        Dim iYear As Integer = Convert.ToInt32(Year.ToString.Trim.Substring(Year.ToString.Trim.Length - 2))
        iYear = iYear Mod 10
        RetName += iYear.ToString
        RetName += GetFileMonthCode(month)
        RetName += ".X"
        RetName += Format(Day, "00")

        Return RetName
    End Function
    ''' <summary>
    ''' A monthly name uses the same pattern with ".X00" in place of the day; for example,
    ''' P000424B.X00.
    ''' </summary>
    Private Function GetStoreFileName(ByVal Filetype As ToshibaTecMonthlyFileTypes, ByVal Year As Integer, ByVal month As Integer) As String

        Dim FileSign As String = ""
        Select Case Filetype
            Case ToshibaTecMonthlyFileTypes.AFile : FileSign = "A"
            Case ToshibaTecMonthlyFileTypes.LFile : FileSign = "L"
            Case ToshibaTecMonthlyFileTypes.PFile : FileSign = "P"
            Case ToshibaTecMonthlyFileTypes.RFile : FileSign = "R"
        End Select
        Dim RetName As String = FileSign & Format(MyStore.StoreNo, "00000")
        Dim iYear As Integer = Convert.ToInt32(Year.ToString.Trim.Substring(Year.ToString.Trim.Length - 2))
        iYear = iYear Mod 10
        RetName += iYear.ToString
        RetName += GetFileMonthCode(month)
        RetName += ".X00"
        Return RetName
    End Function
    ''' <summary>
    ''' Months 1 to 9 map to their digit and 10, 11, 12 to A, B, C, so the code is always one
    ''' character. Any value outside 1 to 12 gives an empty string.
    ''' </summary>
    Private Function GetFileMonthCode(ByVal Month As Integer) As String
        Dim RetCode As String = ""
        If Month >= 1 And Month <= 12 Then
            If Month < 10 Then
                RetCode = Month.ToString.Trim
            Else
                Select Case Month
                    Case 10
                        RetCode = "A"
                    Case 11
                        RetCode = "B"
                    Case 12
                        RetCode = "C"
                End Select
            End If
        End If
        Return RetCode
    End Function
    ''' <summary>
    ''' Reads eight digits in YYYYMMDD form at 0-based StartPos and returns that date. All zeros, or
    ''' the date 01.01.1900, give Nothing, which for DateTime is its default value. The string is
    ''' trimmed first, and non-numeric or invalid digits throw to the caller.
    ''' </summary>
    Private Function GetDateFromString(ByVal Satz As String, ByVal StartPos As Integer) As DateTime
        Satz = Satz.Trim
        Dim RetDate As DateTime = Nothing
        If CInt(Satz.Substring(StartPos, 8)) <> 0 Then
            ' Mid is 1-based, hence StartPos + 1, + 5 and + 7 for the year, month and day.
            Dim StrYear As String = Mid(Satz, StartPos + 1, 4)
            Dim StrMonth As String = Mid(Satz, StartPos + 5, 2)
            Dim StrDay As String = Mid(Satz, StartPos + 7, 2)
            Dim TestDate As DateTime = CDate(StrDay + "." + StrMonth + "." + StrYear)
            If TestDate <> CDate("01.01.1900") Then
                RetDate = TestDate
            End If
        End If
        Return RetDate
    End Function

    ''' <summary>
    ''' Checks that the files the licences require exist before any reader runs. With a wage licence
    ''' and wage not excluded, the P file and at least one daily N file must exist. Unless
    ''' EnforceToshibaTecFileStructure_After_281 is set, a cash licence needs at least one D or T
    ''' file. The first failed check shows and logs its message, and later checks are skipped.
    ''' </summary>
    Private Function AllFilesThere(ByVal fShowErrorMsg As Boolean, ByVal Year As Integer, ByVal Month As Integer) As Boolean
        Dim Success As Boolean = True

        Dim FileName As String

        'P-File
        If Success Then
            If MyStore.Converter.Licence.WageLicence And (Not MyStore.Properties.WithoutWage) Then
                FileName = GetStoreFileName(ToshibaTecMonthlyFileTypes.PFile, Year, Month)
                If Not File.Exists(MyToshibaTec.GetImportPath(False) + "\" + FileName) Then
                    Success = False
                    Dim MessageParams(2) As String
                    MessageParams(0) = MyStore.CurrentPeriodText
                    MessageParams(1) = MyStore.StoreNo.ToString
                    MessageParams(2) = FileName
                    If fShowErrorMsg Then MyStore.Converter.Messenger.Message(120).Show(MessageParams)
                    SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(120).Text(MessageParams))
                End If
            End If
        End If

        'N-File
        If Success Then
            If MyStore.Converter.Licence.WageLicence And (Not MyStore.Properties.WithoutWage) Then
                ' fCallError turns True when an N file is found, so False after the loop means no
                ' day has one.
                Dim fCallError As Boolean = False
                Dim NDaysInMonth As Integer = Date.DaysInMonth(Year, Month)
                For NDayCount As Integer = 1 To NDaysInMonth
                    FileName = GetStoreFileName(ToshibaTecDailyFileTypes.NFile, Year, Month, NDayCount)
                    If File.Exists(MyToshibaTec.GetImportPath(False) + "\" + FileName) Then
                        fCallError = True
                        Exit For
                    End If
                Next
                If Not fCallError Then
                    Success = False
                    Dim MessageParams(1) As String
                    MessageParams(0) = MyStore.CurrentPeriodText
                    MessageParams(1) = MyStore.StoreNo.ToString
                    If fShowErrorMsg Then MyStore.Converter.Messenger.Message(137).Show(MessageParams)
                    SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(137).Text(MessageParams))
                End If
            End If
        End If
        If Not MyStore.ToshibaTec.DataProvider.EnforceToshibaTecFileStructure_After_281 Then
            'D- und T-File
            If Success Then
                If MyStore.Converter.Licence.CashLicence Then
                    Dim DaysOfMonth As Integer = DateTime.DaysInMonth(Year, Month)
                    ' Success is reset to False and set back to True only when a D file or,
                    ' failing that, a T file is found for some day.
                    Success = False
                    For iDay As Integer = 1 To DaysOfMonth
                        FileName = GetStoreFileName(ToshibaTecDailyFileTypes.DFile, Year, Month, iDay)
                        If File.Exists(MyToshibaTec.GetImportPath(False) + "\" + FileName) Then
                            Success = True
                            Exit For
                        End If
                    Next
                    'T-File
                    If Not Success Then
                        For iDay As Integer = 1 To DaysOfMonth
                            FileName = GetStoreFileName(ToshibaTecDailyFileTypes.TFile, Year, Month, iDay)
                            If File.Exists(MyToshibaTec.GetImportPath(False) + "\" + FileName) Then
                                Success = True
                                Exit For
                            End If
                        Next
                    End If

                    If Not Success Then
                        If fShowErrorMsg Then MyStore.Converter.Messenger.Message(246).Show(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText)
                        SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(246).Text(MyStore.StoreNo.ToString, MyStore.CurrentPeriodText))
                    End If
                End If
            End If
        End If
        Return Success
    End Function
    ''' <summary>
    ''' Runs for every change to the shared L payment type table but acts only on added rows. It
    ''' creates a cash accounting field row for the current store that points at the new type, with
    ''' all other link IDs set to -1. It also adds a wage-petty mapping row unless
    ''' MyDo_L_FilePaymentTypeRowChangedEventsAddWagePettyMapping is False.
    ''' </summary>
    Private Sub MyStoresLFilePaymentTypes_tabStore_L_FilePaymentTypesRowChanged(sender As System.Object, e As NorroDex.tabStore_L_FilePaymentTypesRowChangeEvent) Handles MyStoresLFilePaymentTypes.tabStore_L_FilePaymentTypesRowChanged
        Dim fCheck As Boolean = True
        If fCheck Then
            If e.Action <> DataRowAction.Add Then
                fCheck = False
            End If
        End If
        If fCheck Then
            Dim PaymentTypesRow As NorroDex.tabStore_L_FilePaymentTypesRow = e.Row
            Dim AccountingFieldRow As NorroDex.tabStoreCashAccountingFieldsRow = MyConverter.StoresCashAccountingFields.NewtabStoreCashAccountingFieldsRow
            With AccountingFieldRow
                .StoreID = MyStore.StoreID
                .D_T_FileFieldID = -1
                .A_FileRecordTypeID = -1
                .L_FilePaymentTypeID = PaymentTypesRow.L_FilePaymentTypeID
                .R_FilePaymentTypeID = -1
            End With
            MyConverter.StoresCashAccountingFields.Rows.Add(AccountingFieldRow)
            AccountingFieldRow.AcceptChanges()
            'WagePettyMapping for L-File
            If MyDo_L_FilePaymentTypeRowChangedEventsAddWagePettyMapping Then
                Dim WagePettyMappingRow As NorroDex.tabStoreWagePettyMappingRow = MyConverter.StoresWagePettyMappings.NewtabStoreWagePettyMappingRow
                With WagePettyMappingRow
                    .A_FileRecordTypeID = -1
                    .L_FilePaymentTypeID = PaymentTypesRow.L_FilePaymentTypeID
                    .IsWageMapped = False
                    .IsWageAdvanceMapped = False
                    .IsWorkWearMapped = False
                End With
                MyConverter.StoresWagePettyMappings.AddtabStoreWagePettyMappingRow(WagePettyMappingRow)
                WagePettyMappingRow.AcceptChanges()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The R counterpart acts only on added rows and creates only a cash accounting field row; no
    ''' wage-petty mapping is made for R types.
    ''' </summary>
    Private Sub MyStoresRFilePaymentTypes_tabStore_R_FilePaymentTypesRowChanged(sender As System.Object, e As NorroDex.tabStore_R_FilePaymentTypesRowChangeEvent) Handles MyStoresRFilePaymentTypes.tabStore_R_FilePaymentTypesRowChanged
        Dim fCheck As Boolean = True
        If fCheck Then
            If e.Action <> DataRowAction.Add Then
                fCheck = False
            End If
        End If
        If fCheck Then
            Dim PaymentTypesRow As NorroDex.tabStore_R_FilePaymentTypesRow = e.Row
            Dim AccountingFieldRow As NorroDex.tabStoreCashAccountingFieldsRow = MyConverter.StoresCashAccountingFields.NewtabStoreCashAccountingFieldsRow
            With AccountingFieldRow
                .StoreID = MyStore.StoreID
                .D_T_FileFieldID = -1
                .A_FileRecordTypeID = -1
                .L_FilePaymentTypeID = -1
                .R_FilePaymentTypeID = PaymentTypesRow.R_FilePaymentTypeID
            End With
            MyConverter.StoresCashAccountingFields.Rows.Add(AccountingFieldRow)
            AccountingFieldRow.AcceptChanges()

        End If
    End Sub
    ''' <summary>
    ''' Passes the updater's version change unchanged to the subscribers of this class's
    ''' FFWINVersionChanged event.
    ''' </summary>
    Private Sub MyFFWINUpdater_FFWINVersionChanged(ByVal OldVersion As String, ByVal NewVersion As String, ByVal ModesOfEmploymentChanged As Boolean) Handles MyFFWINUpdater.FFWINVersionChanged
        RaiseEvent FFWINVersionChanged(OldVersion, NewVersion, ModesOfEmploymentChanged)
    End Sub
    ''' <summary>
    ''' Infers the structure version from the extracted daily files: any D file gives "2.8.0", and
    ''' any T file then overrides it to "2.8.1". With EnforceToshibaTecFileStructure_After_281 set,
    ''' every file except P files, N files and zip archives is deleted from the import folder, and
    ''' "2.8.1" is returned regardless. Finding neither D nor T files throws
    ''' InvalidStoreFileStructureException.
    ''' </summary>
    Private Function GetFFWINVersion(ByVal Year As Integer, ByVal Month As Integer) As String
        Dim RetValue As String = ""
        Dim fileName As String

        'D- und T-File
        Dim DaysOfMonth As Integer = DateTime.DaysInMonth(Year, Month)
        For iDay As Integer = 1 To DaysOfMonth
            fileName = GetStoreFileName(ToshibaTecDailyFileTypes.DFile, Year, Month, iDay)
            If File.Exists(MyToshibaTec.GetImportPath(False) & "\" & fileName) Then
                ' We detected at least 1 D-File -> this can not be a 2.8.1
                RetValue = "2.8.0"
                Exit For
            End If
        Next

        For iDay As Integer = 1 To DaysOfMonth
            fileName = GetStoreFileName(ToshibaTecDailyFileTypes.TFile, Year, Month, iDay)
            If File.Exists(MyToshibaTec.GetImportPath(False) & "\" & fileName) Then
                RetValue = "2.8.1"
                Exit For
            End If
        Next
        If EnforceToshibaTecFileStructure_After_281 Then
            ' Kein "positives Zeihlen mehr", wir nehmen die neueste FFWIN-Version!
            ' Erst jetzt löschen, weil es 'sonst zu Exceptions geführt hätte!
            Dim Files() As String = Directory.GetFiles(MyToshibaTec.GetImportPath(False))
            For Each FullFileName As String In Files
                Dim SplitResult As ixnoviaUniversal.Files.SplitFileNameResult = ixnoviaUniversal.Files.SplitFileName(FullFileName)
                Dim FileSign As String = SplitResult.FileName.Substring(0, 1).Trim.ToUpper
                ' The file kind is the first character of the file name, compared
                ' case-insensitively. For example, D000424B.X05 is deleted, while P000424B.X00 and
                ' the period zip stay.
                If FileSign <> "P" And FileSign <> "N" And SplitResult.Extension.ToUpper.Trim <> "ZIP" Then
                    File.Delete(FullFileName)
                End If
            Next
            RetValue = "2.8.1"

        End If
        If RetValue = "" Then
            Throw New InvalidStoreFileStructureException("Dateistruktur für Store " & MyStore.StoreNo.ToString & " konnte nicht ermittelt werden.")
        End If
        Return RetValue
    End Function
    ''' <summary>
    ''' Thrown by GetFFWINVersion. ReadStoreFile checks for this type to show message 502537 instead
    ''' of the general message 502538.
    ''' </summary>
    Public Class InvalidStoreFileStructureException
        Inherits ApplicationException
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class
    ''' <summary>
    ''' Thrown by the size checks in ReadAFile, ReadNFiles, ReadDFiles and ReadTFiles, carrying the
    ''' text of the matching message. Each reader's own Catch turns it into its error report.
    ''' </summary>
    Public Class InvalidStoreFileExcpetion
        Inherits ApplicationException
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    ''' <summary>
    ''' Makes the destination store's L payment types match the source's by PaymentType. Missing
    ''' codes are added with the source description, codes found only in the destination are
    ''' deleted, and the returned list maps each source ID to its destination ID. The wage-petty
    ''' mapping flag is off meanwhile, so added rows get a cash accounting field row but no mapping
    ''' row.
    ''' </summary>
    Friend Function Sync_L_FilePaymentTypes(ByVal SourceStoreID As Integer, ByVal DestStoreID As Integer) As List(Of ToshibaTecDataProvider.FieldCopyInfo)
        MyDo_L_FilePaymentTypeRowChangedEventsAddWagePettyMapping = False
        'L_FilePaymentTypes
        Dim RetInfo As New List(Of ToshibaTecDataProvider.FieldCopyInfo)
        Dim FilterSource As String = "StoreID=" & SourceStoreID.ToString & " AND L_FilePaymentTypeID<>" & (-1).ToString
        Using dv_Source As New DataView(MyConverter.Stores_L_FilesPaymentTypes, FilterSource, "", DataViewRowState.CurrentRows)
            Dim FilterDest As String = "StoreID=" & DestStoreID.ToString & " AND L_FilePaymentTypeID<>" & (-1).ToString
            ' dv_Dest shows current rows, so types added in the first loop are also seen by the
            ' deletion loop, and they are kept because they match a source type.
            Using dv_Dest As New DataView(MyConverter.Stores_L_FilesPaymentTypes, FilterDest, "", DataViewRowState.CurrentRows)
                For Each drv_Source As DataRowView In dv_Source
                    Dim SourceRow As NorroDex.tabStore_L_FilePaymentTypesRow = drv_Source.Row
                    Dim DestID As Integer = -1
                    Dim Found As Boolean = False
                    For Each drv_Dest As DataRowView In dv_Dest
                        Dim DestRow As NorroDex.tabStore_L_FilePaymentTypesRow = drv_Dest.Row
                        If DestRow.PaymentType = SourceRow.PaymentType Then
                            DestID = DestRow.L_FilePaymentTypeID
                            Found = True
                            Exit For
                        End If
                    Next
                    If Not Found Then
                        'Add Missing Payment
                        Dim NewDestRow As NorroDex.tabStore_L_FilePaymentTypesRow = MyConverter.Stores_L_FilesPaymentTypes.NewtabStore_L_FilePaymentTypesRow
                        NewDestRow.StoreID = DestStoreID
                        NewDestRow.PaymentType = SourceRow.PaymentType
                        NewDestRow.PaymentTypeDescription = SourceRow.PaymentTypeDescription
                        MyConverter.Stores_L_FilesPaymentTypes.AddtabStore_L_FilePaymentTypesRow(NewDestRow)
                        DestID = NewDestRow.L_FilePaymentTypeID
                    End If
                    Dim FieldCopyInfo As New FieldCopyInfo
                    FieldCopyInfo.SourceID = SourceRow.L_FilePaymentTypeID
                    FieldCopyInfo.DestID = DestID
                    RetInfo.Add(FieldCopyInfo)
                Next
                'Delete L_FilePaymentTypes not longer existing in source
                For Each drv_Dest As DataRowView In dv_Dest
                    Dim DestLFilePT As NorroDex.tabStore_L_FilePaymentTypesRow = drv_Dest.Row
                    Dim fExists As Boolean = False
                    For Each drv_Source As DataRowView In dv_Source
                        Dim SourceLFilePT As NorroDex.tabStore_L_FilePaymentTypesRow = drv_Source.Row
                        If DestLFilePT.PaymentType = SourceLFilePT.PaymentType Then
                            fExists = True
                            Exit For
                        End If
                    Next
                    If Not fExists Then
                        Debug.Print("Deleted")
                        DestLFilePT.Delete()
                    End If
                Next
            End Using
        End Using
        MyDo_L_FilePaymentTypeRowChangedEventsAddWagePettyMapping = True
        Return RetInfo
    End Function
    ''' <summary>
    ''' Does the same matching as Sync_L_FilePaymentTypes for R payment types. No flag is needed
    ''' because the R handler never adds mapping rows.
    ''' </summary>
    Friend Function Sync_R_FilePaymentTypes(ByVal SourceStoreID As Integer, ByVal DestStoreID As Integer) As List(Of ToshibaTecDataProvider.FieldCopyInfo)
        Dim RetInfo As New List(Of ToshibaTecDataProvider.FieldCopyInfo)
        Dim FilterSource As String = "StoreID=" & SourceStoreID.ToString & " AND R_FilePaymentTypeID<>" & (-1).ToString
        Using dv_Source As New DataView(MyConverter.Stores_R_FilesPaymentTypes, FilterSource, "", DataViewRowState.CurrentRows)
            Dim FilterDest As String = "StoreID=" & DestStoreID.ToString & " AND R_FilePaymentTypeID<>" & (-1).ToString
            Using dv_Dest As New DataView(MyConverter.Stores_R_FilesPaymentTypes, FilterDest, "", DataViewRowState.CurrentRows)
                For Each drv_Source As DataRowView In dv_Source
                    Dim SourceRow As NorroDex.tabStore_R_FilePaymentTypesRow = drv_Source.Row
                    Dim DestID As Integer = -1
                    Dim Found As Boolean = False
                    For Each drv_Dest As DataRowView In dv_Dest
                        Dim DestRow As NorroDex.tabStore_R_FilePaymentTypesRow = drv_Dest.Row
                        If DestRow.PaymentType = SourceRow.PaymentType Then
                            DestID = DestRow.R_FilePaymentTypeID
                            Found = True
                            Exit For
                        End If
                    Next
                    If Not Found Then
                        'Add Missing Payment
                        Dim NewDestRow As NorroDex.tabStore_R_FilePaymentTypesRow = MyConverter.Stores_R_FilesPaymentTypes.NewtabStore_R_FilePaymentTypesRow
                        NewDestRow.StoreID = DestStoreID
                        NewDestRow.PaymentType = SourceRow.PaymentType
                        NewDestRow.PaymentTypeDescription = SourceRow.PaymentTypeDescription
                        MyConverter.Stores_R_FilesPaymentTypes.AddtabStore_R_FilePaymentTypesRow(NewDestRow)
                        DestID = NewDestRow.R_FilePaymentTypeID
                    End If
                    Dim FieldCopyInfo As New FieldCopyInfo
                    FieldCopyInfo.SourceID = SourceRow.R_FilePaymentTypeID
                    FieldCopyInfo.DestID = DestID
                    RetInfo.Add(FieldCopyInfo)
                Next
                'Delete R_FilePaymentTypes not longer existing in source
                For Each drv_Dest As DataRowView In dv_Dest
                    Dim DestRFilePT As NorroDex.tabStore_R_FilePaymentTypesRow = drv_Dest.Row
                    Dim fExists As Boolean = False
                    For Each drv_Source As DataRowView In dv_Source
                        Dim SourceRFilePT As NorroDex.tabStore_R_FilePaymentTypesRow = drv_Source.Row
                        If DestRFilePT.PaymentType = SourceRFilePT.PaymentType Then
                            fExists = True
                            Exit For
                        End If
                    Next
                    If Not fExists Then
                        Debug.Print("Deleted")
                        drv_Dest.Delete()
                    End If
                Next
            End Using
        End Using
        Return RetInfo
    End Function

End Class

''' <summary>
''' The MissingFileType codes of tabStoreMissingFiles that the cash conversion asks for, as
''' ToshibaTecDataProvider writes them. No reader writes coupon rows, so Coupons and
''' PreviousPeriodCoupons have codes of their own that no row carries.
''' </summary>
Friend Class DataProviding
    Friend Enum MissingFileType
        ''' <summary>
        ''' Petty reuses the K file code 2, so the missing-file rows that ReadKFiles writes are
        ''' found under this value.
        ''' </summary>
        Petty = ToshibaTecDataProvider.ToshibaTecDailyFileTypes.KFile
        Coupons = 20
        PreviousPeriodCoupons = 21
        ''' <summary>
        ''' L_File and R_File reuse the monthly codes 11 and 13 that ReadLFile and ReadRFile write.
        ''' </summary>
        L_File = ToshibaTecDataProvider.ToshibaTecMonthlyFileTypes.LFile
        R_File = ToshibaTecDataProvider.ToshibaTecMonthlyFileTypes.RFile
    End Enum
End Class
