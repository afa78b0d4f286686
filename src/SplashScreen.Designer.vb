<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.components = New System.ComponentModel.Container()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblSerialNo = New System.Windows.Forms.Label()
        Me.lblProgrammVersion = New System.Windows.Forms.Label()
        Me.lblDataBaseVersion = New System.Windows.Forms.Label()
        Me.lblInfoLine1 = New System.Windows.Forms.Label()
        Me.lblInfoLine2 = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CloseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblProductName.Location = New System.Drawing.Point(15, 12)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(0, 13)
        Me.lblProductName.TabIndex = 0
        '
        'lblSerialNo
        '
        Me.lblSerialNo.AutoSize = True
        Me.lblSerialNo.Location = New System.Drawing.Point(15, 45)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(0, 13)
        Me.lblSerialNo.TabIndex = 1
        '
        'lblProgrammVersion
        '
        Me.lblProgrammVersion.AutoSize = True
        Me.lblProgrammVersion.Location = New System.Drawing.Point(15, 68)
        Me.lblProgrammVersion.Name = "lblProgrammVersion"
        Me.lblProgrammVersion.Size = New System.Drawing.Size(0, 13)
        Me.lblProgrammVersion.TabIndex = 2
        '
        'lblDataBaseVersion
        '
        Me.lblDataBaseVersion.AutoSize = True
        Me.lblDataBaseVersion.Location = New System.Drawing.Point(15, 91)
        Me.lblDataBaseVersion.Name = "lblDataBaseVersion"
        Me.lblDataBaseVersion.Size = New System.Drawing.Size(0, 13)
        Me.lblDataBaseVersion.TabIndex = 3
        '
        'lblInfoLine1
        '
        Me.lblInfoLine1.AutoSize = True
        Me.lblInfoLine1.Location = New System.Drawing.Point(15, 114)
        Me.lblInfoLine1.Name = "lblInfoLine1"
        Me.lblInfoLine1.Size = New System.Drawing.Size(0, 13)
        Me.lblInfoLine1.TabIndex = 4
        '
        'lblInfoLine2
        '
        Me.lblInfoLine2.AutoSize = True
        Me.lblInfoLine2.Location = New System.Drawing.Point(15, 137)
        Me.lblInfoLine2.Name = "lblInfoLine2"
        Me.lblInfoLine2.Size = New System.Drawing.Size(0, 13)
        Me.lblInfoLine2.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(297, 166)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'SplashScreen
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(384, 201)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.lblSerialNo)
        Me.Controls.Add(Me.lblProgrammVersion)
        Me.Controls.Add(Me.lblDataBaseVersion)
        Me.Controls.Add(Me.lblInfoLine1)
        Me.Controls.Add(Me.lblInfoLine2)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblSerialNo As System.Windows.Forms.Label
    Friend WithEvents lblProgrammVersion As System.Windows.Forms.Label
    Friend WithEvents lblDataBaseVersion As System.Windows.Forms.Label
    Friend WithEvents lblInfoLine1 As System.Windows.Forms.Label
    Friend WithEvents lblInfoLine2 As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents CloseTimer As System.Windows.Forms.Timer
End Class
