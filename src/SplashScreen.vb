''' <summary>
''' The info box (Main's info button): product, serial number, program and database version, two
''' further info lines and, where CloseAfterSeconds is above 0, closes itself after that time.
''' </summary>
Friend Class SplashScreen

    Friend Sub New(ByVal ProductName As String, ByVal SerialNo As String, ByVal ProgrammVersion As String, ByVal DataBaseVersion As String, ByVal InfoLine1 As String, ByVal InfoLine2 As String, ByVal CloseAfterSeconds As Integer)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.lblProductName.Text = ProductName
        Me.lblSerialNo.Text = "Seriennummer: " & SerialNo
        Me.lblProgrammVersion.Text = "Programmversion: " & ProgrammVersion
        Me.lblDataBaseVersion.Text = "Datenbankversion: " & DataBaseVersion
        Me.lblInfoLine1.Text = InfoLine1
        Me.lblInfoLine2.Text = InfoLine2
        If CloseAfterSeconds > 0 Then
            Me.CloseTimer.Interval = CloseAfterSeconds * 1000
            Me.CloseTimer.Start()
        End If
    End Sub

    Private Sub CloseTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseTimer.Tick
        Me.CloseTimer.Stop()
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
