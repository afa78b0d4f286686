' Replaces ixnoviaUniversal.Web.RemoteSupport, which starts the maker's remote-support client through the
' configured proxy: a plain stand-in. That client is a host that can't be had here, so this starts nothing; it
' writes to the console what it was asked to start (the password is not written) and returns.

Namespace ixnoviaUniversal.Web

  Public Class RemoteSupport

    Public Shared Sub StartRemoteSupport(ByVal ProxyServerName As String, ByVal ProxyPort As Integer, ByVal ProxyUserName As String,
                                         ByVal ProxyPassword As String, ByVal ApplicationPath As String)
      Console.WriteLine("Fernwartung (Platzhalter, nichts gestartet): Server=" & ProxyServerName & ", Port=" & ProxyPort.ToString &
                        ", Benutzer=" & ProxyUserName & ", Programmordner=" & ApplicationPath)
    End Sub

  End Class

End Namespace
