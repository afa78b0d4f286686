<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreZalbeViaAccountingProperties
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblExportPath = New System.Windows.Forms.Label()
        Me.txtExportPath = New System.Windows.Forms.TextBox()
        Me.btnSelectExportPath = New System.Windows.Forms.Button()
        Me.lblImportPath = New System.Windows.Forms.Label()
        Me.txtImportPath = New System.Windows.Forms.TextBox()
        Me.btnSelectImportPath = New System.Windows.Forms.Button()
        Me.lblArchivePath = New System.Windows.Forms.Label()
        Me.txtArchivePath = New System.Windows.Forms.TextBox()
        Me.btnSelectArchivePath = New System.Windows.Forms.Button()
        Me.lblCreditorNo = New System.Windows.Forms.Label()
        Me.txtCreditorNo = New System.Windows.Forms.TextBox()
        Me.lblClearingAccount = New System.Windows.Forms.Label()
        Me.txtClearingAccount = New System.Windows.Forms.TextBox()
        Me.lblBookDifferences = New System.Windows.Forms.Label()
        Me.chkBookDifferences = New System.Windows.Forms.CheckBox()
        Me.lblTransCodeAlways = New System.Windows.Forms.Label()
        Me.chkTransCodeAlways = New System.Windows.Forms.CheckBox()
        Me.lblBookAlways = New System.Windows.Forms.Label()
        Me.chkBookAlways = New System.Windows.Forms.CheckBox()
        Me.lblExportWithDocuments = New System.Windows.Forms.Label()
        Me.chkExportWithDocuments = New System.Windows.Forms.CheckBox()
        Me.DataGridview1 = New ixnoviaUniversal.DataGridview()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCopyTranscodings = New System.Windows.Forms.ToolStripButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelectExportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblImportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtImportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelectImportPath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblArchivePath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtArchivePath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelectArchivePath)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblCreditorNo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCreditorNo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblClearingAccount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtClearingAccount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblBookDifferences)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkBookDifferences)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTransCodeAlways)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkTransCodeAlways)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblBookAlways)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkBookAlways)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportWithDocuments)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkExportWithDocuments)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridview1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1309, 587)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 0
        '
        'lblExportPath
        '
        Me.lblExportPath.Location = New System.Drawing.Point(3, 15)
        Me.lblExportPath.Name = "lblExportPath"
        Me.lblExportPath.Size = New System.Drawing.Size(202, 13)
        Me.lblExportPath.TabIndex = 30
        Me.lblExportPath.Text = "Export-Verzeichnis Fibu"
        Me.lblExportPath.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtExportPath
        '
        Me.txtExportPath.Location = New System.Drawing.Point(211, 12)
        Me.txtExportPath.Name = "txtExportPath"
        Me.txtExportPath.Size = New System.Drawing.Size(679, 20)
        Me.txtExportPath.TabIndex = 0
        '
        'btnSelectExportPath
        '
        Me.btnSelectExportPath.CausesValidation = False
        Me.btnSelectExportPath.Image = My.Resources.Resources.openfolderHS
        Me.btnSelectExportPath.Location = New System.Drawing.Point(896, 8)
        Me.btnSelectExportPath.Name = "btnSelectExportPath"
        Me.btnSelectExportPath.Size = New System.Drawing.Size(26, 26)
        Me.btnSelectExportPath.TabIndex = 1
        Me.btnSelectExportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectExportPath.UseVisualStyleBackColor = True
        '
        'lblImportPath
        '
        Me.lblImportPath.Location = New System.Drawing.Point(3, 45)
        Me.lblImportPath.Name = "lblImportPath"
        Me.lblImportPath.Size = New System.Drawing.Size(202, 13)
        Me.lblImportPath.TabIndex = 31
        Me.lblImportPath.Text = "Import-Verzeichnis ZalbeVia"
        Me.lblImportPath.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtImportPath
        '
        Me.txtImportPath.Location = New System.Drawing.Point(211, 42)
        Me.txtImportPath.Name = "txtImportPath"
        Me.txtImportPath.Size = New System.Drawing.Size(679, 20)
        Me.txtImportPath.TabIndex = 2
        '
        'btnSelectImportPath
        '
        Me.btnSelectImportPath.CausesValidation = False
        Me.btnSelectImportPath.Image = My.Resources.Resources.openfolderHS
        Me.btnSelectImportPath.Location = New System.Drawing.Point(896, 38)
        Me.btnSelectImportPath.Name = "btnSelectImportPath"
        Me.btnSelectImportPath.Size = New System.Drawing.Size(26, 26)
        Me.btnSelectImportPath.TabIndex = 3
        Me.btnSelectImportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectImportPath.UseVisualStyleBackColor = True
        '
        'lblArchivePath
        '
        Me.lblArchivePath.Location = New System.Drawing.Point(3, 75)
        Me.lblArchivePath.Name = "lblArchivePath"
        Me.lblArchivePath.Size = New System.Drawing.Size(202, 13)
        Me.lblArchivePath.TabIndex = 32
        Me.lblArchivePath.Text = "Archiv-Verzeichnis ZalbeVia"
        Me.lblArchivePath.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtArchivePath
        '
        Me.txtArchivePath.Location = New System.Drawing.Point(211, 72)
        Me.txtArchivePath.Name = "txtArchivePath"
        Me.txtArchivePath.Size = New System.Drawing.Size(679, 20)
        Me.txtArchivePath.TabIndex = 4
        '
        'btnSelectArchivePath
        '
        Me.btnSelectArchivePath.CausesValidation = False
        Me.btnSelectArchivePath.Image = My.Resources.Resources.openfolderHS
        Me.btnSelectArchivePath.Location = New System.Drawing.Point(896, 68)
        Me.btnSelectArchivePath.Name = "btnSelectArchivePath"
        Me.btnSelectArchivePath.Size = New System.Drawing.Size(26, 26)
        Me.btnSelectArchivePath.TabIndex = 5
        Me.btnSelectArchivePath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectArchivePath.UseVisualStyleBackColor = True
        '
        'lblCreditorNo
        '
        Me.lblCreditorNo.Location = New System.Drawing.Point(3, 105)
        Me.lblCreditorNo.Name = "lblCreditorNo"
        Me.lblCreditorNo.Size = New System.Drawing.Size(202, 13)
        Me.lblCreditorNo.TabIndex = 33
        Me.lblCreditorNo.Text = "Kreditoren-Nr. ZalbeVia"
        Me.lblCreditorNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCreditorNo
        '
        Me.txtCreditorNo.Location = New System.Drawing.Point(211, 102)
        Me.txtCreditorNo.Name = "txtCreditorNo"
        Me.txtCreditorNo.Size = New System.Drawing.Size(72, 20)
        Me.txtCreditorNo.TabIndex = 6
        '
        'lblClearingAccount
        '
        Me.lblClearingAccount.Location = New System.Drawing.Point(3, 131)
        Me.lblClearingAccount.Name = "lblClearingAccount"
        Me.lblClearingAccount.Size = New System.Drawing.Size(202, 13)
        Me.lblClearingAccount.TabIndex = 34
        Me.lblClearingAccount.Text = "Klärungskonto"
        Me.lblClearingAccount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtClearingAccount
        '
        Me.txtClearingAccount.Location = New System.Drawing.Point(211, 128)
        Me.txtClearingAccount.Name = "txtClearingAccount"
        Me.txtClearingAccount.Size = New System.Drawing.Size(72, 20)
        Me.txtClearingAccount.TabIndex = 7
        '
        'lblBookDifferences
        '
        Me.lblBookDifferences.Location = New System.Drawing.Point(3, 157)
        Me.lblBookDifferences.Name = "lblBookDifferences"
        Me.lblBookDifferences.Size = New System.Drawing.Size(202, 13)
        Me.lblBookDifferences.TabIndex = 35
        Me.lblBookDifferences.Text = "Rundungsdifferenzen buchen"
        Me.lblBookDifferences.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkBookDifferences
        '
        Me.chkBookDifferences.AutoSize = True
        Me.chkBookDifferences.Location = New System.Drawing.Point(211, 157)
        Me.chkBookDifferences.Name = "chkBookDifferences"
        Me.chkBookDifferences.Size = New System.Drawing.Size(15, 14)
        Me.chkBookDifferences.TabIndex = 8
        Me.chkBookDifferences.UseVisualStyleBackColor = True
        '
        'lblTransCodeAlways
        '
        Me.lblTransCodeAlways.Location = New System.Drawing.Point(3, 180)
        Me.lblTransCodeAlways.Name = "lblTransCodeAlways"
        Me.lblTransCodeAlways.Size = New System.Drawing.Size(202, 13)
        Me.lblTransCodeAlways.TabIndex = 36
        Me.lblTransCodeAlways.Text = "Nur mit Kontoumschlüsselung buchen"
        Me.lblTransCodeAlways.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkTransCodeAlways
        '
        Me.chkTransCodeAlways.AutoSize = True
        Me.chkTransCodeAlways.Location = New System.Drawing.Point(211, 180)
        Me.chkTransCodeAlways.Name = "chkTransCodeAlways"
        Me.chkTransCodeAlways.Size = New System.Drawing.Size(15, 14)
        Me.chkTransCodeAlways.TabIndex = 9
        Me.chkTransCodeAlways.UseVisualStyleBackColor = True
        '
        'lblBookAlways
        '
        Me.lblBookAlways.Location = New System.Drawing.Point(3, 203)
        Me.lblBookAlways.Name = "lblBookAlways"
        Me.lblBookAlways.Size = New System.Drawing.Size(202, 13)
        Me.lblBookAlways.TabIndex = 37
        Me.lblBookAlways.Text = "Rechnungen unabhängig vom Zeitraum buchen"
        Me.lblBookAlways.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkBookAlways
        '
        Me.chkBookAlways.AutoSize = True
        Me.chkBookAlways.Location = New System.Drawing.Point(211, 203)
        Me.chkBookAlways.Name = "chkBookAlways"
        Me.chkBookAlways.Size = New System.Drawing.Size(15, 14)
        Me.chkBookAlways.TabIndex = 10
        Me.chkBookAlways.UseVisualStyleBackColor = True
        '
        'lblExportWithDocuments
        '
        Me.lblExportWithDocuments.Location = New System.Drawing.Point(3, 226)
        Me.lblExportWithDocuments.Name = "lblExportWithDocuments"
        Me.lblExportWithDocuments.Size = New System.Drawing.Size(202, 13)
        Me.lblExportWithDocuments.TabIndex = 38
        Me.lblExportWithDocuments.Text = "Export mit Belegdokumenten"
        Me.lblExportWithDocuments.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkExportWithDocuments
        '
        Me.chkExportWithDocuments.AutoSize = True
        Me.chkExportWithDocuments.Location = New System.Drawing.Point(211, 226)
        Me.chkExportWithDocuments.Name = "chkExportWithDocuments"
        Me.chkExportWithDocuments.Size = New System.Drawing.Size(15, 14)
        Me.chkExportWithDocuments.TabIndex = 11
        Me.chkExportWithDocuments.UseVisualStyleBackColor = True
        '
        'DataGridview1
        '
        Me.DataGridview1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridview1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridview1.Name = "DataGridview1"
        Me.DataGridview1.OpenCombosOnCellMouseClick = True
        Me.DataGridview1.Size = New System.Drawing.Size(1309, 318)
        Me.DataGridview1.TabIndex = 13
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.btnCopyTranscodings})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1309, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(131, 22)
        Me.ToolStripLabel1.Text = "Kontoumschlüsselungen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnCopyTranscodings
        '
        Me.btnCopyTranscodings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopyTranscodings.Image = My.Resources.Resources.CopyHS
        Me.btnCopyTranscodings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopyTranscodings.Name = "btnCopyTranscodings"
        Me.btnCopyTranscodings.Size = New System.Drawing.Size(23, 22)
        Me.btnCopyTranscodings.Text = "btnCopyTranscodings"
        Me.btnCopyTranscodings.ToolTipText = "Kontoumschlüsselungen von anderem Store kopieren"
        '
        'frmStoreZalbeViaAccountingProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1309, 587)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmStoreZalbeViaAccountingProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "ZalbeVia - Einstellungen"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblExportPath As System.Windows.Forms.Label
    Friend WithEvents txtExportPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectExportPath As System.Windows.Forms.Button
    Friend WithEvents lblImportPath As System.Windows.Forms.Label
    Friend WithEvents txtImportPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectImportPath As System.Windows.Forms.Button
    Friend WithEvents lblArchivePath As System.Windows.Forms.Label
    Friend WithEvents txtArchivePath As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectArchivePath As System.Windows.Forms.Button
    Friend WithEvents lblCreditorNo As System.Windows.Forms.Label
    Friend WithEvents txtCreditorNo As System.Windows.Forms.TextBox
    Friend WithEvents lblClearingAccount As System.Windows.Forms.Label
    Friend WithEvents txtClearingAccount As System.Windows.Forms.TextBox
    Friend WithEvents lblBookDifferences As System.Windows.Forms.Label
    Friend WithEvents chkBookDifferences As System.Windows.Forms.CheckBox
    Friend WithEvents lblTransCodeAlways As System.Windows.Forms.Label
    Friend WithEvents chkTransCodeAlways As System.Windows.Forms.CheckBox
    Friend WithEvents lblBookAlways As System.Windows.Forms.Label
    Friend WithEvents chkBookAlways As System.Windows.Forms.CheckBox
    Friend WithEvents lblExportWithDocuments As System.Windows.Forms.Label
    Friend WithEvents chkExportWithDocuments As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridview1 As ixnoviaUniversal.DataGridview
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCopyTranscodings As System.Windows.Forms.ToolStripButton
End Class
