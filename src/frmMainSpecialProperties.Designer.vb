<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainSpecialProperties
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.CheckBoxFillAccountingDocNoWithDate = New System.Windows.Forms.CheckBox()
        Me.GroupBoxLowWageWorkers = New System.Windows.Forms.GroupBox()
        Me.txtLowWageWorkersMaxMonthWage = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBoxLowWageWorkers = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSetFeastHoursAlwaysToF = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOverTimeTresholdHours = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxUserZalbeViaPaginNo = New System.Windows.Forms.CheckBox()
        Me.txtNextZalbeViaPaginNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBoxLowWageWorkers.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CausesValidation = False
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(401, 438)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 14
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.CausesValidation = False
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 16
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'CheckBoxFillAccountingDocNoWithDate
        '
        Me.CheckBoxFillAccountingDocNoWithDate.AutoSize = True
        Me.CheckBoxFillAccountingDocNoWithDate.Location = New System.Drawing.Point(33, 12)
        Me.CheckBoxFillAccountingDocNoWithDate.Name = "CheckBoxFillAccountingDocNoWithDate"
        Me.CheckBoxFillAccountingDocNoWithDate.Size = New System.Drawing.Size(199, 17)
        Me.CheckBoxFillAccountingDocNoWithDate.TabIndex = 0
        Me.CheckBoxFillAccountingDocNoWithDate.Text = "Fibu-Beleg-Nummer mit Datum füllen."
        Me.CheckBoxFillAccountingDocNoWithDate.UseVisualStyleBackColor = True
        '
        'GroupBoxLowWageWorkers
        '
        Me.GroupBoxLowWageWorkers.Controls.Add(Me.txtLowWageWorkersMaxMonthWage)
        Me.GroupBoxLowWageWorkers.Controls.Add(Me.Label6)
        Me.GroupBoxLowWageWorkers.Location = New System.Drawing.Point(33, 116)
        Me.GroupBoxLowWageWorkers.Name = "GroupBoxLowWageWorkers"
        Me.GroupBoxLowWageWorkers.Size = New System.Drawing.Size(319, 61)
        Me.GroupBoxLowWageWorkers.TabIndex = 2
        Me.GroupBoxLowWageWorkers.TabStop = False
        Me.GroupBoxLowWageWorkers.Text = "Einstellungen"
        '
        'txtLowWageWorkersMaxMonthWage
        '
        Me.txtLowWageWorkersMaxMonthWage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLowWageWorkersMaxMonthWage.Location = New System.Drawing.Point(212, 27)
        Me.txtLowWageWorkersMaxMonthWage.Name = "txtLowWageWorkersMaxMonthWage"
        Me.txtLowWageWorkersMaxMonthWage.Size = New System.Drawing.Size(83, 20)
        Me.txtLowWageWorkersMaxMonthWage.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Maximales Gehalt pro Monat:"
        '
        'CheckBoxLowWageWorkers
        '
        Me.CheckBoxLowWageWorkers.AutoSize = True
        Me.CheckBoxLowWageWorkers.Location = New System.Drawing.Point(33, 80)
        Me.CheckBoxLowWageWorkers.Name = "CheckBoxLowWageWorkers"
        Me.CheckBoxLowWageWorkers.Size = New System.Drawing.Size(256, 17)
        Me.CheckBoxLowWageWorkers.TabIndex = 1
        Me.CheckBoxLowWageWorkers.Text = "Lohndaten geringfügig Beschäftigte überwachen"
        Me.CheckBoxLowWageWorkers.UseVisualStyleBackColor = True
        '
        'CheckBoxSetFeastHoursAlwaysToF
        '
        Me.CheckBoxSetFeastHoursAlwaysToF.AutoSize = True
        Me.CheckBoxSetFeastHoursAlwaysToF.Location = New System.Drawing.Point(33, 210)
        Me.CheckBoxSetFeastHoursAlwaysToF.Name = "CheckBoxSetFeastHoursAlwaysToF"
        Me.CheckBoxSetFeastHoursAlwaysToF.Size = New System.Drawing.Size(299, 17)
        Me.CheckBoxSetFeastHoursAlwaysToF.TabIndex = 3
        Me.CheckBoxSetFeastHoursAlwaysToF.Text = "Feiertagstunden immer unter Arbeitsschlüssel 'FZ' buchen."
        Me.CheckBoxSetFeastHoursAlwaysToF.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Überstunden-Schwellwert:"
        '
        'txtOverTimeTresholdHours
        '
        Me.txtOverTimeTresholdHours.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOverTimeTresholdHours.Location = New System.Drawing.Point(167, 258)
        Me.txtOverTimeTresholdHours.Name = "txtOverTimeTresholdHours"
        Me.txtOverTimeTresholdHours.Size = New System.Drawing.Size(65, 20)
        Me.txtOverTimeTresholdHours.TabIndex = 2
        Me.txtOverTimeTresholdHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(242, 262)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Stunden pro Monat"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxUserZalbeViaPaginNo)
        Me.GroupBox1.Controls.Add(Me.txtNextZalbeViaPaginNo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 301)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(319, 92)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ZalbeVia"
        '
        'CheckBoxUserZalbeViaPaginNo
        '
        Me.CheckBoxUserZalbeViaPaginNo.AutoSize = True
        Me.CheckBoxUserZalbeViaPaginNo.Location = New System.Drawing.Point(23, 24)
        Me.CheckBoxUserZalbeViaPaginNo.Name = "CheckBoxUserZalbeViaPaginNo"
        Me.CheckBoxUserZalbeViaPaginNo.Size = New System.Drawing.Size(187, 17)
        Me.CheckBoxUserZalbeViaPaginNo.TabIndex = 8
        Me.CheckBoxUserZalbeViaPaginNo.Text = "ZalbeVia Paginier-Nr. verwenden"
        Me.CheckBoxUserZalbeViaPaginNo.UseVisualStyleBackColor = True
        '
        'txtNextZalbeViaPaginNo
        '
        Me.txtNextZalbeViaPaginNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNextZalbeViaPaginNo.Location = New System.Drawing.Point(181, 53)
        Me.txtNextZalbeViaPaginNo.Name = "txtNextZalbeViaPaginNo"
        Me.txtNextZalbeViaPaginNo.Size = New System.Drawing.Size(83, 20)
        Me.txtNextZalbeViaPaginNo.TabIndex = 1
        Me.txtNextZalbeViaPaginNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Nächste ZalbeVia Paginier-Nr:"
        '
        'frmMainSpecialProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(559, 479)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOverTimeTresholdHours)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxSetFeastHoursAlwaysToF)
        Me.Controls.Add(Me.CheckBoxLowWageWorkers)
        Me.Controls.Add(Me.GroupBoxLowWageWorkers)
        Me.Controls.Add(Me.CheckBoxFillAccountingDocNoWithDate)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainSpecialProperties"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Storeübergreifende Sondereinstellungen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBoxLowWageWorkers.ResumeLayout(False)
        Me.GroupBoxLowWageWorkers.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents CheckBoxFillAccountingDocNoWithDate As CheckBox
    Friend WithEvents GroupBoxLowWageWorkers As GroupBox
    Friend WithEvents CheckBoxLowWageWorkers As CheckBox
    Friend WithEvents txtLowWageWorkersMaxMonthWage As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CheckBoxSetFeastHoursAlwaysToF As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtOverTimeTresholdHours As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckBoxUserZalbeViaPaginNo As CheckBox
    Friend WithEvents txtNextZalbeViaPaginNo As TextBox
    Friend WithEvents Label3 As Label
End Class
