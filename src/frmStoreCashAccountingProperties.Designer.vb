<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreCashAccountingProperties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStoreCashAccountingProperties))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblUseDatevCSVFile = New System.Windows.Forms.Label()
        Me.chkUseDatevCSVFile = New System.Windows.Forms.CheckBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnCopyTemplate = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCashAccount = New System.Windows.Forms.TextBox()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.btnSelectExportPath = New System.Windows.Forms.Button()
        Me.lblExportPath = New System.Windows.Forms.Label()
        Me.txtExportDataPath = New System.Windows.Forms.TextBox()
        Me.DataGridview1 = New ixnoviaUniversal.DataGridview()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNewTemplate = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteTemplate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnKeyCodes = New System.Windows.Forms.ToolStripButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblUseDatevCSVFile)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkUseDatevCSVFile)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCashAccount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDummy)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelectExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtExportDataPath)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridview1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1309, 587)
        Me.SplitContainer1.SplitterDistance = 132
        Me.SplitContainer1.TabIndex = 0
        '
        'lblUseDatevCSVFile
        '
        Me.lblUseDatevCSVFile.AutoSize = True
        Me.lblUseDatevCSVFile.Location = New System.Drawing.Point(3, 103)
        Me.lblUseDatevCSVFile.Name = "lblUseDatevCSVFile"
        Me.lblUseDatevCSVFile.Size = New System.Drawing.Size(184, 13)
        Me.lblUseDatevCSVFile.TabIndex = 37
        Me.lblUseDatevCSVFile.Text = "Export für Datev-Unternehmen-Online"
        '
        'chkUseDatevCSVFile
        '
        Me.chkUseDatevCSVFile.AutoSize = True
        Me.chkUseDatevCSVFile.Location = New System.Drawing.Point(211, 104)
        Me.chkUseDatevCSVFile.Name = "chkUseDatevCSVFile"
        Me.chkUseDatevCSVFile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkUseDatevCSVFile.Size = New System.Drawing.Size(15, 14)
        Me.chkUseDatevCSVFile.TabIndex = 5
        Me.chkUseDatevCSVFile.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCopyTemplate})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1309, 25)
        Me.ToolStrip2.TabIndex = 33
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnCopyTemplate
        '
        Me.btnCopyTemplate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopyTemplate.Image = My.Resources.Resources.CopyHS
        Me.btnCopyTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopyTemplate.Name = "btnCopyTemplate"
        Me.btnCopyTemplate.Size = New System.Drawing.Size(23, 22)
        Me.btnCopyTemplate.Text = "ToolStripButton1"
        Me.btnCopyTemplate.ToolTipText = "Buchungsvorlagen von anderem Store kopieren"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(103, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Konto-Nr. Kasse"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCashAccount
        '
        Me.txtCashAccount.Location = New System.Drawing.Point(211, 68)
        Me.txtCashAccount.Name = "txtCashAccount"
        Me.txtCashAccount.Size = New System.Drawing.Size(72, 20)
        Me.txtCashAccount.TabIndex = 2
        '
        'txtDummy
        '
        Me.txtDummy.Location = New System.Drawing.Point(962, 44)
        Me.txtDummy.Name = "txtDummy"
        Me.txtDummy.Size = New System.Drawing.Size(0, 20)
        Me.txtDummy.TabIndex = 31
        Me.txtDummy.Visible = False
        '
        'btnSelectExportPath
        '
        Me.btnSelectExportPath.CausesValidation = False
        Me.btnSelectExportPath.Image = CType(resources.GetObject("btnSelectExportPath.Image"), System.Drawing.Image)
        Me.btnSelectExportPath.Location = New System.Drawing.Point(896, 38)
        Me.btnSelectExportPath.Name = "btnSelectExportPath"
        Me.btnSelectExportPath.Size = New System.Drawing.Size(26, 26)
        Me.btnSelectExportPath.TabIndex = 1
        Me.btnSelectExportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectExportPath.UseVisualStyleBackColor = True
        '
        'lblExportPath
        '
        Me.lblExportPath.AutoSize = True
        Me.lblExportPath.Location = New System.Drawing.Point(70, 45)
        Me.lblExportPath.Name = "lblExportPath"
        Me.lblExportPath.Size = New System.Drawing.Size(117, 13)
        Me.lblExportPath.TabIndex = 30
        Me.lblExportPath.Text = "Export-Verzeichnis Fibu"
        '
        'txtExportDataPath
        '
        Me.txtExportDataPath.Location = New System.Drawing.Point(211, 42)
        Me.txtExportDataPath.Name = "txtExportDataPath"
        Me.txtExportDataPath.Size = New System.Drawing.Size(679, 20)
        Me.txtExportDataPath.TabIndex = 0
        '
        'DataGridview1
        '
        Me.DataGridview1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridview1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridview1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridview1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridview1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridview1.Name = "DataGridview1"
        Me.DataGridview1.OpenCombosOnCellMouseClick = True
        Me.DataGridview1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(29, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridview1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.DataGridview1.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridview1.Size = New System.Drawing.Size(1309, 426)
        Me.DataGridview1.TabIndex = 5
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.btnNewTemplate, Me.btnDeleteTemplate, Me.ToolStripSeparator2, Me.btnKeyCodes})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1309, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripLabel1.Text = "Kassenbuchungsvorlagen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNewTemplate
        '
        Me.btnNewTemplate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewTemplate.Image = My.Resources.Resources._New
        Me.btnNewTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewTemplate.Name = "btnNewTemplate"
        Me.btnNewTemplate.Size = New System.Drawing.Size(23, 22)
        Me.btnNewTemplate.Text = "ToolStripButton1"
        Me.btnNewTemplate.ToolTipText = "Neue Buchungsvorlage anlegen"
        '
        'btnDeleteTemplate
        '
        Me.btnDeleteTemplate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteTemplate.Image = My.Resources.Resources.DeleteHS
        Me.btnDeleteTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteTemplate.Name = "btnDeleteTemplate"
        Me.btnDeleteTemplate.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteTemplate.Text = "btnDeleteTemplate"
        Me.btnDeleteTemplate.ToolTipText = "Aktuelle Buchungsvorlage löschen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnKeyCodes
        '
        Me.btnKeyCodes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnKeyCodes.Image = My.Resources.Resources.PropertiesHS1
        Me.btnKeyCodes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnKeyCodes.Name = "btnKeyCodes"
        Me.btnKeyCodes.Size = New System.Drawing.Size(23, 22)
        Me.btnKeyCodes.Text = "ToolStripButton1"
        Me.btnKeyCodes.ToolTipText = "Schnellkontierung über Funktionstasten"
        '
        'frmStoreCashAccountingProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1309, 587)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmStoreCashAccountingProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Kasse - Einstellungen"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectExportPath As System.Windows.Forms.Button
    Friend WithEvents lblExportPath As System.Windows.Forms.Label
    Friend WithEvents txtExportDataPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCashAccount As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnKeyCodes As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridview1 As ixnoviaUniversal.DataGridview
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents btnCopyTemplate As ToolStripButton
    Friend WithEvents lblUseDatevCSVFile As Label
    Friend WithEvents chkUseDatevCSVFile As CheckBox
End Class
