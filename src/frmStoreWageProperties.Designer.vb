<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreWageProperties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStoreWageProperties))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LabelCashDifferencesViaPettyCash = New System.Windows.Forms.Label()
        Me.chkCashDifferenceViaPettyCash = New System.Windows.Forms.CheckBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnCopyTemplate = New System.Windows.Forms.ToolStripButton()
        Me.txtCashDifference = New System.Windows.Forms.TextBox()
        Me.LabelCashDifferenceAmount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkBookAlways = New System.Windows.Forms.CheckBox()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkPayNightOnHoliday = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPersMapDelete = New System.Windows.Forms.CheckBox()
        Me.cbxPersNoMappingMode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSelectExportPath = New System.Windows.Forms.Button()
        Me.lblExportPath = New System.Windows.Forms.Label()
        Me.txtExportDataPath = New System.Windows.Forms.TextBox()
        Me.lblMandantenNr = New System.Windows.Forms.Label()
        Me.txtMandantenNr = New System.Windows.Forms.TextBox()
        Me.DataGridview1 = New ixnoviaUniversal.DataGridview()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNewTemplate = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteTemplate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparatorWagePettyMappings = New System.Windows.Forms.ToolStripSeparator()
        Me.btnShowWagePettyMappings = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelCashDifferencesViaPettyCash)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkCashDifferenceViaPettyCash)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCashDifference)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelCashDifferenceAmount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkBookAlways)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDummy)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkPayNightOnHoliday)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkPersMapDelete)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbxPersNoMappingMode)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelectExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtExportDataPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblMandantenNr)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMandantenNr)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridview1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1284, 655)
        Me.SplitContainer1.SplitterDistance = 259
        Me.SplitContainer1.TabIndex = 0
        '
        'LabelCashDifferencesViaPettyCash
        '
        Me.LabelCashDifferencesViaPettyCash.AutoSize = True
        Me.LabelCashDifferencesViaPettyCash.Location = New System.Drawing.Point(91, 212)
        Me.LabelCashDifferencesViaPettyCash.Name = "LabelCashDifferencesViaPettyCash"
        Me.LabelCashDifferencesViaPettyCash.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelCashDifferencesViaPettyCash.Size = New System.Drawing.Size(199, 13)
        Me.LabelCashDifferencesViaPettyCash.TabIndex = 32
        Me.LabelCashDifferencesViaPettyCash.Text = "Kassendifferenz über Petty-Cash buchen"
        '
        'chkCashDifferenceViaPettyCash
        '
        Me.chkCashDifferenceViaPettyCash.AutoSize = True
        Me.chkCashDifferenceViaPettyCash.Location = New System.Drawing.Point(318, 212)
        Me.chkCashDifferenceViaPettyCash.Name = "chkCashDifferenceViaPettyCash"
        Me.chkCashDifferenceViaPettyCash.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCashDifferenceViaPettyCash.Size = New System.Drawing.Size(15, 14)
        Me.chkCashDifferenceViaPettyCash.TabIndex = 31
        Me.chkCashDifferenceViaPettyCash.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCopyTemplate})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1284, 25)
        Me.ToolStrip2.TabIndex = 30
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnCopyTemplate
        '
        Me.btnCopyTemplate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopyTemplate.Image = CType(resources.GetObject("btnCopyTemplate.Image"), System.Drawing.Image)
        Me.btnCopyTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopyTemplate.Name = "btnCopyTemplate"
        Me.btnCopyTemplate.Size = New System.Drawing.Size(23, 22)
        Me.btnCopyTemplate.Text = "ToolStripButton1"
        Me.btnCopyTemplate.ToolTipText = "Einstellungen und Lohnbuchungsvorlagen von anderem Store kopieren"
        '
        'txtCashDifference
        '
        Me.txtCashDifference.Location = New System.Drawing.Point(318, 232)
        Me.txtCashDifference.Name = "txtCashDifference"
        Me.txtCashDifference.Size = New System.Drawing.Size(44, 20)
        Me.txtCashDifference.TabIndex = 7
        Me.txtCashDifference.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCashDifferenceAmount
        '
        Me.LabelCashDifferenceAmount.AutoSize = True
        Me.LabelCashDifferenceAmount.Location = New System.Drawing.Point(17, 235)
        Me.LabelCashDifferenceAmount.Name = "LabelCashDifferenceAmount"
        Me.LabelCashDifferenceAmount.Size = New System.Drawing.Size(272, 13)
        Me.LabelCashDifferenceAmount.TabIndex = 29
        Me.LabelCashDifferenceAmount.Text = "kleinste Kassendifferenz pro Tag, die berücksichtigt wird"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(278, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Stempelzeiten auch außerhalb Ein/Austrittsdatum buchen"
        '
        'chkBookAlways
        '
        Me.chkBookAlways.AutoSize = True
        Me.chkBookAlways.Location = New System.Drawing.Point(318, 189)
        Me.chkBookAlways.Name = "chkBookAlways"
        Me.chkBookAlways.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkBookAlways.Size = New System.Drawing.Size(15, 14)
        Me.chkBookAlways.TabIndex = 6
        Me.chkBookAlways.UseVisualStyleBackColor = True
        '
        'txtDummy
        '
        Me.txtDummy.Location = New System.Drawing.Point(1093, 51)
        Me.txtDummy.Name = "txtDummy"
        Me.txtDummy.Size = New System.Drawing.Size(0, 20)
        Me.txtDummy.TabIndex = 25
        Me.txtDummy.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(142, 166)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Nachtzuschlag an Feiertagen"
        '
        'chkPayNightOnHoliday
        '
        Me.chkPayNightOnHoliday.AutoSize = True
        Me.chkPayNightOnHoliday.Location = New System.Drawing.Point(318, 166)
        Me.chkPayNightOnHoliday.Name = "chkPayNightOnHoliday"
        Me.chkPayNightOnHoliday.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkPayNightOnHoliday.Size = New System.Drawing.Size(15, 14)
        Me.chkPayNightOnHoliday.TabIndex = 5
        Me.chkPayNightOnHoliday.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(254, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Pers. Nr. Umschlüsselungstabelle vor Import löschen"
        '
        'chkPersMapDelete
        '
        Me.chkPersMapDelete.AutoSize = True
        Me.chkPersMapDelete.Location = New System.Drawing.Point(318, 142)
        Me.chkPersMapDelete.Name = "chkPersMapDelete"
        Me.chkPersMapDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkPersMapDelete.Size = New System.Drawing.Size(15, 14)
        Me.chkPersMapDelete.TabIndex = 4
        Me.chkPersMapDelete.UseVisualStyleBackColor = True
        '
        'cbxPersNoMappingMode
        '
        Me.cbxPersNoMappingMode.FormattingEnabled = True
        Me.cbxPersNoMappingMode.Location = New System.Drawing.Point(318, 106)
        Me.cbxPersNoMappingMode.Name = "cbxPersNoMappingMode"
        Me.cbxPersNoMappingMode.Size = New System.Drawing.Size(412, 21)
        Me.cbxPersNoMappingMode.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(144, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Personal-Nr. Umschlüsselung"
        '
        'btnSelectExportPath
        '
        Me.btnSelectExportPath.CausesValidation = False
        Me.btnSelectExportPath.Image = CType(resources.GetObject("btnSelectExportPath.Image"), System.Drawing.Image)
        Me.btnSelectExportPath.Location = New System.Drawing.Point(1003, 60)
        Me.btnSelectExportPath.Name = "btnSelectExportPath"
        Me.btnSelectExportPath.Size = New System.Drawing.Size(26, 26)
        Me.btnSelectExportPath.TabIndex = 2
        Me.btnSelectExportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectExportPath.UseVisualStyleBackColor = True
        '
        'lblExportPath
        '
        Me.lblExportPath.AutoSize = True
        Me.lblExportPath.Location = New System.Drawing.Point(194, 71)
        Me.lblExportPath.Name = "lblExportPath"
        Me.lblExportPath.Size = New System.Drawing.Size(94, 13)
        Me.lblExportPath.TabIndex = 18
        Me.lblExportPath.Text = "Export-Verzeichnis"
        '
        'txtExportDataPath
        '
        Me.txtExportDataPath.Location = New System.Drawing.Point(318, 64)
        Me.txtExportDataPath.Name = "txtExportDataPath"
        Me.txtExportDataPath.Size = New System.Drawing.Size(679, 20)
        Me.txtExportDataPath.TabIndex = 1
        '
        'lblMandantenNr
        '
        Me.lblMandantenNr.AutoSize = True
        Me.lblMandantenNr.Location = New System.Drawing.Point(213, 41)
        Me.lblMandantenNr.Name = "lblMandantenNr"
        Me.lblMandantenNr.Size = New System.Drawing.Size(75, 13)
        Me.lblMandantenNr.TabIndex = 10
        Me.lblMandantenNr.Text = "Mandanten-Nr"
        Me.lblMandantenNr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMandantenNr
        '
        Me.txtMandantenNr.Location = New System.Drawing.Point(318, 38)
        Me.txtMandantenNr.Name = "txtMandantenNr"
        Me.txtMandantenNr.Size = New System.Drawing.Size(100, 20)
        Me.txtMandantenNr.TabIndex = 0
        '
        'DataGridview1
        '
        Me.DataGridview1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridview1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridview1.Name = "DataGridview1"
        Me.DataGridview1.Size = New System.Drawing.Size(1284, 367)
        Me.DataGridview1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.btnNewTemplate, Me.btnDeleteTemplate, Me.ToolStripSeparatorWagePettyMappings, Me.btnShowWagePettyMappings})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1284, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripLabel1.Text = "Lohnbuchungsvorlagen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNewTemplate
        '
        Me.btnNewTemplate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewTemplate.Image = CType(resources.GetObject("btnNewTemplate.Image"), System.Drawing.Image)
        Me.btnNewTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewTemplate.Name = "btnNewTemplate"
        Me.btnNewTemplate.Size = New System.Drawing.Size(23, 22)
        Me.btnNewTemplate.Text = "ToolStripButton1"
        Me.btnNewTemplate.ToolTipText = "Neue Lohnbuchungsvorlage anlegen"
        '
        'btnDeleteTemplate
        '
        Me.btnDeleteTemplate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteTemplate.Image = CType(resources.GetObject("btnDeleteTemplate.Image"), System.Drawing.Image)
        Me.btnDeleteTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteTemplate.Name = "btnDeleteTemplate"
        Me.btnDeleteTemplate.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteTemplate.Text = "btnDeleteTemplate"
        Me.btnDeleteTemplate.ToolTipText = "Aktuelle Lohnbuchungsvorlage löschen"
        '
        'ToolStripSeparatorWagePettyMappings
        '
        Me.ToolStripSeparatorWagePettyMappings.Name = "ToolStripSeparatorWagePettyMappings"
        Me.ToolStripSeparatorWagePettyMappings.Size = New System.Drawing.Size(6, 25)
        '
        'btnShowWagePettyMappings
        '
        Me.btnShowWagePettyMappings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowWagePettyMappings.Image = My.Resources.Resources.TableHS
        Me.btnShowWagePettyMappings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowWagePettyMappings.Name = "btnShowWagePettyMappings"
        Me.btnShowWagePettyMappings.Size = New System.Drawing.Size(23, 22)
        Me.btnShowWagePettyMappings.Text = "ToolStripButton1"
        Me.btnShowWagePettyMappings.ToolTipText = "Zuordnung von Zahlungsarten zu Arbeitsschlüsseln"
        '
        'frmStoreWageProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 655)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmStoreWageProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Lohn - Einstellungen"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblMandantenNr As System.Windows.Forms.Label
    Friend WithEvents txtMandantenNr As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectExportPath As System.Windows.Forms.Button
    Friend WithEvents lblExportPath As System.Windows.Forms.Label
    Friend WithEvents txtExportDataPath As System.Windows.Forms.TextBox
    Friend WithEvents cbxPersNoMappingMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkPersMapDelete As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPayNightOnHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkBookAlways As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridview1 As ixnoviaUniversal.DataGridview
    Friend WithEvents btnShowWagePettyMappings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparatorWagePettyMappings As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtCashDifference As System.Windows.Forms.TextBox
    Friend WithEvents LabelCashDifferenceAmount As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCopyTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelCashDifferencesViaPettyCash As System.Windows.Forms.Label
    Friend WithEvents chkCashDifferenceViaPettyCash As System.Windows.Forms.CheckBox
End Class
