''' <summary>
''' Each time the form's visibility changes, builds an FTP URL from the store's data provider FTP
''' parameters and shows it in txtIECode, or closes the form when no parameters are returned.
''' </summary>
Public Class frmInternalAccessCodes
    Private MyConverter As Converter
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property

    Private Sub frmInternalAccessCodes_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Dim FTPParams As ToshibaTecDataProvider.SFTPParams
        FTPParams = MyConverter.Store.ToshibaTec.DataProvider.GetFTPParams(True)
        If FTPParams Is Nothing Then
            Me.Close()
            Exit Sub
        End If

        Dim ftpstring As String = ""
        Me.lblFTPINfo.Text = ""
        Me.txtIECode.Text = ""
        ' User name and password are percent-encoded so characters such as @ or : cannot break the
        ' user info part of the URL.
        ftpstring = "ftp://" + Uri.EscapeDataString(FTPParams.UserName) + ":" + Uri.EscapeDataString(FTPParams.PassWord) + "@203.0.113.10"
        ' A port is appended only when it is positive.
        If FTPParams.FTPPort > 0 Then
            ftpstring = ftpstring + ":" + FTPParams.FTPPort.ToString.Trim
        End If
        Me.txtIECode.Text = ftpstring
        ' Proxy details cannot go into the URL, so a proxy host only triggers a notice.
        If FTPParams.ProxyHostname.Length > 0 Then
            Me.lblFTPINfo.Text = "Die Proxy-Einstellungen können nicht in der URL-angegeben werden."
        End If


    End Sub

End Class
