<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInternalFunctions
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
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnTablesDataBase = New System.Windows.Forms.Button()
        Me.btnTablesWage = New System.Windows.Forms.Button()
        Me.btnTablesCash = New System.Windows.Forms.Button()
        Me.btnTablesZalbeVia = New System.Windows.Forms.Button()
        Me.btnAccessCodes = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnInfo
        '
        Me.btnInfo.Location = New System.Drawing.Point(12, 12)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(260, 29)
        Me.btnInfo.TabIndex = 0
        Me.btnInfo.Text = "Programm- und Datenbankinformationen"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'btnTablesDataBase
        '
        Me.btnTablesDataBase.Location = New System.Drawing.Point(12, 47)
        Me.btnTablesDataBase.Name = "btnTablesDataBase"
        Me.btnTablesDataBase.Size = New System.Drawing.Size(260, 29)
        Me.btnTablesDataBase.TabIndex = 1
        Me.btnTablesDataBase.Tag = "0"
        Me.btnTablesDataBase.Text = "Tabellen Datenbank"
        Me.btnTablesDataBase.UseVisualStyleBackColor = True
        '
        'btnTablesWage
        '
        Me.btnTablesWage.Location = New System.Drawing.Point(12, 82)
        Me.btnTablesWage.Name = "btnTablesWage"
        Me.btnTablesWage.Size = New System.Drawing.Size(260, 29)
        Me.btnTablesWage.TabIndex = 2
        Me.btnTablesWage.Tag = "1"
        Me.btnTablesWage.Text = "Tabellen Lohn"
        Me.btnTablesWage.UseVisualStyleBackColor = True
        '
        'btnTablesCash
        '
        Me.btnTablesCash.Location = New System.Drawing.Point(12, 117)
        Me.btnTablesCash.Name = "btnTablesCash"
        Me.btnTablesCash.Size = New System.Drawing.Size(260, 29)
        Me.btnTablesCash.TabIndex = 3
        Me.btnTablesCash.Tag = "2"
        Me.btnTablesCash.Text = "Tabellen Kasse"
        Me.btnTablesCash.UseVisualStyleBackColor = True
        '
        'btnTablesZalbeVia
        '
        Me.btnTablesZalbeVia.Location = New System.Drawing.Point(12, 152)
        Me.btnTablesZalbeVia.Name = "btnTablesZalbeVia"
        Me.btnTablesZalbeVia.Size = New System.Drawing.Size(260, 29)
        Me.btnTablesZalbeVia.TabIndex = 4
        Me.btnTablesZalbeVia.Tag = "3"
        Me.btnTablesZalbeVia.Text = "Tabellen ZalbeVia"
        Me.btnTablesZalbeVia.UseVisualStyleBackColor = True
        '
        'btnAccessCodes
        '
        Me.btnAccessCodes.Location = New System.Drawing.Point(12, 187)
        Me.btnAccessCodes.Name = "btnAccessCodes"
        Me.btnAccessCodes.Size = New System.Drawing.Size(260, 29)
        Me.btnAccessCodes.TabIndex = 5
        Me.btnAccessCodes.Text = "Zugangsdaten Datenabruf"
        Me.btnAccessCodes.UseVisualStyleBackColor = True
        '
        'frmInternalFunctions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 227)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.btnTablesDataBase)
        Me.Controls.Add(Me.btnTablesWage)
        Me.Controls.Add(Me.btnTablesCash)
        Me.Controls.Add(Me.btnTablesZalbeVia)
        Me.Controls.Add(Me.btnAccessCodes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInternalFunctions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Interner Bereich"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnTablesDataBase As System.Windows.Forms.Button
    Friend WithEvents btnTablesWage As System.Windows.Forms.Button
    Friend WithEvents btnTablesCash As System.Windows.Forms.Button
    Friend WithEvents btnTablesZalbeVia As System.Windows.Forms.Button
    Friend WithEvents btnAccessCodes As System.Windows.Forms.Button
End Class
