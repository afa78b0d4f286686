<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.btnQuit = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
    Me.cbxStores = New System.Windows.Forms.ToolStripComboBox()
    Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
    Me.txtFocusDummy = New System.Windows.Forms.ToolStripTextBox()
    Me.cbxFunctions = New System.Windows.Forms.ToolStripComboBox()
    Me.lblCurrentPeriod = New System.Windows.Forms.ToolStripLabel()
    Me.btnInfo = New System.Windows.Forms.ToolStripButton()
    Me.btnHelp = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButtonRemoteHelp = New System.Windows.Forms.ToolStripButton()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.ToolStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'ToolStrip1
    '
    Me.ToolStrip1.AutoSize = False
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnQuit, Me.ToolStripSeparator1, Me.ToolStripButtonSave, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.cbxStores, Me.ToolStripLabel2, Me.txtFocusDummy, Me.cbxFunctions, Me.lblCurrentPeriod, Me.btnInfo, Me.btnHelp, Me.ToolStripButtonRemoteHelp})
    Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(1242, 37)
    Me.ToolStrip1.TabIndex = 0
    Me.ToolStrip1.Text = "ToolStripMain"
    '
    'btnQuit
    '
    Me.btnQuit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    Me.btnQuit.Image = CType(resources.GetObject("btnQuit.Image"), System.Drawing.Image)
    Me.btnQuit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.btnQuit.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnQuit.Name = "btnQuit"
    Me.btnQuit.Size = New System.Drawing.Size(72, 34)
    Me.btnQuit.Text = "Beenden     "
    Me.btnQuit.ToolTipText = "Daten sicherung und Konverter beenden        "
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 37)
    '
    'ToolStripButtonSave
    '
    Me.ToolStripButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButtonSave.Image = CType(resources.GetObject("ToolStripButtonSave.Image"), System.Drawing.Image)
    Me.ToolStripButtonSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
    Me.ToolStripButtonSave.Size = New System.Drawing.Size(36, 34)
    Me.ToolStripButtonSave.Text = "ToolStripButton1"
    Me.ToolStripButtonSave.ToolTipText = "Speicher den gesamten Datenbestand ab."
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 37)
    '
    'ToolStripLabel1
    '
    Me.ToolStripLabel1.Name = "ToolStripLabel1"
    Me.ToolStripLabel1.Size = New System.Drawing.Size(37, 34)
    Me.ToolStripLabel1.Text = "Store:"
    '
    'cbxStores
    '
    Me.cbxStores.AutoSize = False
    Me.cbxStores.DropDownWidth = 650
    Me.cbxStores.Name = "cbxStores"
    Me.cbxStores.Size = New System.Drawing.Size(400, 23)
    Me.cbxStores.ToolTipText = "Wählen Sie hier den Store aus, dessen Daten Sie berarbeiten möchten"
    '
    'ToolStripLabel2
    '
    Me.ToolStripLabel2.Name = "ToolStripLabel2"
    Me.ToolStripLabel2.Size = New System.Drawing.Size(75, 34)
    Me.ToolStripLabel2.Text = "   Bearbeiten:"
    '
    'txtFocusDummy
    '
    Me.txtFocusDummy.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.txtFocusDummy.Name = "txtFocusDummy"
    Me.txtFocusDummy.Size = New System.Drawing.Size(0, 37)
    '
    'cbxFunctions
    '
    Me.cbxFunctions.AutoSize = False
    Me.cbxFunctions.MaxDropDownItems = 11
    Me.cbxFunctions.Name = "cbxFunctions"
    Me.cbxFunctions.Size = New System.Drawing.Size(220, 23)
    Me.cbxFunctions.ToolTipText = "Wählen Sie hier die Funktion aus, die Sie für den eingestellsten Store durchführe" & _
    "n möchten."
    '
    'lblCurrentPeriod
    '
    Me.lblCurrentPeriod.Name = "lblCurrentPeriod"
    Me.lblCurrentPeriod.Size = New System.Drawing.Size(87, 34)
    Me.lblCurrentPeriod.Text = "ToolStripLabel3"
    '
    'btnInfo
    '
    Me.btnInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnInfo.Image = CType(resources.GetObject("btnInfo.Image"), System.Drawing.Image)
    Me.btnInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.btnInfo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnInfo.Name = "btnInfo"
    Me.btnInfo.Size = New System.Drawing.Size(36, 34)
    Me.btnInfo.Text = "ToolStripButton1"
    Me.btnInfo.ToolTipText = "Lizenzinformation abrufen!"
    '
    'btnHelp
    '
    Me.btnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
    Me.btnHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnHelp.Name = "btnHelp"
    Me.btnHelp.Size = New System.Drawing.Size(36, 34)
    Me.btnHelp.Text = "bntHelp"
    Me.btnHelp.ToolTipText = "Ruft das elektronische Benutzerhandbuch des Konverters auf."
    '
    'ToolStripButtonRemoteHelp
    '
    Me.ToolStripButtonRemoteHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButtonRemoteHelp.Image = CType(resources.GetObject("ToolStripButtonRemoteHelp.Image"), System.Drawing.Image)
    Me.ToolStripButtonRemoteHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.ToolStripButtonRemoteHelp.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButtonRemoteHelp.Name = "ToolStripButtonRemoteHelp"
    Me.ToolStripButtonRemoteHelp.Size = New System.Drawing.Size(36, 34)
    Me.ToolStripButtonRemoteHelp.Text = "ToolStripButtonRemoteHelp"
    Me.ToolStripButtonRemoteHelp.ToolTipText = "Aktiviert die Fernwartungssoftware für Unterstützung durch ixnovia."
    '
    'Panel1
    '
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(0, 37)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(1242, 611)
    Me.Panel1.TabIndex = 1
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(0, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(39, 13)
    Me.Label1.TabIndex = 3
    Me.Label1.Text = "Label1"
    '
    'Main
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1242, 648)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.Label1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Name = "Main"
    Me.Text = "IxteNix - Universal-Datenkonverter"
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
  Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents btnQuit As System.Windows.Forms.ToolStripButton
  Friend WithEvents txtFocusDummy As System.Windows.Forms.ToolStripTextBox
  Friend WithEvents cbxFunctions As System.Windows.Forms.ToolStripComboBox
  Friend WithEvents cbxStores As System.Windows.Forms.ToolStripComboBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents btnInfo As System.Windows.Forms.ToolStripButton
  Friend WithEvents lblCurrentPeriod As System.Windows.Forms.ToolStripLabel
  Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripButtonRemoteHelp As System.Windows.Forms.ToolStripButton
End Class
