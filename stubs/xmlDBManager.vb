' Replaces ixnoviaUniversal.xmlDBManager, the maker's XML "database" manager: a working replacement on System.Data.
' It keeps one DataSet in <data folder>\<BaseName> (written with an inline schema, read with or without one) and takes
' a single-user lock on <data folder>\<LockFileName>: the file is opened with FileShare.None and one byte of it is
' locked (seen by other processes under Mono too). Within one process the held lock files are kept in a list, because
' under Mono a second open of the file, even a refused one, drops the byte lock. The file stays; only the lock goes.
' The data folder is kept
'   - in the ini file IniFilePath (GarriZaXMLDB.ini beside the exe), a plain format of our own, one line:
'       DataPath=<folder>
'   - or, when RegistryPath is given instead, in the value "DataPath" of HKEY_CURRENT_USER\<RegistryPath>
'     (Mono emulates the registry in a file).
' The questions are shown through the Messenger (MessengerMessage.Show) under negative pseudo-numbers, so they are
' recorded in Messenger.Shown and a test answers them through Messenger.Answer like any message, e.g.
'   Messenger.Answer = Function(n) If(n = -2, MsgBoxResult.Yes, MsgBoxResult.Ok)
'   -1 the lock is held by another instance (ThrowExceptionWhenLocked False): open read-only? Yes/No, No ends in
'      UserAbortedException. Read-only means Save and Close change nothing.
'   -2 no database in the data folder yet (CreateIfDoesntExist False): create one? Yes/No, No ends in UserAbortedException.
'   -3 no data folder set: choose one? OK/Cancel, Cancel ends in UserAbortedException; OK opens a FolderBrowserDialog,
'      which a test can't answer: tests write the folder into the ini file instead.
' EnableProgressForms is kept but shows nothing; an EmergencySave writes the same file as any Save.
Imports System.IO
Imports Microsoft.Win32

Namespace ixnoviaUniversal

  Public Class xmlDBManager
    Implements IDisposable

    Public Delegate Sub CreateDataBaseCallback(ByVal DataSetToFill As DataSet)
    Public Delegate Function UpdateDataBaseCallback(ByVal DataSetFileName As String, ByVal CurrentVersion As String, ByVal RequiredVersion As String) As Boolean

#Region " Exceptions "
    Public Class DataBaseCanNotLockException
      Inherits ApplicationException
      Public Sub New(ByVal Message As String, ByVal Inner As Exception)
        MyBase.New(Message, Inner)
      End Sub
    End Class

    Public Class DataBaseCanNotUnlockException
      Inherits ApplicationException
      Public Sub New(ByVal Message As String, ByVal Inner As Exception)
        MyBase.New(Message, Inner)
      End Sub
    End Class

    Public Class DataBaseUpdateException
      Inherits ApplicationException
      Public Sub New(ByVal Message As String, ByVal Inner As Exception)
        MyBase.New(Message, Inner)
      End Sub
    End Class

    Public Class UserAbortedException
      Inherits ApplicationException
      Public Sub New(ByVal Message As String)
        MyBase.New(Message)
      End Sub
    End Class

    Public Class DataBaseCreateException
      Inherits ApplicationException
      Public Sub New(ByVal Message As String, ByVal Inner As Exception)
        MyBase.New(Message, Inner)
      End Sub
    End Class

    Public Class NoRightsToSetDataPathException
      Inherits ApplicationException
      Public Sub New(ByVal Message As String, ByVal Inner As Exception)
        MyBase.New(Message, Inner)
      End Sub
    End Class
