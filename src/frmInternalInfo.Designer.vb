<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInternalInfo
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
        Me.txtDataBasePath = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtApplicationPath = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDataBaseVersion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtDataBasePath
        '
        Me.txtDataBasePath.Enabled = False
        Me.txtDataBasePath.Location = New System.Drawing.Point(178, 41)
        Me.txtDataBasePath.Name = "txtDataBasePath"
        Me.txtDataBasePath.ReadOnly = True
        Me.txtDataBasePath.Size = New System.Drawing.Size(679, 20)
        Me.txtDataBasePath.TabIndex = 32
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Datenbankverzeichnis"
        '
        'txtApplicationPath
        '
        Me.txtApplicationPath.Enabled = False
        Me.txtApplicationPath.Location = New System.Drawing.Point(178, 116)
        Me.txtApplicationPath.Name = "txtApplicationPath"
        Me.txtApplicationPath.ReadOnly = True
        Me.txtApplicationPath.Size = New System.Drawing.Size(679, 20)
        Me.txtApplicationPath.TabIndex = 34
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 119)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Programmverzeichnis"
        '
        'txtDataBaseVersion
        '
        Me.txtDataBaseVersion.Location = New System.Drawing.Point(178, 78)
        Me.txtDataBaseVersion.Name = "txtDataBaseVersion"
        Me.txtDataBaseVersion.ReadOnly = True
        Me.txtDataBaseVersion.Size = New System.Drawing.Size(44, 20)
        Me.txtDataBaseVersion.TabIndex = 38
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(55, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Datenbankversion"
        '
        'frmInternalInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 221)
        Me.Controls.Add(Me.txtDataBaseVersion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtApplicationPath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDataBasePath)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmInternalInfo"
        Me.Text = "frmInternalInfo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDataBasePath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtApplicationPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDataBaseVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
