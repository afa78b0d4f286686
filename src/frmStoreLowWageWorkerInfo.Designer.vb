<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreLowWageWorkerInfo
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.LblMaxMonthWage = New System.Windows.Forms.Label()
        Me.LblHourlyWage = New System.Windows.Forms.Label()
        Me.lblWorkingHours = New System.Windows.Forms.Label()
        Me.lblCurrentMonthWage = New System.Windows.Forms.Label()
        Me.LblOverPayment = New System.Windows.Forms.Label()
        Me.LbLMaxAllowedWorkingHours = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMonthlyWageAllowed = New System.Windows.Forms.Label()
        Me.LblOverHours = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(453, 457)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(227, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Gesetzlich zulässiges Höchstgehalt pro Monat:"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Aktuelles Gehalt pro Monat:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Aktueller Stundenlohn:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Anzahl geleistete Stunden:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 242)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Überzahlung:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 161)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Maximal zulässige Stunden:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 282)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Bemerkungen:"
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(31, 305)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(488, 138)
        Me.lblRemarks.TabIndex = 9
        Me.lblRemarks.Text = "Label9"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(32, 18)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(13, 13)
        Me.lblName.TabIndex = 10
        Me.lblName.Text = "x"
        '
        'LblMaxMonthWage
        '
        Me.LblMaxMonthWage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaxMonthWage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblMaxMonthWage.Location = New System.Drawing.Point(270, 43)
        Me.LblMaxMonthWage.Name = "LblMaxMonthWage"
        Me.LblMaxMonthWage.Size = New System.Drawing.Size(86, 13)
        Me.LblMaxMonthWage.TabIndex = 11
        Me.LblMaxMonthWage.Text = "0"
        Me.LblMaxMonthWage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHourlyWage
        '
        Me.LblHourlyWage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHourlyWage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblHourlyWage.Location = New System.Drawing.Point(270, 74)
        Me.LblHourlyWage.Name = "LblHourlyWage"
        Me.LblHourlyWage.Size = New System.Drawing.Size(86, 13)
        Me.LblHourlyWage.TabIndex = 12
        Me.LblHourlyWage.Text = "0"
        Me.LblHourlyWage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWorkingHours
        '
        Me.lblWorkingHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkingHours.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblWorkingHours.Location = New System.Drawing.Point(270, 96)
        Me.lblWorkingHours.Name = "lblWorkingHours"
        Me.lblWorkingHours.Size = New System.Drawing.Size(86, 13)
        Me.lblWorkingHours.TabIndex = 13
        Me.lblWorkingHours.Text = "0"
        Me.lblWorkingHours.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrentMonthWage
        '
        Me.lblCurrentMonthWage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentMonthWage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCurrentMonthWage.Location = New System.Drawing.Point(270, 119)
        Me.lblCurrentMonthWage.Name = "lblCurrentMonthWage"
        Me.lblCurrentMonthWage.Size = New System.Drawing.Size(86, 13)
        Me.lblCurrentMonthWage.TabIndex = 14
        Me.lblCurrentMonthWage.Text = "0"
        Me.lblCurrentMonthWage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOverPayment
        '
        Me.LblOverPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOverPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblOverPayment.Location = New System.Drawing.Point(270, 242)
        Me.LblOverPayment.Name = "LblOverPayment"
        Me.LblOverPayment.Size = New System.Drawing.Size(86, 13)
        Me.LblOverPayment.TabIndex = 15
        Me.LblOverPayment.Text = "0"
        Me.LblOverPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbLMaxAllowedWorkingHours
        '
        Me.LbLMaxAllowedWorkingHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLMaxAllowedWorkingHours.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbLMaxAllowedWorkingHours.Location = New System.Drawing.Point(271, 161)
        Me.LbLMaxAllowedWorkingHours.Name = "LbLMaxAllowedWorkingHours"
        Me.LbLMaxAllowedWorkingHours.Size = New System.Drawing.Size(86, 13)
        Me.LbLMaxAllowedWorkingHours.TabIndex = 16
        Me.LbLMaxAllowedWorkingHours.Text = "0"
        Me.LbLMaxAllowedWorkingHours.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 217)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Maximal zulässiges Gehalt:"
        '
        'lblMonthlyWageAllowed
        '
        Me.lblMonthlyWageAllowed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthlyWageAllowed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMonthlyWageAllowed.Location = New System.Drawing.Point(270, 217)
        Me.lblMonthlyWageAllowed.Name = "lblMonthlyWageAllowed"
        Me.lblMonthlyWageAllowed.Size = New System.Drawing.Size(86, 13)
        Me.lblMonthlyWageAllowed.TabIndex = 18
        Me.lblMonthlyWageAllowed.Text = "0"
        Me.lblMonthlyWageAllowed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOverHours
        '
        Me.LblOverHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOverHours.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblOverHours.Location = New System.Drawing.Point(271, 187)
        Me.LblOverHours.Name = "LblOverHours"
        Me.LblOverHours.Size = New System.Drawing.Size(86, 13)
        Me.LblOverHours.TabIndex = 20
        Me.LblOverHours.Text = "0"
        Me.LblOverHours.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 187)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Zuviel geleistete Stunden:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(362, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "€"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(362, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "€"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(362, 217)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "€"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(362, 242)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "€"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(362, 187)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Std."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(363, 161)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Std."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(362, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Std."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(362, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "€/Std."
        '
        'frmStoreLowWageWorkerInfo
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 504)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LblOverHours)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblMonthlyWageAllowed)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LbLMaxAllowedWorkingHours)
        Me.Controls.Add(Me.LblOverPayment)
        Me.Controls.Add(Me.lblCurrentMonthWage)
        Me.Controls.Add(Me.lblWorkingHours)
        Me.Controls.Add(Me.LblHourlyWage)
        Me.Controls.Add(Me.LblMaxMonthWage)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblRemarks)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStoreLowWageWorkerInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Information zu geringfügig beschäftigtem Arbeitnehmer"
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblHourlyWage As System.Windows.Forms.Label
    Friend WithEvents LblMaxMonthWage As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents lblCurrentMonthWage As System.Windows.Forms.Label
    Friend WithEvents lblWorkingHours As System.Windows.Forms.Label
    Friend WithEvents LbLMaxAllowedWorkingHours As System.Windows.Forms.Label
    Friend WithEvents LblOverPayment As System.Windows.Forms.Label
    Friend WithEvents lblMonthlyWageAllowed As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblOverHours As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

End Class
