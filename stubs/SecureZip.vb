' Replaces Ixnovia.Base.SecureZip.Zip: a working replacement on the served package SharpZipLib 1.4.2, which reads
' password zips (ZipCrypto and WinZip AES).
Imports ICSharpCode.SharpZipLib.Zip

Namespace Ixnovia.Base.SecureZip

  Public Class Zip

    ''' <summary>Extracts every entry of ZipFileName into TargetPath, overwriting files there.</summary>
    Public Shared Sub Unzip(ByVal ZipFileName As String, ByVal TargetPath As String, ByVal Password As String)
      Dim Extractor As New FastZip With {.Password = Password}
      Extractor.ExtractZip(ZipFileName, TargetPath, Nothing)
    End Sub

  End Class

End Namespace
