<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreAccountingProperties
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
        Me.cbxFinancialYearBeginMonth = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAccountProlongation = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtImpersonalAccountsLength = New System.Windows.Forms.TextBox()
        Me.lblMandantenNr = New System.Windows.Forms.Label()
        Me.txtMandantenNr = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cbxFinancialYearBeginMonth
        '
        Me.cbxFinancialYearBeginMonth.FormattingEnabled = True
        Me.cbxFinancialYearBeginMonth.Location = New System.Drawing.Point(175, 114)
        Me.cbxFinancialYearBeginMonth.Name = "cbxFinancialYearBeginMonth"
        Me.cbxFinancialYearBeginMonth.Size = New System.Drawing.Size(100, 21)
        Me.cbxFinancialYearBeginMonth.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(41, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Beginn Wirtschaftsjahr"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Konto-Nrn. Erweiterung"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAccountProlongation
        '
        Me.txtAccountProlongation.Location = New System.Drawing.Point(175, 88)
        Me.txtAccountProlongation.Name = "txtAccountProlongation"
        Me.txtAccountProlongation.Size = New System.Drawing.Size(36, 20)
        Me.txtAccountProlongation.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "max. Länge der Sachkonten"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtImpersonalAccountsLength
        '
        Me.txtImpersonalAccountsLength.Location = New System.Drawing.Point(175, 62)
        Me.txtImpersonalAccountsLength.Name = "txtImpersonalAccountsLength"
        Me.txtImpersonalAccountsLength.Size = New System.Drawing.Size(36, 20)
        Me.txtImpersonalAccountsLength.TabIndex = 1
        '
        'lblMandantenNr
        '
        Me.lblMandantenNr.AutoSize = True
        Me.lblMandantenNr.Location = New System.Drawing.Point(79, 38)
        Me.lblMandantenNr.Name = "lblMandantenNr"
        Me.lblMandantenNr.Size = New System.Drawing.Size(75, 13)
        Me.lblMandantenNr.TabIndex = 40
        Me.lblMandantenNr.Text = "Mandanten-Nr"
        Me.lblMandantenNr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMandantenNr
        '
        Me.txtMandantenNr.Location = New System.Drawing.Point(175, 35)
        Me.txtMandantenNr.Name = "txtMandantenNr"
        Me.txtMandantenNr.Size = New System.Drawing.Size(100, 20)
        Me.txtMandantenNr.TabIndex = 0
        '
        'frmStoreAccountingProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 170)
        Me.Controls.Add(Me.cbxFinancialYearBeginMonth)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAccountProlongation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtImpersonalAccountsLength)
        Me.Controls.Add(Me.lblMandantenNr)
        Me.Controls.Add(Me.txtMandantenNr)
        Me.Name = "frmStoreAccountingProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Einstellungen Buchhaltung - allgemein"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cbxFinancialYearBeginMonth As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAccountProlongation As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtImpersonalAccountsLength As TextBox
    Friend WithEvents lblMandantenNr As Label
    Friend WithEvents txtMandantenNr As TextBox
End Class
