<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Licence
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCustomerNo = New System.Windows.Forms.Label
        Me.lblCustomerName = New System.Windows.Forms.Label
        Me.lblCustomerStreet = New System.Windows.Forms.Label
        Me.lblCustomerCountry = New System.Windows.Forms.Label
        Me.lblCustomerCity = New System.Windows.Forms.Label
        Me.lblTermination = New System.Windows.Forms.Label
        Me.lblLicencedStores = New System.Windows.Forms.Label
        Me.lblCustomerZipCode = New System.Windows.Forms.Label
        Me.lblLicencedModules = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(56, 238)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Befristet bis:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(277, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Ort"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(93, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "PLZ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(89, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Land"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(82, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Straße"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(85, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(59, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Kunden-Nr."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(30, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Lizenzierte Stores"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Lizenzierte Moduln:"
        '
        'lblCustomerNo
        '
        Me.lblCustomerNo.AutoSize = True
        Me.lblCustomerNo.Location = New System.Drawing.Point(136, 52)
        Me.lblCustomerNo.Name = "lblCustomerNo"
        Me.lblCustomerNo.Size = New System.Drawing.Size(39, 13)
        Me.lblCustomerNo.TabIndex = 51
        Me.lblCustomerNo.Text = "Label7"
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.Location = New System.Drawing.Point(136, 78)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(39, 13)
        Me.lblCustomerName.TabIndex = 52
        Me.lblCustomerName.Text = "Label7"
        '
        'lblCustomerStreet
        '
        Me.lblCustomerStreet.AutoSize = True
        Me.lblCustomerStreet.Location = New System.Drawing.Point(136, 127)
        Me.lblCustomerStreet.Name = "lblCustomerStreet"
        Me.lblCustomerStreet.Size = New System.Drawing.Size(39, 13)
        Me.lblCustomerStreet.TabIndex = 53
        Me.lblCustomerStreet.Text = "Label7"
        '
        'lblCustomerCountry
        '
        Me.lblCustomerCountry.AutoSize = True
        Me.lblCustomerCountry.Location = New System.Drawing.Point(136, 153)
        Me.lblCustomerCountry.Name = "lblCustomerCountry"
        Me.lblCustomerCountry.Size = New System.Drawing.Size(39, 13)
        Me.lblCustomerCountry.TabIndex = 54
        Me.lblCustomerCountry.Text = "Label7"
        '
        'lblCustomerCity
        '
        Me.lblCustomerCity.AutoSize = True
        Me.lblCustomerCity.Location = New System.Drawing.Point(308, 182)
        Me.lblCustomerCity.Name = "lblCustomerCity"
        Me.lblCustomerCity.Size = New System.Drawing.Size(39, 13)
        Me.lblCustomerCity.TabIndex = 55
        Me.lblCustomerCity.Text = "Label7"
        '
        'lblTermination
        '
        Me.lblTermination.AutoSize = True
        Me.lblTermination.Location = New System.Drawing.Point(136, 238)
        Me.lblTermination.Name = "lblTermination"
        Me.lblTermination.Size = New System.Drawing.Size(39, 13)
        Me.lblTermination.TabIndex = 56
        Me.lblTermination.Text = "Label7"
        '
        'lblLicencedStores
        '
        Me.lblLicencedStores.AutoSize = True
        Me.lblLicencedStores.Location = New System.Drawing.Point(136, 264)
        Me.lblLicencedStores.Name = "lblLicencedStores"
        Me.lblLicencedStores.Size = New System.Drawing.Size(39, 13)
        Me.lblLicencedStores.TabIndex = 57
        Me.lblLicencedStores.Text = "Label7"
        '
        'lblCustomerZipCode
        '
        Me.lblCustomerZipCode.AutoSize = True
        Me.lblCustomerZipCode.Location = New System.Drawing.Point(136, 179)
        Me.lblCustomerZipCode.Name = "lblCustomerZipCode"
        Me.lblCustomerZipCode.Size = New System.Drawing.Size(39, 13)
        Me.lblCustomerZipCode.TabIndex = 58
        Me.lblCustomerZipCode.Text = "Label7"
        '
        'lblLicencedModules
        '
        Me.lblLicencedModules.AutoSize = True
        Me.lblLicencedModules.Location = New System.Drawing.Point(136, 208)
        Me.lblLicencedModules.Name = "lblLicencedModules"
        Me.lblLicencedModules.Size = New System.Drawing.Size(39, 13)
        Me.lblLicencedModules.TabIndex = 59
        Me.lblLicencedModules.Text = "Label7"
        '
        'Licence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(717, 426)
        Me.Controls.Add(Me.lblLicencedModules)
        Me.Controls.Add(Me.lblCustomerZipCode)
        Me.Controls.Add(Me.lblLicencedStores)
        Me.Controls.Add(Me.lblTermination)
        Me.Controls.Add(Me.lblCustomerCity)
        Me.Controls.Add(Me.lblCustomerCountry)
        Me.Controls.Add(Me.lblCustomerStreet)
        Me.Controls.Add(Me.lblCustomerName)
        Me.Controls.Add(Me.lblCustomerNo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Licence"
        Me.Text = "Lizenzinformation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerNo As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerStreet As System.Windows.Forms.Label
    Friend WithEvents lblCustomerCountry As System.Windows.Forms.Label
    Friend WithEvents lblCustomerCity As System.Windows.Forms.Label
    Friend WithEvents lblTermination As System.Windows.Forms.Label
    Friend WithEvents lblLicencedStores As System.Windows.Forms.Label
    Friend WithEvents lblCustomerZipCode As System.Windows.Forms.Label
    Friend WithEvents lblLicencedModules As System.Windows.Forms.Label
End Class
