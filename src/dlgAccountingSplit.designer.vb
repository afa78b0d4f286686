<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAccountingSplit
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblDiffAmount = New System.Windows.Forms.Label
        Me.lblDiffText = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New ixnoviaUniversal.DataGridview
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnInsertRow = New System.Windows.Forms.ToolStripButton
        Me.btnDeleteRow = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnKeyCodes = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelCostUnit = New System.Windows.Forms.Label
        Me.LabelCostUnitInfo = New System.Windows.Forms.Label
        Me.LabelCostCenter = New System.Windows.Forms.Label
        Me.LabelCostCenterInfo = New System.Windows.Forms.Label
        Me.lblDocNo2 = New System.Windows.Forms.Label
        Me.LabelDoc2Info = New System.Windows.Forms.Label
        Me.LabelText = New System.Windows.Forms.Label
        Me.LabelTextInfo = New System.Windows.Forms.Label
        Me.lblDocNo1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDiffAmount
        '
        Me.lblDiffAmount.Location = New System.Drawing.Point(65, 540)
        Me.lblDiffAmount.Name = "lblDiffAmount"
        Me.lblDiffAmount.Size = New System.Drawing.Size(39, 13)
        Me.lblDiffAmount.TabIndex = 51
        Me.lblDiffAmount.Text = "Label1"
        Me.lblDiffAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDiffText
        '
        Me.lblDiffText.AutoSize = True
        Me.lblDiffText.Location = New System.Drawing.Point(22, 540)
        Me.lblDiffText.Name = "lblDiffText"
        Me.lblDiffText.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDiffText.Size = New System.Drawing.Size(29, 13)
        Me.lblDiffText.TabIndex = 50
        Me.lblDiffText.Text = "Rest"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 145)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(949, 377)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Aufteilung"
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(3, 41)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.OpenCombosOnCellMouseClick = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(29, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Size = New System.Drawing.Size(946, 309)
        Me.DataGridView1.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnInsertRow, Me.btnDeleteRow, Me.ToolStripSeparator1, Me.btnKeyCodes})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(943, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnInsertRow
        '
        Me.btnInsertRow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertRow.Image = Global.GarriZa.My.Resources.Resources._New
        Me.btnInsertRow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertRow.Name = "btnInsertRow"
        Me.btnInsertRow.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertRow.Text = "ToolStripButton1"
        '
        'btnDeleteRow
        '
        Me.btnDeleteRow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteRow.Image = Global.GarriZa.My.Resources.Resources.DeleteHS
        Me.btnDeleteRow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteRow.Name = "btnDeleteRow"
        Me.btnDeleteRow.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteRow.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnKeyCodes
        '
        Me.btnKeyCodes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnKeyCodes.Image = Global.GarriZa.My.Resources.Resources.PropertiesHS1
        Me.btnKeyCodes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnKeyCodes.Name = "btnKeyCodes"
        Me.btnKeyCodes.Size = New System.Drawing.Size(23, 22)
        Me.btnKeyCodes.Text = "ToolStripButton1"
        Me.btnKeyCodes.ToolTipText = "Funktionstastenbelegung für Schnellkontierung"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LabelCostUnit)
        Me.GroupBox1.Controls.Add(Me.LabelCostUnitInfo)
        Me.GroupBox1.Controls.Add(Me.LabelCostCenter)
        Me.GroupBox1.Controls.Add(Me.LabelCostCenterInfo)
        Me.GroupBox1.Controls.Add(Me.lblDocNo2)
        Me.GroupBox1.Controls.Add(Me.LabelDoc2Info)
        Me.GroupBox1.Controls.Add(Me.LabelText)
        Me.GroupBox1.Controls.Add(Me.LabelTextInfo)
        Me.GroupBox1.Controls.Add(Me.lblDocNo1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lblDate)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblAmount)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(943, 96)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ursprünglicher Beleg"
        '
        'LabelCostUnit
        '
        Me.LabelCostUnit.AutoSize = True
        Me.LabelCostUnit.Location = New System.Drawing.Point(482, 62)
        Me.LabelCostUnit.Name = "LabelCostUnit"
        Me.LabelCostUnit.Size = New System.Drawing.Size(79, 13)
        Me.LabelCostUnit.TabIndex = 13
        Me.LabelCostUnit.Text = "888888888888"
        '
        'LabelCostUnitInfo
        '
        Me.LabelCostUnitInfo.AutoSize = True
        Me.LabelCostUnitInfo.Location = New System.Drawing.Point(481, 38)
        Me.LabelCostUnitInfo.Name = "LabelCostUnitInfo"
        Me.LabelCostUnitInfo.Size = New System.Drawing.Size(67, 13)
        Me.LabelCostUnitInfo.TabIndex = 12
        Me.LabelCostUnitInfo.Text = "Kostenträger"
        '
        'LabelCostCenter
        '
        Me.LabelCostCenter.AutoSize = True
        Me.LabelCostCenter.Location = New System.Drawing.Point(378, 61)
        Me.LabelCostCenter.Name = "LabelCostCenter"
        Me.LabelCostCenter.Size = New System.Drawing.Size(79, 13)
        Me.LabelCostCenter.TabIndex = 11
        Me.LabelCostCenter.Text = "888888888888"
        '
        'LabelCostCenterInfo
        '
        Me.LabelCostCenterInfo.AutoSize = True
        Me.LabelCostCenterInfo.Location = New System.Drawing.Point(377, 37)
        Me.LabelCostCenterInfo.Name = "LabelCostCenterInfo"
        Me.LabelCostCenterInfo.Size = New System.Drawing.Size(64, 13)
        Me.LabelCostCenterInfo.TabIndex = 10
        Me.LabelCostCenterInfo.Text = "Kostenstelle"
        '
        'lblDocNo2
        '
        Me.lblDocNo2.AutoSize = True
        Me.lblDocNo2.Location = New System.Drawing.Point(283, 61)
        Me.lblDocNo2.Name = "lblDocNo2"
        Me.lblDocNo2.Size = New System.Drawing.Size(79, 13)
        Me.lblDocNo2.TabIndex = 9
        Me.lblDocNo2.Text = "888888888888"
        '
        'LabelDoc2Info
        '
        Me.LabelDoc2Info.AutoSize = True
        Me.LabelDoc2Info.Location = New System.Drawing.Point(283, 37)
        Me.LabelDoc2Info.Name = "LabelDoc2Info"
        Me.LabelDoc2Info.Size = New System.Drawing.Size(60, 13)
        Me.LabelDoc2Info.TabIndex = 8
        Me.LabelDoc2Info.Text = "Beleg-Nr. 2"
        '
        'LabelText
        '
        Me.LabelText.AutoSize = True
        Me.LabelText.Location = New System.Drawing.Point(592, 61)
        Me.LabelText.Name = "LabelText"
        Me.LabelText.Size = New System.Drawing.Size(337, 13)
        Me.LabelText.TabIndex = 7
        Me.LabelText.Text = "WWWWWWWWWWWWWWWWWWWWWWWWWWWWWW"
        '
        'LabelTextInfo
        '
        Me.LabelTextInfo.AutoSize = True
        Me.LabelTextInfo.Location = New System.Drawing.Point(592, 37)
        Me.LabelTextInfo.Name = "LabelTextInfo"
        Me.LabelTextInfo.Size = New System.Drawing.Size(72, 13)
        Me.LabelTextInfo.TabIndex = 6
        Me.LabelTextInfo.Text = "Buchungstext"
        '
        'lblDocNo1
        '
        Me.lblDocNo1.AutoSize = True
        Me.lblDocNo1.Location = New System.Drawing.Point(181, 61)
        Me.lblDocNo1.Name = "lblDocNo1"
        Me.lblDocNo1.Size = New System.Drawing.Size(79, 13)
        Me.lblDocNo1.TabIndex = 5
        Me.lblDocNo1.Text = "888888888888"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(181, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Beleg-Nr. 1"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(93, 61)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(61, 13)
        Me.lblDate.TabIndex = 3
        Me.lblDate.Text = "31.12.2008"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(93, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Datum"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Location = New System.Drawing.Point(17, 61)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(61, 13)
        Me.lblAmount.TabIndex = 1
        Me.lblAmount.Text = "999.999,99"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Betrag"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(822, 540)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(145, 29)
        Me.TableLayoutPanel1.TabIndex = 47
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(66, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(75, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 0
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'dlgAccountingSplit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 583)
        Me.Controls.Add(Me.lblDiffAmount)
        Me.Controls.Add(Me.lblDiffText)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAccountingSplit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aufteilungsbuchung"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDiffAmount As System.Windows.Forms.Label
    Friend WithEvents lblDiffText As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As ixnoviaUniversal.DataGridview
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnInsertRow As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteRow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnKeyCodes As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCostUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCostUnitInfo As System.Windows.Forms.Label
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents LabelCostCenterInfo As System.Windows.Forms.Label
    Friend WithEvents lblDocNo2 As System.Windows.Forms.Label
    Friend WithEvents LabelDoc2Info As System.Windows.Forms.Label
    Friend WithEvents LabelText As System.Windows.Forms.Label
    Friend WithEvents LabelTextInfo As System.Windows.Forms.Label
    Friend WithEvents lblDocNo1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
