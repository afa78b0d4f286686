<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImport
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
        Me.lblStoreInfo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMonat = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBoxDatenart = New System.Windows.Forms.GroupBox()
        Me.rdBtnZalbeViaData = New System.Windows.Forms.RadioButton()
        Me.rdBtnStoreData = New System.Windows.Forms.RadioButton()
        Me.GroupBoxZeitraum = New System.Windows.Forms.GroupBox()
        Me.cbxMonat = New System.Windows.Forms.ComboBox()
        Me.cbxJahr = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBoxAbrufMode = New System.Windows.Forms.GroupBox()
        Me.rdBtnRundRuf = New System.Windows.Forms.RadioButton()
        Me.rdBtNEinzelabruf = New System.Windows.Forms.RadioButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonImportProtocol = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabelSammelabruf = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripProgressBarSammelabruf = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripLabelDummy = New System.Windows.Forms.ToolStripLabel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBoxDatenart.SuspendLayout()
        Me.GroupBoxZeitraum.SuspendLayout()
        Me.GroupBoxAbrufMode.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStoreInfo
        '
        Me.lblStoreInfo.AutoSize = True
        Me.lblStoreInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStoreInfo.Location = New System.Drawing.Point(263, 31)
        Me.lblStoreInfo.Name = "lblStoreInfo"
        Me.lblStoreInfo.Size = New System.Drawing.Size(94, 18)
        Me.lblStoreInfo.TabIndex = 21
        Me.lblStoreInfo.Text = "lblStoreInfo"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(268, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Abruf:"
        '
        'lblMonat
        '
        Me.lblMonat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMonat.AutoSize = True
        Me.lblMonat.Location = New System.Drawing.Point(263, 133)
        Me.lblMonat.Name = "lblMonat"
        Me.lblMonat.Size = New System.Drawing.Size(40, 13)
        Me.lblMonat.TabIndex = 18
        Me.lblMonat.Text = "Monat:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(273, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Jahr:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(263, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Abrechnungszeitraum:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(0, 0)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GroupBoxDatenart
        '
        Me.GroupBoxDatenart.Controls.Add(Me.rdBtnZalbeViaData)
        Me.GroupBoxDatenart.Controls.Add(Me.rdBtnStoreData)
        Me.GroupBoxDatenart.Location = New System.Drawing.Point(12, 285)
        Me.GroupBoxDatenart.Name = "GroupBoxDatenart"
        Me.GroupBoxDatenart.Size = New System.Drawing.Size(457, 89)
        Me.GroupBoxDatenart.TabIndex = 34
        Me.GroupBoxDatenart.TabStop = False
        Me.GroupBoxDatenart.Text = "Datenart"
        '
        'rdBtnZalbeViaData
        '
        Me.rdBtnZalbeViaData.AutoCheck = False
        Me.rdBtnZalbeViaData.AutoSize = True
        Me.rdBtnZalbeViaData.Location = New System.Drawing.Point(15, 51)
        Me.rdBtnZalbeViaData.Name = "rdBtnZalbeViaData"
        Me.rdBtnZalbeViaData.Size = New System.Drawing.Size(176, 17)
        Me.rdBtnZalbeViaData.TabIndex = 3
        Me.rdBtnZalbeViaData.TabStop = True
        Me.rdBtnZalbeViaData.Text = "ZalbeVia Eingangsrechnungen"
        Me.rdBtnZalbeViaData.UseVisualStyleBackColor = True
        '
        'rdBtnStoreData
        '
        Me.rdBtnStoreData.AutoCheck = False
        Me.rdBtnStoreData.AutoSize = True
        Me.rdBtnStoreData.Location = New System.Drawing.Point(15, 28)
        Me.rdBtnStoreData.Name = "rdBtnStoreData"
        Me.rdBtnStoreData.Size = New System.Drawing.Size(138, 17)
        Me.rdBtnStoreData.TabIndex = 2
        Me.rdBtnStoreData.TabStop = True
        Me.rdBtnStoreData.Text = "Kassen- und Lohndaten"
        Me.rdBtnStoreData.UseVisualStyleBackColor = True
        '
        'GroupBoxZeitraum
        '
        Me.GroupBoxZeitraum.Controls.Add(Me.cbxMonat)
        Me.GroupBoxZeitraum.Controls.Add(Me.cbxJahr)
        Me.GroupBoxZeitraum.Controls.Add(Me.Label7)
        Me.GroupBoxZeitraum.Controls.Add(Me.Label6)
        Me.GroupBoxZeitraum.Location = New System.Drawing.Point(12, 164)
        Me.GroupBoxZeitraum.Name = "GroupBoxZeitraum"
        Me.GroupBoxZeitraum.Size = New System.Drawing.Size(457, 89)
        Me.GroupBoxZeitraum.TabIndex = 33
        Me.GroupBoxZeitraum.TabStop = False
        Me.GroupBoxZeitraum.Text = "Abrechnungszeitraum"
        '
        'cbxMonat
        '
        Me.cbxMonat.FormattingEnabled = True
        Me.cbxMonat.Location = New System.Drawing.Point(58, 52)
        Me.cbxMonat.Name = "cbxMonat"
        Me.cbxMonat.Size = New System.Drawing.Size(95, 21)
        Me.cbxMonat.TabIndex = 17
        '
        'cbxJahr
        '
        Me.cbxJahr.FormattingEnabled = True
        Me.cbxJahr.Location = New System.Drawing.Point(58, 25)
        Me.cbxJahr.Name = "cbxJahr"
        Me.cbxJahr.Size = New System.Drawing.Size(81, 21)
        Me.cbxJahr.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Jahr:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Monat:"
        '
        'GroupBoxAbrufMode
        '
        Me.GroupBoxAbrufMode.Controls.Add(Me.rdBtnRundRuf)
        Me.GroupBoxAbrufMode.Controls.Add(Me.rdBtNEinzelabruf)
        Me.GroupBoxAbrufMode.Location = New System.Drawing.Point(12, 60)
        Me.GroupBoxAbrufMode.Name = "GroupBoxAbrufMode"
        Me.GroupBoxAbrufMode.Size = New System.Drawing.Size(457, 71)
        Me.GroupBoxAbrufMode.TabIndex = 32
        Me.GroupBoxAbrufMode.TabStop = False
        Me.GroupBoxAbrufMode.Text = "Abrufart"
        '
        'rdBtnRundRuf
        '
        Me.rdBtnRundRuf.AutoSize = True
        Me.rdBtnRundRuf.Location = New System.Drawing.Point(15, 46)
        Me.rdBtnRundRuf.Name = "rdBtnRundRuf"
        Me.rdBtnRundRuf.Size = New System.Drawing.Size(63, 17)
        Me.rdBtnRundRuf.TabIndex = 1
        Me.rdBtnRundRuf.Text = "Rundruf"
        Me.rdBtnRundRuf.UseVisualStyleBackColor = True
        '
        'rdBtNEinzelabruf
        '
        Me.rdBtNEinzelabruf.AutoSize = True
        Me.rdBtNEinzelabruf.Location = New System.Drawing.Point(15, 23)
        Me.rdBtNEinzelabruf.Name = "rdBtNEinzelabruf"
        Me.rdBtNEinzelabruf.Size = New System.Drawing.Size(77, 17)
        Me.rdBtNEinzelabruf.TabIndex = 0
        Me.rdBtNEinzelabruf.Text = "Einzelabruf"
        Me.rdBtNEinzelabruf.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonImportProtocol, Me.ToolStripSeparator1, Me.ToolStripLabelSammelabruf, Me.ToolStripProgressBarSammelabruf, Me.ToolStripLabelDummy})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(507, 25)
        Me.ToolStrip2.TabIndex = 31
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButtonImportProtocol
        '
        Me.ToolStripButtonImportProtocol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonImportProtocol.Image = My.Resources.Resources.info
        Me.ToolStripButtonImportProtocol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonImportProtocol.Name = "ToolStripButtonImportProtocol"
        Me.ToolStripButtonImportProtocol.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonImportProtocol.Text = "ToolStripButtonImportProtocol"
        Me.ToolStripButtonImportProtocol.ToolTipText = "Übersicht  Datenimport"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelSammelabruf
        '
        Me.ToolStripLabelSammelabruf.Name = "ToolStripLabelSammelabruf"
        Me.ToolStripLabelSammelabruf.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripProgressBarSammelabruf
        '
        Me.ToolStripProgressBarSammelabruf.AutoSize = False
        Me.ToolStripProgressBarSammelabruf.Name = "ToolStripProgressBarSammelabruf"
        Me.ToolStripProgressBarSammelabruf.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripProgressBarSammelabruf.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripLabelDummy
        '
        Me.ToolStripLabelDummy.Name = "ToolStripLabelDummy"
        Me.ToolStripLabelDummy.Size = New System.Drawing.Size(0, 22)
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Button_Cancel, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button_OK, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(321, 411)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(148, 29)
        Me.TableLayoutPanel3.TabIndex = 36
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.Location = New System.Drawing.Point(77, 3)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(68, 23)
        Me.Button_Cancel.TabIndex = 4
        Me.Button_Cancel.Text = "Abbrechen"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_OK.Location = New System.Drawing.Point(3, 3)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(68, 23)
        Me.Button_OK.TabIndex = 3
        Me.Button_OK.Text = "OK"
        '
        'dlgImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 468)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.GroupBoxDatenart)
        Me.Controls.Add(Me.GroupBoxZeitraum)
        Me.Controls.Add(Me.GroupBoxAbrufMode)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Name = "dlgImport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Daten abrufen / importieren"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBoxDatenart.ResumeLayout(False)
        Me.GroupBoxDatenart.PerformLayout()
        Me.GroupBoxZeitraum.ResumeLayout(False)
        Me.GroupBoxZeitraum.PerformLayout()
        Me.GroupBoxAbrufMode.ResumeLayout(False)
        Me.GroupBoxAbrufMode.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblStoreInfo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMonat As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBoxDatenart As System.Windows.Forms.GroupBox
    Friend WithEvents rdBtnZalbeViaData As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnStoreData As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxZeitraum As System.Windows.Forms.GroupBox
    Friend WithEvents cbxMonat As System.Windows.Forms.ComboBox
    Friend WithEvents cbxJahr As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAbrufMode As System.Windows.Forms.GroupBox
    Friend WithEvents rdBtnRundRuf As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtNEinzelabruf As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabelSammelabruf As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripProgressBarSammelabruf As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents ToolStripButtonImportProtocol As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabelDummy As System.Windows.Forms.ToolStripLabel
End Class
