<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCoworkerList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoworkerList))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonFilterRemove = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabelSuchen = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBoxSuchen = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExcel = New System.Windows.Forms.ToolStripButton()
        Me.DataGridview1 = New dekodiUniversal.DataGridview()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonFilterRemove, Me.ToolStripLabelSuchen, Me.ToolStripTextBoxSuchen, Me.ToolStripSeparator1, Me.btnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(947, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonFilterRemove
        '
        Me.ToolStripButtonFilterRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFilterRemove.Image = CType(resources.GetObject("ToolStripButtonFilterRemove.Image"), System.Drawing.Image)
        Me.ToolStripButtonFilterRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFilterRemove.Name = "ToolStripButtonFilterRemove"
        Me.ToolStripButtonFilterRemove.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonFilterRemove.Text = "ToolStripButtonFilterRemove"
        Me.ToolStripButtonFilterRemove.ToolTipText = "Filter entfernen und wieder die gesamte Personalliste anzeigen"
        '
        'ToolStripLabelSuchen
        '
        Me.ToolStripLabelSuchen.AutoToolTip = True
        Me.ToolStripLabelSuchen.Name = "ToolStripLabelSuchen"
        Me.ToolStripLabelSuchen.Size = New System.Drawing.Size(59, 22)
        Me.ToolStripLabelSuchen.Text = "Filter nach:"
        '
        'ToolStripTextBoxSuchen
        '
        Me.ToolStripTextBoxSuchen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.ToolStripTextBoxSuchen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBoxSuchen.Name = "ToolStripTextBoxSuchen"
        Me.ToolStripTextBoxSuchen.Size = New System.Drawing.Size(100, 25)
        Me.ToolStripTextBoxSuchen.ToolTipText = "Suchbegriff eingeben und mit Return bestätigen."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnExcel
        '
        Me.btnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExcel.Image = My.Resources.Resources.Excel
        Me.btnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(23, 22)
        Me.btnExcel.Text = "ToolStripButton1"
        Me.btnExcel.ToolTipText = "Personalliste nach Excel exportieren."
        '
        'DataGridview1
        '
        Me.DataGridview1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridview1.Location = New System.Drawing.Point(0, 25)
        Me.DataGridview1.Name = "DataGridview1"
        Me.DataGridview1.Size = New System.Drawing.Size(947, 248)
        Me.DataGridview1.TabIndex = 8
        '
        'frmCoworkerList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(947, 273)
        Me.Controls.Add(Me.DataGridview1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmCoworkerList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmCoworkerList"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DataGridview1 As dekodiUniversal.DataGridview
    Friend WithEvents ToolStripLabelSuchen As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBoxSuchen As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButtonFilterRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExcel As System.Windows.Forms.ToolStripButton
End Class
