<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInternalAccessCodes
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIECode = New System.Windows.Forms.TextBox()
        Me.lblFTPINfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "IExplorer Aufrufcode FTP-Server"
        '
        'txtIECode
        '
        Me.txtIECode.Location = New System.Drawing.Point(200, 49)
        Me.txtIECode.Name = "txtIECode"
        Me.txtIECode.Size = New System.Drawing.Size(530, 20)
        Me.txtIECode.TabIndex = 28
        '
        'lblFTPINfo
        '
        Me.lblFTPINfo.AutoSize = True
        Me.lblFTPINfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFTPINfo.Location = New System.Drawing.Point(197, 85)
        Me.lblFTPINfo.Name = "lblFTPINfo"
        Me.lblFTPINfo.Size = New System.Drawing.Size(45, 13)
        Me.lblFTPINfo.TabIndex = 30
        Me.lblFTPINfo.Text = "Label1"
        '
        'frmInternalAccessCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 125)
        Me.Controls.Add(Me.lblFTPINfo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtIECode)
        Me.Name = "frmInternalAccessCodes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Aufrufcodes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIECode As System.Windows.Forms.TextBox
    Friend WithEvents lblFTPINfo As System.Windows.Forms.Label
End Class
