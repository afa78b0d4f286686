' Dialog for editing the FTP alternate-server and proxy settings held in one general-options row.
' The caller must assign Converter first, because GeneralProperties reads the proxy-type table
' from its dataset and every validation message goes through its Messenger; GeneralProperties then
' binds the row and fills the controls. Each field's Validating handler runs IsFormValid for that
' one control, which shows a message but never keeps focus from leaving. OK runs every check at
' once and copies the controls back into the row only when none fails; Cancel writes nothing to
' the row.
Imports System.Windows.Forms

Class frmMainPropertiesFTP

    ''' <summary>
    ''' Supplies the dataset for the proxy-type list and the Messenger that shows the message for an
    ''' error code.
    ''' </summary>
    Private MyConverter As Converter
    Private MyStore As Store
    Private MyToolTip As New ToolTip
    ''' <summary>
    ''' The row passed to GeneralProperties; OK writes the edited values straight into it.
    ''' </summary>
    Private MyGeneralProperties As NorroDex.tabGeneralOptionsRow
    ''' <summary>
    ''' Guards the Shown handler so the focus call runs only the first time.
    ''' </summary>
    Private fShown As Boolean = False


    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = True
        Me.CenterToScreen()

    End Sub

    ''' <summary>
    ''' Also caches the converter's Store; it must be set before GeneralProperties or any
    ''' validation, since both dereference MyConverter.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            MyConverter = value
            MyStore = MyConverter.Store
        End Set
    End Property


 
    ''' <summary>
    ''' Binds the proxy-type combo to the dataset's proxy-type table, storing ID and showing
    ''' Description, then copies the row's FTP and proxy fields into the text boxes.
    ''' </summary>
    Friend Sub GeneralProperties(ByRef value As NorroDex.tabGeneralOptionsRow)
        MyGeneralProperties = value
        With Me.ComboBoxProxyType

            .DataSource = MyConverter.Dataset.tabProxyTypes
            .ValueMember = "ID"
            .DisplayMember = "Description"

            ' Set after DataSource and ValueMember so the row's ID is matched against the bound
            ' items' ID values.
            .SelectedValue = MyGeneralProperties.ProxyTypeID


        End With
        Me.txtFTPAlternateServer.Text = MyGeneralProperties.FTPAlternateServer
        Me.txtFTPAlternateUserName.Text = MyGeneralProperties.FTPAlternateUserName
        Me.txtFTPAlternateUserPassword.Text = MyGeneralProperties.FTPAlternateUserPassword
        Me.txtFTPPort.Text = MyGeneralProperties.FTPPort
        Me.txtProxyPort.Text = MyGeneralProperties.ProxyFTPPort
        Me.txtProxyFTPName.Text = MyGeneralProperties.ProxyFTPServerName
        Me.txtProxyUser.Text = MyGeneralProperties.ProxyUserName
        Me.txtProxyPassword.Text = MyGeneralProperties.ProxyPassword
        txtFTPPort.Focus()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Nothing means run every check; any nonzero return keeps the dialog open and leaves the
        ' row unchanged.
        If IsFormValid(Nothing) = 0 Then
            'checken, ob alles OK ist
            MyGeneralProperties.FTPAlternateServer = txtFTPAlternateServer.Text
            MyGeneralProperties.FTPAlternateUserName = txtFTPAlternateUserName.Text
            MyGeneralProperties.FTPAlternateUserPassword = txtFTPAlternateUserPassword.Text
            MyGeneralProperties.FTPPort = txtFTPPort.Text
            MyGeneralProperties.ProxyTypeID = Convert.ToInt32(ComboBoxProxyType.SelectedValue)
            MyGeneralProperties.ProxyFTPPort = txtProxyPort.Text
            MyGeneralProperties.ProxyFTPServerName = txtProxyFTPName.Text
            MyGeneralProperties.ProxyUserName = txtProxyUser.TEXT
            MyGeneralProperties.ProxyPassword = txtProxyPassword.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks either the whole form (Control is Nothing) or only the rules tied to Control's name,
    ''' showing a message for each rule that fails. Returns 0 when every rule it ran passes,
    ''' otherwise the code of the last failing rule, because each failure overwrites the result.
    ''' Example: an alternate server with an empty user name, plus an FTP port result of
    ''' ContentsInvalidChars, shows 502488 then 64 and returns 64.
    ''' </summary>
    Friend Function IsFormValid(ByVal Control As Control) As Integer

        IsFormValid = 0

        Dim Err As Integer = 0
        Dim ErrField(1) As String
        Dim InitialRun As Boolean = False
        Dim ControlName As String = ""

        If Control Is Nothing Then
            InitialRun = True
        Else
            InitialRun = False
            ControlName = Control.Name
        End If

        ' Alternate-server rules use trimmed text, so blanks alone count as empty: a server needs
        ' a user name, a user name needs a server, and a password needs a user name.
        If InitialRun Or (ControlName = Me.txtFTPAlternateServer.Name) Then
            If (Me.txtFTPAlternateServer.Text.Trim.Length > 0) And (Me.txtFTPAlternateUserName.Text.Trim.Length = 0) Then
                Err = 502488
                IsFormValid = Err
                MyConverter.Messenger.Message(Err).Show()
            End If
        End If

        If InitialRun Or (ControlName = Me.txtFTPAlternateUserName.Name) Then
            If (Me.txtFTPAlternateUserName.Text.Trim.Length > 0) And (Me.txtFTPAlternateServer.Text.Trim.Length = 0) Then
                Err = 502489
                IsFormValid = Err
                MyConverter.Messenger.Message(Err).Show()
            End If
        End If

        If InitialRun Or (ControlName = Me.txtFTPAlternateUserPassword.Name) Then
            If (Me.txtFTPAlternateUserPassword.Text.Trim.Length > 0) And (Me.txtFTPAlternateUserName.Text.Trim.Length = 0) Then
                Err = 502490
                IsFormValid = Err
                MyConverter.Messenger.Message(Err).Show()
            End If
        End If


        ' Both port fields must pass Tools.IsNumericValueValid as an Integer from 0 to 65535; only
        ' the ContentsInvalidChars and OutOfRange results are errors, any other result counts as
        ' valid.
        If InitialRun Or ControlName = Me.txtFTPPort.Name Then
            Err = 0
            Dim enumRetVal As Tools.IsNumericValueValidResult = Tools.IsNumericValueValid(Me.txtFTPPort.Text, GetType(Integer), 0, 65535)
            Select Case enumRetVal
                Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                    Err = 64
                Case Tools.IsNumericValueValidResult.OutOfRange
                    Err = 65
            End Select
            ' A nonzero Integer converts to True here, so any error code triggers the message.
            If Err Then
                IsFormValid = Err
                MyConverter.Messenger.Message(Err).Show()
            End If
        End If

        If InitialRun Or (ControlName = Me.ComboBoxProxyType.Name) Then
            Err = 0
            ' A selected value of -1 forbids a proxy server name; any other value requires one.
            ' Proxy rules use untrimmed length, so a single space counts as filled.
            If Me.ComboBoxProxyType.SelectedValue = -1 Then
                If (Me.txtProxyFTPName.Text.Length > 0) Then
                    Err = 502702
                End If
            Else
                If (Me.txtProxyFTPName.Text.Length = 0) Then
                    Err = 502703
                End If
            End If
            If Err Then
                IsFormValid = Err
                MyConverter.Messenger.Message(Err).Show()
            End If
        End If

        If InitialRun Or (ControlName = Me.txtProxyPort.Name) Then
            Err = 0
            Select Case Tools.IsNumericValueValid(Me.txtProxyPort.Text, GetType(Integer), 0, 65535)
                Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                    Err = 66
                Case Tools.IsNumericValueValidResult.OutOfRange
                    Err = 67
            End Select
            If Err Then
                IsFormValid = Err
                MyConverter.Messenger.Message(Err).Show()
            Else
                ' A valid proxy port re-runs the server-name rule, because a filled port requires
                ' a server name; the nested call only shows its message and does not change this
                ' call's result.
                IsFormValid(Me.txtProxyFTPName)
            End If
        End If


        If InitialRun Or (ControlName = Me.txtProxyUser.Name) Then
            If Me.txtProxyUser.Text.Length > 0 Then
                ' A filled proxy user likewise requires a server name, so that rule is re-run.
                IsFormValid(Me.txtProxyFTPName)
            End If
        End If

        If InitialRun Or (ControlName = Me.txtProxyPassword.Name) Then
            Err = 0
            ' A password needs a proxy user name (code 24); the server-name rule is re-run whether
            ' or not that passes.
            If Me.txtProxyPassword.TextLength > 0 Then
                If Me.txtProxyUser.TextLength = 0 Then
                    Err = 24
                    IsFormValid = Err
                    MyConverter.Messenger.Message(Err).Show()
                End If
                IsFormValid(Me.txtProxyFTPName)
            End If
        End If

        ' An empty proxy server name is error 68 when port, user or password has text or the combo
        ' value is not -1; for example port "8080" with no server name gives 68.
        If InitialRun Or (ControlName = Me.txtProxyFTPName.Name) Then
            Err = 0
            If (Me.txtProxyFTPName.TextLength = 0) Then
                If (Me.txtProxyPort.TextLength > 0) Or (Me.txtProxyUser.TextLength > 0) Or (Me.txtProxyPassword.TextLength > 0) Or (Not (Me.ComboBoxProxyType.SelectedValue = -1)) Then
                    Err = 68
                    IsFormValid = Err
                    MyConverter.Messenger.Message(Err).Show()
                End If
            End If
        End If


    End Function

    Private Sub txtFTPAlternateServer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFTPAlternateServer.Validating
        ' Cancel stays False, so focus always moves on; the check only informs the user.
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub txtFTPAlternateUserName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFTPAlternateUserName.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub txtFTPAlternateUserPassword_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFTPAlternateUserPassword.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub frmMainPropertiesFTP_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Not Me.fShown Then
            Me.fShown = True
            ' Puts focus on the FTP port field when the form first appears.
            Me.txtFTPPort.Focus()
        End If
    End Sub

    Private Sub txtFTPPort_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFTPPort.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub txtProxyFTPName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtProxyFTPName.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub txtProxyPort_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtProxyPort.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub txtProxyUser_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtProxyUser.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    Private Sub txtProxyPassword_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtProxyPassword.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub

    ''' <summary>
    ''' With the combo as Control, only the rule pairing the proxy type with the server name runs.
    ''' </summary>
    Private Sub ComboBoxProxyType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBoxProxyType.Validating
        e.Cancel = False
        IsFormValid(sender)
    End Sub
End Class
