<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainPropertiesFTP
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.txtProxyFTPName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtProxyUser = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtProxyPort = New System.Windows.Forms.TextBox()
        Me.txtFTPPort = New System.Windows.Forms.TextBox()
        Me.lblDatevBeraterNr = New System.Windows.Forms.Label()
        Me.lblDatevNetUserName = New System.Windows.Forms.Label()
        Me.txtProxyPassword = New System.Windows.Forms.TextBox()
        Me.lblDatevNetPassword = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtFTPAlternateServer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFTPAlternateUserPassword = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFTPAlternateUserName = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxProxyType = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(508, 401)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 0
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'txtProxyFTPName
        '
        Me.txtProxyFTPName.Location = New System.Drawing.Point(163, 56)
        Me.txtProxyFTPName.Name = "txtProxyFTPName"
        Me.txtProxyFTPName.Size = New System.Drawing.Size(448, 20)
        Me.txtProxyFTPName.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Proxy-SFTP-Server"
        '
        'txtProxyUser
        '
        Me.txtProxyUser.Location = New System.Drawing.Point(163, 109)
        Me.txtProxyUser.Name = "txtProxyUser"
        Me.txtProxyUser.Size = New System.Drawing.Size(100, 20)
        Me.txtProxyUser.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(77, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "SFTP-Port"
        '
        'txtProxyPort
        '
        Me.txtProxyPort.Location = New System.Drawing.Point(163, 82)
        Me.txtProxyPort.Name = "txtProxyPort"
        Me.txtProxyPort.Size = New System.Drawing.Size(100, 20)
        Me.txtProxyPort.TabIndex = 5
        '
        'txtFTPPort
        '
        Me.txtFTPPort.Location = New System.Drawing.Point(163, 56)
        Me.txtFTPPort.Name = "txtFTPPort"
        Me.txtFTPPort.Size = New System.Drawing.Size(100, 20)
        Me.txtFTPPort.TabIndex = 2
        '
        'lblDatevBeraterNr
        '
        Me.lblDatevBeraterNr.AutoSize = True
        Me.lblDatevBeraterNr.Location = New System.Drawing.Point(47, 85)
        Me.lblDatevBeraterNr.Name = "lblDatevBeraterNr"
        Me.lblDatevBeraterNr.Size = New System.Drawing.Size(85, 13)
        Me.lblDatevBeraterNr.TabIndex = 32
        Me.lblDatevBeraterNr.Text = "Proxy-SFTP-Port"
        '
        'lblDatevNetUserName
        '
        Me.lblDatevNetUserName.AutoSize = True
        Me.lblDatevNetUserName.Location = New System.Drawing.Point(29, 112)
        Me.lblDatevNetUserName.Name = "lblDatevNetUserName"
        Me.lblDatevNetUserName.Size = New System.Drawing.Size(104, 13)
        Me.lblDatevNetUserName.TabIndex = 33
        Me.lblDatevNetUserName.Text = "Proxy-Benutzername"
        '
        'txtProxyPassword
        '
        Me.txtProxyPassword.Location = New System.Drawing.Point(163, 135)
        Me.txtProxyPassword.Name = "txtProxyPassword"
        Me.txtProxyPassword.Size = New System.Drawing.Size(100, 20)
        Me.txtProxyPassword.TabIndex = 7
        Me.txtProxyPassword.UseSystemPasswordChar = True
        '
        'lblDatevNetPassword
        '
        Me.lblDatevNetPassword.AutoSize = True
        Me.lblDatevNetPassword.Location = New System.Drawing.Point(52, 138)
        Me.lblDatevNetPassword.Name = "lblDatevNetPassword"
        Me.lblDatevNetPassword.Size = New System.Drawing.Size(81, 13)
        Me.lblDatevNetPassword.TabIndex = 35
        Me.lblDatevNetPassword.Text = "Proxy-Kennwort"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtFTPAlternateServer)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFTPAlternateUserPassword)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtFTPAlternateUserName)
        Me.GroupBox1.Controls.Add(Me.txtFTPPort)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(642, 156)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Standard SFTP"
        '
        'txtFTPAlternateServer
        '
        Me.txtFTPAlternateServer.Location = New System.Drawing.Point(163, 29)
        Me.txtFTPAlternateServer.Name = "txtFTPAlternateServer"
        Me.txtFTPAlternateServer.Size = New System.Drawing.Size(448, 20)
        Me.txtFTPAlternateServer.TabIndex = 44
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Kennwort"
        '
        'txtFTPAlternateUserPassword
        '
        Me.txtFTPAlternateUserPassword.Location = New System.Drawing.Point(163, 108)
        Me.txtFTPAlternateUserPassword.Name = "txtFTPAlternateUserPassword"
        Me.txtFTPAlternateUserPassword.Size = New System.Drawing.Size(100, 20)
        Me.txtFTPAlternateUserPassword.TabIndex = 47
        Me.txtFTPAlternateUserPassword.UseSystemPasswordChar = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 13)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Alternativer-SFTP-Server"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(57, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Benutzername"
        '
        'txtFTPAlternateUserName
        '
        Me.txtFTPAlternateUserName.Location = New System.Drawing.Point(163, 82)
        Me.txtFTPAlternateUserName.Name = "txtFTPAlternateUserName"
        Me.txtFTPAlternateUserName.Size = New System.Drawing.Size(100, 20)
        Me.txtFTPAlternateUserName.TabIndex = 46
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBoxProxyType)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtProxyFTPName)
        Me.GroupBox2.Controls.Add(Me.lblDatevNetPassword)
        Me.GroupBox2.Controls.Add(Me.txtProxyPassword)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lblDatevNetUserName)
        Me.GroupBox2.Controls.Add(Me.txtProxyUser)
        Me.GroupBox2.Controls.Add(Me.lblDatevBeraterNr)
        Me.GroupBox2.Controls.Add(Me.txtProxyPort)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(642, 178)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SFTP via Proxy-Server"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(77, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Proxy-Typ"
        '
        'ComboBoxProxyType
        '
        Me.ComboBoxProxyType.FormattingEnabled = True
        Me.ComboBoxProxyType.Location = New System.Drawing.Point(163, 29)
        Me.ComboBoxProxyType.Name = "ComboBoxProxyType"
        Me.ComboBoxProxyType.Size = New System.Drawing.Size(147, 21)
        Me.ComboBoxProxyType.TabIndex = 45
        '
        'frmMainPropertiesFTP
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(674, 448)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainPropertiesFTP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Erweiterte SFTP-Einstellungen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents txtProxyFTPName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProxyUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents txtFTPPort As System.Windows.Forms.TextBox
    Friend WithEvents lblDatevBeraterNr As System.Windows.Forms.Label
    Friend WithEvents lblDatevNetUserName As System.Windows.Forms.Label
    Friend WithEvents txtProxyPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblDatevNetPassword As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFTPAlternateServer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFTPAlternateUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFTPAlternateUserName As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxProxyType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
