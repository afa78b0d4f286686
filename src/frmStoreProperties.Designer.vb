<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreProperties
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
        Me.lblStoreNo = New System.Windows.Forms.Label()
        Me.txtStoreNo = New System.Windows.Forms.TextBox()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.txtPeriod = New System.Windows.Forms.TextBox()
        Me.lblFFWINVersion = New System.Windows.Forms.Label()
        Me.txtFFWINVersion = New System.Windows.Forms.TextBox()
        Me.lblStoreName = New System.Windows.Forms.Label()
        Me.txtStoreName = New System.Windows.Forms.TextBox()
        Me.lblStoreTelephone = New System.Windows.Forms.Label()
        Me.txtStoreTelephone = New System.Windows.Forms.TextBox()
        Me.lblStoreCostCenter = New System.Windows.Forms.Label()
        Me.txtStoreCostCenter = New System.Windows.Forms.TextBox()
        Me.lblStoreCostUnit = New System.Windows.Forms.Label()
        Me.txtStoreCostUnit = New System.Windows.Forms.TextBox()
        Me.lblCostCenterCircleNo = New System.Windows.Forms.Label()
        Me.txtCostCenterCircleNo = New System.Windows.Forms.TextBox()
        Me.lblGlobalCallAllowed = New System.Windows.Forms.Label()
        Me.chkGlobalCallAllowed = New System.Windows.Forms.CheckBox()
        Me.lblWithOutCash = New System.Windows.Forms.Label()
        Me.chkWithOutCash = New System.Windows.Forms.CheckBox()
        Me.lblWithoutWage = New System.Windows.Forms.Label()
        Me.chkWithoutWage = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblStoreNo
        '
        Me.lblStoreNo.Location = New System.Drawing.Point(13, 38)
        Me.lblStoreNo.Name = "lblStoreNo"
        Me.lblStoreNo.Size = New System.Drawing.Size(150, 13)
        Me.lblStoreNo.TabIndex = 40
        Me.lblStoreNo.Text = "Store-Nr."
        Me.lblStoreNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStoreNo
        '
        Me.txtStoreNo.Location = New System.Drawing.Point(175, 35)
        Me.txtStoreNo.Name = "txtStoreNo"
        Me.txtStoreNo.ReadOnly = True
        Me.txtStoreNo.Size = New System.Drawing.Size(100, 20)
        Me.txtStoreNo.TabIndex = 20
        Me.txtStoreNo.TabStop = False
        '
        'lblPeriod
        '
        Me.lblPeriod.Location = New System.Drawing.Point(13, 64)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(150, 13)
        Me.lblPeriod.TabIndex = 41
        Me.lblPeriod.Text = "Abrechnungszeitraum"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPeriod
        '
        Me.txtPeriod.Location = New System.Drawing.Point(175, 61)
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.ReadOnly = True
        Me.txtPeriod.Size = New System.Drawing.Size(100, 20)
        Me.txtPeriod.TabIndex = 21
        Me.txtPeriod.TabStop = False
        '
        'lblFFWINVersion
        '
        Me.lblFFWINVersion.Location = New System.Drawing.Point(13, 90)
        Me.lblFFWINVersion.Name = "lblFFWINVersion"
        Me.lblFFWINVersion.Size = New System.Drawing.Size(150, 13)
        Me.lblFFWINVersion.TabIndex = 42
        Me.lblFFWINVersion.Text = "FFWIN-Version"
        Me.lblFFWINVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFFWINVersion
        '
        Me.txtFFWINVersion.Location = New System.Drawing.Point(175, 87)
        Me.txtFFWINVersion.Name = "txtFFWINVersion"
        Me.txtFFWINVersion.ReadOnly = True
        Me.txtFFWINVersion.Size = New System.Drawing.Size(100, 20)
        Me.txtFFWINVersion.TabIndex = 22
        Me.txtFFWINVersion.TabStop = False
        '
        'lblStoreName
        '
        Me.lblStoreName.Location = New System.Drawing.Point(13, 116)
        Me.lblStoreName.Name = "lblStoreName"
        Me.lblStoreName.Size = New System.Drawing.Size(150, 13)
        Me.lblStoreName.TabIndex = 43
        Me.lblStoreName.Text = "Store-Bezeichnung"
        Me.lblStoreName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStoreName
        '
        Me.txtStoreName.Location = New System.Drawing.Point(175, 113)
        Me.txtStoreName.Name = "txtStoreName"
        Me.txtStoreName.Size = New System.Drawing.Size(300, 20)
        Me.txtStoreName.TabIndex = 0
        '
        'lblStoreTelephone
        '
        Me.lblStoreTelephone.Location = New System.Drawing.Point(13, 142)
        Me.lblStoreTelephone.Name = "lblStoreTelephone"
        Me.lblStoreTelephone.Size = New System.Drawing.Size(150, 13)
        Me.lblStoreTelephone.TabIndex = 44
        Me.lblStoreTelephone.Text = "Telefon"
        Me.lblStoreTelephone.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStoreTelephone
        '
        Me.txtStoreTelephone.Location = New System.Drawing.Point(175, 139)
        Me.txtStoreTelephone.Name = "txtStoreTelephone"
        Me.txtStoreTelephone.Size = New System.Drawing.Size(150, 20)
        Me.txtStoreTelephone.TabIndex = 1
        '
        'lblStoreCostCenter
        '
        Me.lblStoreCostCenter.Location = New System.Drawing.Point(13, 168)
        Me.lblStoreCostCenter.Name = "lblStoreCostCenter"
        Me.lblStoreCostCenter.Size = New System.Drawing.Size(150, 13)
        Me.lblStoreCostCenter.TabIndex = 45
        Me.lblStoreCostCenter.Text = "Kostenstelle"
        Me.lblStoreCostCenter.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStoreCostCenter
        '
        Me.txtStoreCostCenter.Location = New System.Drawing.Point(175, 165)
        Me.txtStoreCostCenter.Name = "txtStoreCostCenter"
        Me.txtStoreCostCenter.Size = New System.Drawing.Size(100, 20)
        Me.txtStoreCostCenter.TabIndex = 2
        '
        'lblStoreCostUnit
        '
        Me.lblStoreCostUnit.Location = New System.Drawing.Point(13, 194)
        Me.lblStoreCostUnit.Name = "lblStoreCostUnit"
        Me.lblStoreCostUnit.Size = New System.Drawing.Size(150, 13)
        Me.lblStoreCostUnit.TabIndex = 46
        Me.lblStoreCostUnit.Text = "Kostenträger"
        Me.lblStoreCostUnit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStoreCostUnit
        '
        Me.txtStoreCostUnit.Location = New System.Drawing.Point(175, 191)
        Me.txtStoreCostUnit.Name = "txtStoreCostUnit"
        Me.txtStoreCostUnit.Size = New System.Drawing.Size(100, 20)
        Me.txtStoreCostUnit.TabIndex = 3
        '
        'lblCostCenterCircleNo
        '
        Me.lblCostCenterCircleNo.Location = New System.Drawing.Point(13, 220)
        Me.lblCostCenterCircleNo.Name = "lblCostCenterCircleNo"
        Me.lblCostCenterCircleNo.Size = New System.Drawing.Size(150, 13)
        Me.lblCostCenterCircleNo.TabIndex = 47
        Me.lblCostCenterCircleNo.Text = "Kostenstellenkreis"
        Me.lblCostCenterCircleNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCostCenterCircleNo
        '
        Me.txtCostCenterCircleNo.Location = New System.Drawing.Point(175, 217)
        Me.txtCostCenterCircleNo.Name = "txtCostCenterCircleNo"
        Me.txtCostCenterCircleNo.Size = New System.Drawing.Size(36, 20)
        Me.txtCostCenterCircleNo.TabIndex = 4
        '
        'lblGlobalCallAllowed
        '
        Me.lblGlobalCallAllowed.Location = New System.Drawing.Point(13, 246)
        Me.lblGlobalCallAllowed.Name = "lblGlobalCallAllowed"
        Me.lblGlobalCallAllowed.Size = New System.Drawing.Size(150, 13)
        Me.lblGlobalCallAllowed.TabIndex = 48
        Me.lblGlobalCallAllowed.Text = "Sammelabruf erlaubt"
        Me.lblGlobalCallAllowed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkGlobalCallAllowed
        '
        Me.chkGlobalCallAllowed.AutoSize = True
        Me.chkGlobalCallAllowed.Location = New System.Drawing.Point(175, 246)
        Me.chkGlobalCallAllowed.Name = "chkGlobalCallAllowed"
        Me.chkGlobalCallAllowed.Size = New System.Drawing.Size(15, 14)
        Me.chkGlobalCallAllowed.TabIndex = 5
        Me.chkGlobalCallAllowed.UseVisualStyleBackColor = True
        '
        'lblWithOutCash
        '
        Me.lblWithOutCash.Location = New System.Drawing.Point(13, 269)
        Me.lblWithOutCash.Name = "lblWithOutCash"
        Me.lblWithOutCash.Size = New System.Drawing.Size(150, 13)
        Me.lblWithOutCash.TabIndex = 49
        Me.lblWithOutCash.Text = "Ohne Kassendaten"
        Me.lblWithOutCash.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkWithOutCash
        '
        Me.chkWithOutCash.AutoSize = True
        Me.chkWithOutCash.Location = New System.Drawing.Point(175, 269)
        Me.chkWithOutCash.Name = "chkWithOutCash"
        Me.chkWithOutCash.Size = New System.Drawing.Size(15, 14)
        Me.chkWithOutCash.TabIndex = 6
        Me.chkWithOutCash.UseVisualStyleBackColor = True
        '
        'lblWithoutWage
        '
        Me.lblWithoutWage.Location = New System.Drawing.Point(13, 292)
        Me.lblWithoutWage.Name = "lblWithoutWage"
        Me.lblWithoutWage.Size = New System.Drawing.Size(150, 13)
        Me.lblWithoutWage.TabIndex = 50
        Me.lblWithoutWage.Text = "Ohne Lohndaten"
        Me.lblWithoutWage.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkWithoutWage
        '
        Me.chkWithoutWage.AutoSize = True
        Me.chkWithoutWage.Location = New System.Drawing.Point(175, 292)
        Me.chkWithoutWage.Name = "chkWithoutWage"
        Me.chkWithoutWage.Size = New System.Drawing.Size(15, 14)
        Me.chkWithoutWage.TabIndex = 7
        Me.chkWithoutWage.UseVisualStyleBackColor = True
        '
        'frmStoreProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 332)
        Me.Controls.Add(Me.txtStoreNo)
        Me.Controls.Add(Me.lblStoreNo)
        Me.Controls.Add(Me.txtPeriod)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.txtFFWINVersion)
        Me.Controls.Add(Me.lblFFWINVersion)
        Me.Controls.Add(Me.txtStoreName)
        Me.Controls.Add(Me.lblStoreName)
        Me.Controls.Add(Me.txtStoreTelephone)
        Me.Controls.Add(Me.lblStoreTelephone)
        Me.Controls.Add(Me.txtStoreCostCenter)
        Me.Controls.Add(Me.lblStoreCostCenter)
        Me.Controls.Add(Me.txtStoreCostUnit)
        Me.Controls.Add(Me.lblStoreCostUnit)
        Me.Controls.Add(Me.txtCostCenterCircleNo)
        Me.Controls.Add(Me.lblCostCenterCircleNo)
        Me.Controls.Add(Me.chkGlobalCallAllowed)
        Me.Controls.Add(Me.lblGlobalCallAllowed)
        Me.Controls.Add(Me.chkWithOutCash)
        Me.Controls.Add(Me.lblWithOutCash)
        Me.Controls.Add(Me.chkWithoutWage)
        Me.Controls.Add(Me.lblWithoutWage)
        Me.Name = "frmStoreProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Store - Einstellungen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblStoreNo As Label
    Friend WithEvents txtStoreNo As TextBox
    Friend WithEvents lblPeriod As Label
    Friend WithEvents txtPeriod As TextBox
    Friend WithEvents lblFFWINVersion As Label
    Friend WithEvents txtFFWINVersion As TextBox
    Friend WithEvents lblStoreName As Label
    Friend WithEvents txtStoreName As TextBox
    Friend WithEvents lblStoreTelephone As Label
    Friend WithEvents txtStoreTelephone As TextBox
    Friend WithEvents lblStoreCostCenter As Label
    Friend WithEvents txtStoreCostCenter As TextBox
    Friend WithEvents lblStoreCostUnit As Label
    Friend WithEvents txtStoreCostUnit As TextBox
    Friend WithEvents lblCostCenterCircleNo As Label
    Friend WithEvents txtCostCenterCircleNo As TextBox
    Friend WithEvents lblGlobalCallAllowed As Label
    Friend WithEvents chkGlobalCallAllowed As CheckBox
    Friend WithEvents lblWithOutCash As Label
    Friend WithEvents chkWithOutCash As CheckBox
    Friend WithEvents lblWithoutWage As Label
    Friend WithEvents chkWithoutWage As CheckBox
End Class
