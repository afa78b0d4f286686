''' <summary>
''' Asks for a password (Main: the internal area after "@"). Main shows the same instance again after a
''' wrong entry, so the box is emptied each time the dialog is shown.
''' </summary>
Friend Class dlgGetPassword

    Friend WriteOnly Property Prompt() As String
        Set(ByVal value As String)
            lblPrompt.Text = value
        End Set
    End Property

    Friend ReadOnly Property Password() As String
        Get
            Return txtPassword.Text
        End Get
    End Property

    Private Sub dlgGetPassword_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
