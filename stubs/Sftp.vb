' Replaces Ixnovia.Web.Sftp.V1 (SftpClient, SftpFileNotFoundException): a working replacement, a thin wrapper on the
' served package SSH.NET 2026.0.1 (password login, optional HTTP/SOCKS proxy). SSH.NET's own exceptions
' (Renci.SshNet.Common) pass through unchanged; a missing file in an existing folder becomes SftpFileNotFoundException,
' while a missing folder stays SSH.NET's SftpPathNotFoundException.
Imports Renci.SshNet
Imports Renci.SshNet.Common

Namespace Ixnovia.Web.Sftp.V1

  Public Class SftpClient

    Public Property Server As String
    Public Property Port As Integer
    Public Property Username As String
    Public Property Password As String
    ''' <summary>Folder on the server, with its closing "/"; DownloadFile fetches RemoteDirectory + file name.</summary>
    Public Property RemoteDirectory As String
    ''' <summary>Local folder that DownloadFile writes into.</summary>
    Public Property DownloadDirectory As String
    ''' <summary>The program's proxy IDs: 0 HTTP, 1 SOCKS 4, 2 SOCKS 5; any other value: no proxy.</summary>
    Public Property ProxyType As Integer = -1
    Public Property ProxyServer As String
    Public Property ProxyPort As Integer
    Public Property ProxyUsername As String
    Public Property ProxyPassword As String

    ''' <summary>Downloads RemoteDirectory + FileName into DownloadDirectory under the same name.</summary>
    Public Sub DownloadFile(ByVal FileName As String)
      Using Client As New Renci.SshNet.SftpClient(GetConnectionInfo())
        Client.Connect()
        Dim RemoteFile As IO.Stream
        Try
          RemoteFile = Client.OpenRead(RemoteDirectory + FileName)
        Catch ex As SftpPathNotFoundException When Client.Exists(RemoteDirectory)
          Throw New SftpFileNotFoundException("Die Datei " + RemoteDirectory + FileName + " ist auf dem Server nicht vorhanden.", ex)
        End Try
        Using RemoteFile
          Using LocalFile As IO.Stream = IO.File.Create(IO.Path.Combine(DownloadDirectory, FileName))
            RemoteFile.CopyTo(LocalFile)
          End Using
        End Using
      End Using
    End Sub

    ''' <summary>Logs in and out again: "OK", or why it failed.</summary>
    Public Function TestConnection() As String
      Try
        Using Client As New Renci.SshNet.SftpClient(GetConnectionInfo())
          Client.Connect()
        End Using
        Return "OK"
      Catch ex As Exception
        Return ex.Message
      End Try
    End Function

    Private Function GetConnectionInfo() As ConnectionInfo
      Dim SshProxyType As ProxyTypes = ProxyTypes.None
      Select Case ProxyType
        Case 0 : SshProxyType = ProxyTypes.Http
        Case 1 : SshProxyType = ProxyTypes.Socks4
        Case 2 : SshProxyType = ProxyTypes.Socks5
      End Select
      Return New ConnectionInfo(Server, Port, Username, SshProxyType, ProxyServer, ProxyPort, ProxyUsername, ProxyPassword, New PasswordAuthenticationMethod(Username, Password))
    End Function

  End Class

  ''' <summary>The file asked for is missing from a folder that exists on the server.</summary>
  Public Class SftpFileNotFoundException
    Inherits SftpPathNotFoundException

    Public Sub New(ByVal Message As String, ByVal InnerException As Exception)
      MyBase.New(Message, InnerException)
    End Sub

  End Class

End Namespace