#End Region

    Private Const DataPathKey As String = "DataPath"
    Private Const VersionTableName As String = "tabDataBaseVersion"

    Private ReadOnly MyRegistryPath As String
    Private ReadOnly MyIniFilePath As String
    Private ReadOnly MyDataSet As DataSet
    Private ReadOnly MyBaseName As String
    Private ReadOnly MyRequiredVersion As String
    Private ReadOnly MyLockFileName As String
    Private ReadOnly MyCreate As CreateDataBaseCallback
    Private ReadOnly MyUpdate As UpdateDataBaseCallback
    Private MyDataPath As String = ""
    Private MyLock As FileStream = Nothing
    Private MyLockFile As String = ""
    Private Shared ReadOnly HeldLockFiles As New List(Of String)
    Private MyIsReadonly As Boolean = False

    Public Property EnableProgressForms As Boolean
    Public Property ThrowExceptionWhenLocked As Boolean
    Public Property CreateIfDoesntExist As Boolean
    Public Property AutoBackupFileName As String = ""

    ''' <summary>Exactly one of RegistryPath and IniFilePath is given (the other is empty).</summary>
    Public Sub New(ByVal RegistryPath As String, ByVal IniFilePath As String, ByVal DataSet As DataSet, ByVal BaseName As String, ByVal RequiredVersion As String, ByVal LockFileName As String, ByVal CreateDataBase As CreateDataBaseCallback, ByVal UpdateDataBase As UpdateDataBaseCallback)
      MyRegistryPath = RegistryPath
      MyIniFilePath = IniFilePath
      MyDataSet = DataSet
      MyBaseName = BaseName
      MyRequiredVersion = RequiredVersion
      MyLockFileName = LockFileName
      MyCreate = CreateDataBase
      MyUpdate = UpdateDataBase
    End Sub

    ''' <summary>The data folder Load found (or had chosen); empty before Load.</summary>
    Public ReadOnly Property DataPath As String
      Get
        Return MyDataPath
      End Get
    End Property

    Public ReadOnly Property IsReadonly As Boolean
      Get
        Return MyIsReadonly
      End Get
    End Property

    ''' <summary>True when the database file is no longer in the data folder.</summary>
    Public ReadOnly Property IsDeleted As Boolean
      Get
        Return MyDataPath.Length > 0 AndAlso Not File.Exists(DataBaseFileName)
      End Get
    End Property

    Private ReadOnly Property DataBaseFileName As String
      Get
        Return Path.Combine(MyDataPath, MyBaseName)
      End Get
    End Property

    ''' <summary>
    ''' Finds the data folder, takes the lock, then creates the database (Create callback, then Save) or brings the
    ''' file to RequiredVersion (Update callback) and reads it into the DataSet. On failure the lock is released.
    ''' </summary>
    Public Sub Load()
      MyDataPath = ReadDataPath()
      If MyDataPath.Length = 0 Then
        MyDataPath = AskDataPath()
      End If
      Try
        If MyLock Is Nothing Then
          Lock()
        End If
        If Not File.Exists(DataBaseFileName) Then
          If Not CreateIfDoesntExist AndAlso Ask(-2, "Im Datenordner {0} ist noch keine Datenbank vorhanden.\nSoll eine neue Datenbank angelegt werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, MyDataPath) <> MsgBoxResult.Yes Then
            Throw New UserAbortedException("Es wurde keine neue Datenbank angelegt.")
          End If
          Try
            MyCreate(MyDataSet)
            Save(False)
          Catch ex As Exception
            Throw New DataBaseCreateException(ex.Message, ex)
          End Try
        Else
          Dim FileVersion As String
          Using Probe As New DataSet
            Probe.ReadXml(DataBaseFileName)
            FileVersion = CStr(Probe.Tables(VersionTableName).Rows(0)("Version"))
          End Using
          If FileVersion <> MyRequiredVersion Then
            Try
              MyUpdate(DataBaseFileName, FileVersion, MyRequiredVersion)
            Catch ex As Exception
              Throw New DataBaseUpdateException(ex.Message, ex)
            End Try
          End If
          MyDataSet.Clear()
          MyDataSet.ReadXml(DataBaseFileName, XmlReadMode.IgnoreSchema)
          MyDataSet.AcceptChanges()
        End If
      Catch
        Unlock()
        Throw
      End Try
    End Sub

    ''' <summary>Writes the DataSet to the database file; read-only it writes nothing. Needs no lock, so it works after Close.</summary>
    Public Sub Save(ByVal EmergencySave As Boolean)
      If MyIsReadonly Then
        Return
      End If
      MyDataSet.AcceptChanges()
      MyDataSet.WriteXml(DataBaseFileName, XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>Copies the database file to AutoBackupFileName in the data folder.</summary>
    Public Sub AutoBackUp()
      File.Copy(DataBaseFileName, Path.Combine(MyDataPath, AutoBackupFileName), True)
    End Sub

    ''' <summary>Releases the lock.</summary>
    Public Sub Close()
      Try
        Unlock()
      Catch ex As Exception
        Throw New DataBaseCanNotUnlockException(ex.Message, ex)
      End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Unlock()
    End Sub

    Private Sub Lock()
      Dim LockFile As String = Path.GetFullPath(Path.Combine(MyDataPath, MyLockFileName))
      Try
        If HeldLockFiles.Contains(LockFile) Then
          Throw New IOException("Die Datei " & LockFile & " ist in diesem Programm bereits gesperrt.")
        End If
        MyLock = New FileStream(LockFile, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None)
        Try
          MyLock.Lock(0, 1)
        Catch
          MyLock.Close()
          MyLock = Nothing
          Throw
        End Try
        MyLockFile = LockFile
        HeldLockFiles.Add(LockFile)
        MyIsReadonly = False
      Catch ex As IOException When File.Exists(LockFile)
        ' Sharing or lock violation: another instance holds the database.
        If ThrowExceptionWhenLocked Then
          Throw New DataBaseCanNotLockException(ex.Message, ex)
        End If
        If Ask(-1, "Die Datenbank im Ordner {0} wird gerade von einem anderen Benutzer oder Programm verwendet.\nSoll sie schreibgeschützt geöffnet werden? Änderungen werden dann nicht gespeichert.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, MyDataPath) <> MsgBoxResult.Yes Then
          Throw New UserAbortedException("Die Datenbank wurde nicht geöffnet.")
        End If
        MyIsReadonly = True
      Catch ex As Exception
        Throw New DataBaseCanNotLockException(ex.Message, ex)
      End Try
    End Sub

    Private Sub Unlock()
      If MyLock Is Nothing Then
        Return
      End If
      MyLock.Unlock(0, 1)
      MyLock.Close()
      MyLock = Nothing
      HeldLockFiles.Remove(MyLockFile)
    End Sub

    Private Function ReadDataPath() As String
      If Not String.IsNullOrEmpty(MyIniFilePath) Then
        If File.Exists(MyIniFilePath) Then
          For Each Line As String In File.ReadAllLines(MyIniFilePath)
            If Line.Trim.StartsWith(DataPathKey & "=", StringComparison.OrdinalIgnoreCase) Then
              Return Line.Substring(Line.IndexOf("="c) + 1).Trim
            End If
          Next
        End If
        Return ""
      End If
      Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(MyRegistryPath)
        If Key Is Nothing Then
          Return ""
        End If
        Return CStr(Key.GetValue(DataPathKey, "")).Trim
      End Using
    End Function

    ''' <summary>Asks for the data folder and stores it in the ini file or the registry.</summary>
    Private Function AskDataPath() As String
      Dim Folder As String
      If Ask(-3, "Für die Datenbank ist noch kein Datenordner festgelegt.\nBitte wählen Sie im folgenden Dialog den Ordner, in dem die Datenbank gespeichert werden soll.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Ok Then
        Throw New UserAbortedException("Es wurde kein Datenordner gewählt.")
      End If
      Using Dialog As New FolderBrowserDialog
        Dialog.Description = "Datenordner der Datenbank wählen"
        If Dialog.ShowDialog() <> DialogResult.OK Then
          Throw New UserAbortedException("Es wurde kein Datenordner gewählt.")
        End If
        Folder = Dialog.SelectedPath
      End Using
      Try
        If Not String.IsNullOrEmpty(MyIniFilePath) Then
          File.WriteAllText(MyIniFilePath, DataPathKey & "=" & Folder & vbCrLf)
        Else
          Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey(MyRegistryPath)
            Key.SetValue(DataPathKey, Folder)
          End Using
        End If
      Catch ex As Exception
        Throw New NoRightsToSetDataPathException(ex.Message, ex)
      End Try
      Return Folder
    End Function

    ''' <summary>Shows a question through the Messenger's hook (recorded in Messenger.Shown, answered by Messenger.Answer).</summary>
    Private Shared Function Ask(ByVal Number As Integer, ByVal Text As String, ByVal Style As MsgBoxStyle, ByVal ParamArray Args() As String) As MsgBoxResult
      Dim Question As New MessengerMessage(Number, Text)
      Question.Style = Style
      Return Question.Show(Args)
    End Function

  End Class

End Namespace
