<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStorePersMapping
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStorePersMapping))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNewMapping = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteMapping = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteMappings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btnPreview = New System.Windows.Forms.ToolStripButton()
        Me.btnPageSetup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnShowMasterData = New System.Windows.Forms.ToolStripButton()
        Me.DataGridView1 = New ixnoviaUniversal.DataGridview()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewMapping, Me.btnDeleteMapping, Me.btnDeleteMappings, Me.ToolStripSeparator1, Me.btnPrint, Me.btnPreview, Me.btnPageSetup, Me.ToolStripSeparator2, Me.btnShowMasterData})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(292, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnNewMapping
        '
        Me.btnNewMapping.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewMapping.Image = My.Resources.Resources._New
        Me.btnNewMapping.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewMapping.Name = "btnNewMapping"
        Me.btnNewMapping.Size = New System.Drawing.Size(23, 22)
        Me.btnNewMapping.Text = "ToolStripButton1"
        Me.btnNewMapping.ToolTipText = "Personal-Nummern Umschlüsselung hinzufügenToolStripButton1"
        '
        'btnDeleteMapping
        '
        Me.btnDeleteMapping.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteMapping.Image = My.Resources.Resources.DeleteHS
        Me.btnDeleteMapping.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteMapping.Name = "btnDeleteMapping"
        Me.btnDeleteMapping.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteMapping.Text = "ToolStripButton2"
        Me.btnDeleteMapping.ToolTipText = "Personal-Nummern Umschlüsselung löschen"
        '
        'btnDeleteMappings
        '
        Me.btnDeleteMappings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteMappings.Image = My.Resources.Resources.layout_delete
        Me.btnDeleteMappings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteMappings.Name = "btnDeleteMappings"
        Me.btnDeleteMappings.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteMappings.ToolTipText = "Löscht die gesamte Personalumschlüsslung, mit Ausnahme der Einträge, die auf '" & _
            "ignorieren' gesetzt sind."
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
        Me.btnPrint.ToolTipText = "Lohnbuchungsliste drucken"
        '
        'btnPreview
        '
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview.Image = My.Resources.Resources.PrintPreviewHS
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(23, 22)
        Me.btnPreview.Text = "btnPreview"
        Me.btnPreview.ToolTipText = "Lohnbuchungsliste Seitenvorschau"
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
        'btnShowMasterData
        '
        Me.btnShowMasterData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnShowMasterData.Image = CType(resources.GetObject("btnShowMasterData.Image"), System.Drawing.Image)
        Me.btnShowMasterData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowMasterData.Name = "btnShowMasterData"
        Me.btnShowMasterData.Size = New System.Drawing.Size(70, 22)
        Me.btnShowMasterData.Text = "Stammdaten"
        Me.btnShowMasterData.ToolTipText = "Alle Stammdaten anzeigen "
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(292, 248)
        Me.DataGridView1.TabIndex = 1
        '
        'frmStorePersMapping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmStorePersMapping"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Personal-Nummern-Umschlüsselung"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewMapping As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteMapping As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridView1 As ixnoviaUniversal.DataGridview
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnShowMasterData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPageSetup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDeleteMappings As System.Windows.Forms.ToolStripButton
End Class
