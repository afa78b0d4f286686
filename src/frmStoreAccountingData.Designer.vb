<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreAccountingData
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.lblExportFileName = New System.Windows.Forms.Label()
        Me.lblExportDate = New System.Windows.Forms.Label()
        Me.lblImportDate = New System.Windows.Forms.Label()
        Me.lblmportInfo = New System.Windows.Forms.Label()
        Me.lblExportFileNameCaption = New System.Windows.Forms.Label()
        Me.lblExportDateCaption = New System.Windows.Forms.Label()
        Me.lblImportDateCaption = New System.Windows.Forms.Label()
        Me.lblmportInfoCaption = New System.Windows.Forms.Label()
        Me.DataGridview1 = New dekodiUniversal.DataGridview()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnReloadData = New System.Windows.Forms.ToolStripButton()
        Me.btnExport = New System.Windows.Forms.ToolStripButton()
        Me.btnExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btnPreview = New System.Windows.Forms.ToolStripButton()
        Me.btnPageSetup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnShowProtoCol = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSplit = New System.Windows.Forms.ToolStripButton()
        Me.btnKeyCodes = New System.Windows.Forms.ToolStripButton()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDummy)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportFileName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportDate)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblImportDate)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblmportInfo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportFileNameCaption)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblExportDateCaption)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblImportDateCaption)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblmportInfoCaption)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridview1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1066, 571)
        Me.SplitContainer1.SplitterDistance = 135
        Me.SplitContainer1.TabIndex = 0
        '
        'txtDummy
        '
        Me.txtDummy.Location = New System.Drawing.Point(12, 109)
        Me.txtDummy.Name = "txtDummy"
        Me.txtDummy.Size = New System.Drawing.Size(10, 20)
        Me.txtDummy.TabIndex = 8
        Me.txtDummy.Visible = False
        '
        'lblExportFileName
        '
        Me.lblExportFileName.AutoSize = True
        Me.lblExportFileName.Location = New System.Drawing.Point(200, 103)
        Me.lblExportFileName.Name = "lblExportFileName"
        Me.lblExportFileName.Size = New System.Drawing.Size(39, 13)
        Me.lblExportFileName.TabIndex = 7
        Me.lblExportFileName.Text = "Label1"
        '
        'lblExportDate
        '
        Me.lblExportDate.AutoSize = True
        Me.lblExportDate.Location = New System.Drawing.Point(200, 79)
        Me.lblExportDate.Name = "lblExportDate"
        Me.lblExportDate.Size = New System.Drawing.Size(39, 13)
        Me.lblExportDate.TabIndex = 6
        Me.lblExportDate.Text = "Label1"
        '
        'lblImportDate
        '
        Me.lblImportDate.AutoSize = True
        Me.lblImportDate.Location = New System.Drawing.Point(200, 49)
        Me.lblImportDate.Name = "lblImportDate"
        Me.lblImportDate.Size = New System.Drawing.Size(0, 13)
        Me.lblImportDate.TabIndex = 5
        '
        'lblmportInfo
        '
        Me.lblmportInfo.AutoSize = True
        Me.lblmportInfo.Location = New System.Drawing.Point(200, 20)
        Me.lblmportInfo.Name = "lblmportInfo"
        Me.lblmportInfo.Size = New System.Drawing.Size(0, 13)
        Me.lblmportInfo.TabIndex = 4
        '
        'lblExportFileNameCaption
        '
        Me.lblExportFileNameCaption.AutoSize = True
        Me.lblExportFileNameCaption.Location = New System.Drawing.Point(128, 103)
        Me.lblExportFileNameCaption.Name = "lblExportFileNameCaption"
        Me.lblExportFileNameCaption.Size = New System.Drawing.Size(63, 13)
        Me.lblExportFileNameCaption.TabIndex = 3
        Me.lblExportFileNameCaption.Text = "Exportdatei:"
        '
        'lblExportDateCaption
        '
        Me.lblExportDateCaption.AutoSize = True
        Me.lblExportDateCaption.Location = New System.Drawing.Point(92, 79)
        Me.lblExportDateCaption.Name = "lblExportDateCaption"
        Me.lblExportDateCaption.Size = New System.Drawing.Size(102, 13)
        Me.lblExportDateCaption.TabIndex = 2
        Me.lblExportDateCaption.Text = "Daten exportiert am:"
        '
        'lblImportDateCaption
        '
        Me.lblImportDateCaption.AutoSize = True
        Me.lblImportDateCaption.Location = New System.Drawing.Point(93, 49)
        Me.lblImportDateCaption.Name = "lblImportDateCaption"
        Me.lblImportDateCaption.Size = New System.Drawing.Size(101, 13)
        Me.lblImportDateCaption.TabIndex = 1
        Me.lblImportDateCaption.Text = "Daten importiert am:"
        '
        'lblmportInfoCaption
        '
        Me.lblmportInfoCaption.AutoSize = True
        Me.lblmportInfoCaption.Location = New System.Drawing.Point(38, 20)
        Me.lblmportInfoCaption.Name = "lblmportInfoCaption"
        Me.lblmportInfoCaption.Size = New System.Drawing.Size(156, 13)
        Me.lblmportInfoCaption.TabIndex = 0
        Me.lblmportInfoCaption.Text = "Aktueller Abrechnungszeitraum:"
        '
        'DataGridview1
        '
        Me.DataGridview1.AllowUserToAddRows = False
        Me.DataGridview1.AllowUserToDeleteRows = False
        Me.DataGridview1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridview1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridview1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridview1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridview1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridview1.Name = "DataGridview1"
        Me.DataGridview1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(29, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridview1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.DataGridview1.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridview1.Size = New System.Drawing.Size(1066, 407)
        Me.DataGridview1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnReloadData, Me.btnExport, Me.btnExcel, Me.ToolStripSeparator1, Me.btnPrint, Me.btnPreview, Me.btnPageSetup, Me.ToolStripSeparator2, Me.btnShowProtoCol, Me.ToolStripSeparator3, Me.btnSplit, Me.btnKeyCodes})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1066, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnReloadData
        '
        Me.btnReloadData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnReloadData.Image = My.Resources.Resources.RepeatHS
        Me.btnReloadData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnReloadData.Name = "btnReloadData"
        Me.btnReloadData.Size = New System.Drawing.Size(23, 22)
        Me.btnReloadData.Text = "ToolStripButton1"
        Me.btnReloadData.ToolTipText = "Buchungen erzeugen"
        '
        'btnExport
        '
        Me.btnExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExport.Image = My.Resources.Resources.FillUpHS
        Me.btnExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(23, 22)
        Me.btnExport.Text = "ToolStripButton1"
        Me.btnExport.ToolTipText = "Buchungen an die Finanzbuchhaltung exportieren"
        '
        'btnExcel
        '
        Me.btnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExcel.Image = My.Resources.Resources.Excel
        Me.btnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(23, 22)
        Me.btnExcel.Text = "ToolStripButton1"
        Me.btnExcel.ToolTipText = "Anzeige der Buchungen in Excel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = My.Resources.Resources.PrintHS
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(23, 22)
        Me.btnPrint.Text = "btnPrint"
        Me.btnPrint.ToolTipText = "Buchungsliste drucken"
        '
        'btnPreview
        '
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview.Image = My.Resources.Resources.PrintPreviewHS
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(23, 22)
        Me.btnPreview.Text = "btnPreview"
        Me.btnPreview.ToolTipText = "Buchungsliste Seitenvorschau"
        '
        'btnPageSetup
        '
        Me.btnPageSetup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPageSetup.Image = My.Resources.Resources.PrintSetupHS
        Me.btnPageSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(23, 22)
        Me.btnPageSetup.Text = "btnPageSetup"
        Me.btnPageSetup.ToolTipText = "Druckereinstellungen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnShowProtoCol
        '
        Me.btnShowProtoCol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnShowProtoCol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowProtoCol.Name = "btnShowProtoCol"
        Me.btnShowProtoCol.Size = New System.Drawing.Size(59, 22)
        Me.btnShowProtoCol.Text = "Protokoll"
        Me.btnShowProtoCol.ToolTipText = "Konvertierungs-Protokoll anzeigen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnSplit
        '
        Me.btnSplit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnSplit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(59, 22)
        Me.btnSplit.Text = "Aufteilen"
        Me.btnSplit.ToolTipText = "Ausgewählte Buchung aufteilen"
        '
        'btnKeyCodes
        '
        Me.btnKeyCodes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnKeyCodes.Image = My.Resources.Resources.PropertiesHS1
        Me.btnKeyCodes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnKeyCodes.Name = "btnKeyCodes"
        Me.btnKeyCodes.Size = New System.Drawing.Size(23, 22)
        Me.btnKeyCodes.Text = "ToolStripButton1"
        Me.btnKeyCodes.ToolTipText = "Funktionstastenbelegung für Schnellkontierung"
        '
        'frmStoreAccountingData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1066, 571)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmStoreAccountingData"
        Me.ShowInTaskbar = False
        Me.Text = "frmStoreAccountingData"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblExportFileNameCaption As System.Windows.Forms.Label
    Friend WithEvents lblExportDateCaption As System.Windows.Forms.Label
    Friend WithEvents lblImportDateCaption As System.Windows.Forms.Label
    Friend WithEvents lblmportInfoCaption As System.Windows.Forms.Label
    Friend WithEvents lblExportFileName As System.Windows.Forms.Label
    Friend WithEvents lblExportDate As System.Windows.Forms.Label
    Friend WithEvents lblImportDate As System.Windows.Forms.Label
    Friend WithEvents lblmportInfo As System.Windows.Forms.Label
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
    Friend WithEvents DataGridview1 As dekodiUniversal.DataGridview
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnReloadData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPageSetup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnShowProtoCol As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSplit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnKeyCodes As System.Windows.Forms.ToolStripButton
End Class
