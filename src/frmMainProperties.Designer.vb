<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainProperties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainProperties))
        Me.lblDataPathRoot = New System.Windows.Forms.Label()
        Me.txtGeneralStoreDataImportPath = New System.Windows.Forms.TextBox()
        Me.cbxDataSupport = New System.Windows.Forms.ComboBox()
        Me.lblDataSupport = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGeneralWageExportPath = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGeneralAccountExportPath = New System.Windows.Forms.TextBox()
        Me.grpDataSupport = New System.Windows.Forms.GroupBox()
        Me.btnFTPProperties = New System.Windows.Forms.Button()
        Me.btnFTPTest = New System.Windows.Forms.Button()
        Me.grpFolders = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBoxDoAutoBackup = New System.Windows.Forms.CheckBox()
        Me.txtGeneralZalbeViaArchivePath = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSelectGeneralZalbeViaArchivPath = New System.Windows.Forms.Button()
        Me.txtGeneralZalbeViaWorkPath = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSelectGeneralZalbeViaWorkPath = New System.Windows.Forms.Button()
        Me.txtGeneralZalbeViaImportPath = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSelectGeneralZalbeViaImportPath = New System.Windows.Forms.Button()
        Me.btnSelectAccountPath = New System.Windows.Forms.Button()
        Me.btnSelectImportPath = New System.Windows.Forms.Button()
        Me.btnSelecWagePath = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnLizenInfo = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnExtraOptions = New System.Windows.Forms.Button()
        Me.btnExclude_P_FileFields = New System.Windows.Forms.Button()
        Me.cbxAccSystem = New System.Windows.Forms.ComboBox()
        Me.Loh = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxWageSystem = New System.Windows.Forms.ComboBox()
        Me.LabelDatevBeraterNo = New System.Windows.Forms.Label()
        Me.txtDatevBeraterNo = New System.Windows.Forms.TextBox()
        Me.grpSystems = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbxAccExportFormatID = New System.Windows.Forms.ComboBox()
        Me.grpDataSupport.SuspendLayout()
        Me.grpFolders.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpSystems.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDataPathRoot
        '
        Me.lblDataPathRoot.Location = New System.Drawing.Point(8, 31)
        Me.lblDataPathRoot.Name = "lblDataPathRoot"
        Me.lblDataPathRoot.Size = New System.Drawing.Size(187, 13)
        Me.lblDataPathRoot.TabIndex = 0
        Me.lblDataPathRoot.Text = "Import-Verzeichnis Storedaten"
        Me.lblDataPathRoot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGeneralStoreDataImportPath
        '
        Me.txtGeneralStoreDataImportPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGeneralStoreDataImportPath.Location = New System.Drawing.Point(225, 29)
        Me.txtGeneralStoreDataImportPath.Name = "txtGeneralStoreDataImportPath"
        Me.txtGeneralStoreDataImportPath.Size = New System.Drawing.Size(686, 20)
        Me.txtGeneralStoreDataImportPath.TabIndex = 1
        '
        'cbxDataSupport
        '
        Me.cbxDataSupport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxDataSupport.FormattingEnabled = True
        Me.cbxDataSupport.Location = New System.Drawing.Point(225, 34)
        Me.cbxDataSupport.Name = "cbxDataSupport"
        Me.cbxDataSupport.Size = New System.Drawing.Size(137, 21)
        Me.cbxDataSupport.TabIndex = 1
        '
        'lblDataSupport
        '
        Me.lblDataSupport.AutoSize = True
        Me.lblDataSupport.Location = New System.Drawing.Point(97, 37)
        Me.lblDataSupport.Name = "lblDataSupport"
        Me.lblDataSupport.Size = New System.Drawing.Size(102, 13)
        Me.lblDataSupport.TabIndex = 0
        Me.lblDataSupport.Text = "Übertragungsmodus"
        '
        'Label2
        '
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Export-Verzeichnis Lohnbuchhaltung"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGeneralWageExportPath
        '
        Me.txtGeneralWageExportPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGeneralWageExportPath.Location = New System.Drawing.Point(225, 180)
        Me.txtGeneralWageExportPath.Name = "txtGeneralWageExportPath"
        Me.txtGeneralWageExportPath.Size = New System.Drawing.Size(686, 20)
        Me.txtGeneralWageExportPath.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Export-Verzeichnis Finanzbuchhaltung"
        '
        'txtGeneralAccountExportPath
        '
        Me.txtGeneralAccountExportPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGeneralAccountExportPath.Location = New System.Drawing.Point(225, 209)
        Me.txtGeneralAccountExportPath.Name = "txtGeneralAccountExportPath"
        Me.txtGeneralAccountExportPath.Size = New System.Drawing.Size(686, 20)
        Me.txtGeneralAccountExportPath.TabIndex = 16
        '
        'grpDataSupport
        '
        Me.grpDataSupport.Controls.Add(Me.btnFTPProperties)
        Me.grpDataSupport.Controls.Add(Me.lblDataSupport)
        Me.grpDataSupport.Controls.Add(Me.cbxDataSupport)
        Me.grpDataSupport.Controls.Add(Me.btnFTPTest)
        Me.grpDataSupport.Location = New System.Drawing.Point(9, 553)
        Me.grpDataSupport.Name = "grpDataSupport"
        Me.grpDataSupport.Size = New System.Drawing.Size(985, 78)
        Me.grpDataSupport.TabIndex = 1
        Me.grpDataSupport.TabStop = False
        Me.grpDataSupport.Text = "Datenbereitstellung Storedaten (Kasse + Lohn)"
        '
        'btnFTPProperties
        '
        Me.btnFTPProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFTPProperties.Location = New System.Drawing.Point(435, 30)
        Me.btnFTPProperties.Name = "btnFTPProperties"
        Me.btnFTPProperties.Size = New System.Drawing.Size(172, 26)
        Me.btnFTPProperties.TabIndex = 3
        Me.btnFTPProperties.Text = "Erweiterte SFTP Einstellungen ..."
        Me.btnFTPProperties.UseVisualStyleBackColor = True
        '
        'btnFTPTest
        '
        Me.btnFTPTest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFTPTest.Image = My.Resources.Resources.network
        Me.btnFTPTest.Location = New System.Drawing.Point(379, 30)
        Me.btnFTPTest.Name = "btnFTPTest"
        Me.btnFTPTest.Size = New System.Drawing.Size(33, 26)
        Me.btnFTPTest.TabIndex = 2
        Me.btnFTPTest.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFTPTest.UseVisualStyleBackColor = True
        '
        'grpFolders
        '
        Me.grpFolders.Controls.Add(Me.Label8)
        Me.grpFolders.Controls.Add(Me.CheckBoxDoAutoBackup)
        Me.grpFolders.Controls.Add(Me.txtGeneralZalbeViaArchivePath)
        Me.grpFolders.Controls.Add(Me.Label7)
        Me.grpFolders.Controls.Add(Me.btnSelectGeneralZalbeViaArchivPath)
        Me.grpFolders.Controls.Add(Me.txtGeneralZalbeViaWorkPath)
        Me.grpFolders.Controls.Add(Me.Label5)
        Me.grpFolders.Controls.Add(Me.btnSelectGeneralZalbeViaWorkPath)
        Me.grpFolders.Controls.Add(Me.txtGeneralZalbeViaImportPath)
        Me.grpFolders.Controls.Add(Me.Label4)
        Me.grpFolders.Controls.Add(Me.btnSelectGeneralZalbeViaImportPath)
        Me.grpFolders.Controls.Add(Me.txtGeneralAccountExportPath)
        Me.grpFolders.Controls.Add(Me.txtGeneralStoreDataImportPath)
        Me.grpFolders.Controls.Add(Me.btnSelectAccountPath)
        Me.grpFolders.Controls.Add(Me.lblDataPathRoot)
        Me.grpFolders.Controls.Add(Me.Label3)
        Me.grpFolders.Controls.Add(Me.btnSelectImportPath)
        Me.grpFolders.Controls.Add(Me.txtGeneralWageExportPath)
        Me.grpFolders.Controls.Add(Me.btnSelecWagePath)
        Me.grpFolders.Controls.Add(Me.Label2)
        Me.grpFolders.Location = New System.Drawing.Point(12, 187)
        Me.grpFolders.Name = "grpFolders"
        Me.grpFolders.Size = New System.Drawing.Size(985, 277)
        Me.grpFolders.TabIndex = 0
        Me.grpFolders.TabStop = False
        Me.grpFolders.Text = "Daten und Verzeichnisse (gültig für alle Stores)"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(187, 29)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Automatische Datensicherung durchführen"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBoxDoAutoBackup
        '
        Me.CheckBoxDoAutoBackup.AutoSize = True
        Me.CheckBoxDoAutoBackup.Location = New System.Drawing.Point(225, 244)
        Me.CheckBoxDoAutoBackup.Name = "CheckBoxDoAutoBackup"
        Me.CheckBoxDoAutoBackup.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxDoAutoBackup.TabIndex = 19
        Me.CheckBoxDoAutoBackup.UseVisualStyleBackColor = True
        '
        'txtGeneralZalbeViaArchivePath
        '
        Me.txtGeneralZalbeViaArchivePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGeneralZalbeViaArchivePath.Location = New System.Drawing.Point(225, 138)
        Me.txtGeneralZalbeViaArchivePath.Name = "txtGeneralZalbeViaArchivePath"
        Me.txtGeneralZalbeViaArchivePath.Size = New System.Drawing.Size(686, 20)
        Me.txtGeneralZalbeViaArchivePath.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Archiv-Verzeichnis ZalbeVia"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSelectGeneralZalbeViaArchivPath
        '
        Me.btnSelectGeneralZalbeViaArchivPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectGeneralZalbeViaArchivPath.CausesValidation = False
        Me.btnSelectGeneralZalbeViaArchivPath.Image = CType(resources.GetObject("btnSelectGeneralZalbeViaArchivPath.Image"), System.Drawing.Image)
        Me.btnSelectGeneralZalbeViaArchivPath.Location = New System.Drawing.Point(930, 135)
        Me.btnSelectGeneralZalbeViaArchivPath.Name = "btnSelectGeneralZalbeViaArchivPath"
        Me.btnSelectGeneralZalbeViaArchivPath.Size = New System.Drawing.Size(33, 26)
        Me.btnSelectGeneralZalbeViaArchivPath.TabIndex = 11
        Me.btnSelectGeneralZalbeViaArchivPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectGeneralZalbeViaArchivPath.UseVisualStyleBackColor = True
        '
        'txtGeneralZalbeViaWorkPath
        '
        Me.txtGeneralZalbeViaWorkPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGeneralZalbeViaWorkPath.Location = New System.Drawing.Point(225, 105)
        Me.txtGeneralZalbeViaWorkPath.Name = "txtGeneralZalbeViaWorkPath"
        Me.txtGeneralZalbeViaWorkPath.Size = New System.Drawing.Size(686, 20)
        Me.txtGeneralZalbeViaWorkPath.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Arbeits-Verzeichnis ZalbeVia"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSelectGeneralZalbeViaWorkPath
        '
        Me.btnSelectGeneralZalbeViaWorkPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectGeneralZalbeViaWorkPath.CausesValidation = False
        Me.btnSelectGeneralZalbeViaWorkPath.Image = CType(resources.GetObject("btnSelectGeneralZalbeViaWorkPath.Image"), System.Drawing.Image)
        Me.btnSelectGeneralZalbeViaWorkPath.Location = New System.Drawing.Point(930, 102)
        Me.btnSelectGeneralZalbeViaWorkPath.Name = "btnSelectGeneralZalbeViaWorkPath"
        Me.btnSelectGeneralZalbeViaWorkPath.Size = New System.Drawing.Size(33, 26)
        Me.btnSelectGeneralZalbeViaWorkPath.TabIndex = 8
        Me.btnSelectGeneralZalbeViaWorkPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectGeneralZalbeViaWorkPath.UseVisualStyleBackColor = True
        '
        'txtGeneralZalbeViaImportPath
        '
        Me.txtGeneralZalbeViaImportPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGeneralZalbeViaImportPath.Location = New System.Drawing.Point(225, 73)
        Me.txtGeneralZalbeViaImportPath.Name = "txtGeneralZalbeViaImportPath"
        Me.txtGeneralZalbeViaImportPath.Size = New System.Drawing.Size(686, 20)
        Me.txtGeneralZalbeViaImportPath.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Import-Verzeichnis ZalbeVia"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSelectGeneralZalbeViaImportPath
        '
        Me.btnSelectGeneralZalbeViaImportPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectGeneralZalbeViaImportPath.CausesValidation = False
        Me.btnSelectGeneralZalbeViaImportPath.Image = CType(resources.GetObject("btnSelectGeneralZalbeViaImportPath.Image"), System.Drawing.Image)
        Me.btnSelectGeneralZalbeViaImportPath.Location = New System.Drawing.Point(930, 70)
        Me.btnSelectGeneralZalbeViaImportPath.Name = "btnSelectGeneralZalbeViaImportPath"
        Me.btnSelectGeneralZalbeViaImportPath.Size = New System.Drawing.Size(33, 26)
        Me.btnSelectGeneralZalbeViaImportPath.TabIndex = 5
        Me.btnSelectGeneralZalbeViaImportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectGeneralZalbeViaImportPath.UseVisualStyleBackColor = True
        '
        'btnSelectAccountPath
        '
        Me.btnSelectAccountPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAccountPath.CausesValidation = False
        Me.btnSelectAccountPath.Image = CType(resources.GetObject("btnSelectAccountPath.Image"), System.Drawing.Image)
        Me.btnSelectAccountPath.Location = New System.Drawing.Point(930, 210)
        Me.btnSelectAccountPath.Name = "btnSelectAccountPath"
        Me.btnSelectAccountPath.Size = New System.Drawing.Size(33, 26)
        Me.btnSelectAccountPath.TabIndex = 17
        Me.btnSelectAccountPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectAccountPath.UseVisualStyleBackColor = True
        '
        'btnSelectImportPath
        '
        Me.btnSelectImportPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectImportPath.CausesValidation = False
        Me.btnSelectImportPath.Image = CType(resources.GetObject("btnSelectImportPath.Image"), System.Drawing.Image)
        Me.btnSelectImportPath.Location = New System.Drawing.Point(930, 26)
        Me.btnSelectImportPath.Name = "btnSelectImportPath"
        Me.btnSelectImportPath.Size = New System.Drawing.Size(33, 26)
        Me.btnSelectImportPath.TabIndex = 2
        Me.btnSelectImportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectImportPath.UseVisualStyleBackColor = True
        '
        'btnSelecWagePath
        '
        Me.btnSelecWagePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelecWagePath.CausesValidation = False
        Me.btnSelecWagePath.Image = CType(resources.GetObject("btnSelecWagePath.Image"), System.Drawing.Image)
        Me.btnSelecWagePath.Location = New System.Drawing.Point(930, 178)
        Me.btnSelecWagePath.Name = "btnSelecWagePath"
        Me.btnSelecWagePath.Size = New System.Drawing.Size(33, 26)
        Me.btnSelecWagePath.TabIndex = 14
        Me.btnSelecWagePath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelecWagePath.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLizenInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1013, 25)
        Me.ToolStrip1.TabIndex = 33
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnLizenInfo
        '
        Me.btnLizenInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnLizenInfo.Image = My.Resources.Resources.info
        Me.btnLizenInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLizenInfo.Name = "btnLizenInfo"
        Me.btnLizenInfo.Size = New System.Drawing.Size(106, 22)
        Me.btnLizenInfo.Text = "Lizenzinformation"
        Me.btnLizenInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLizenInfo.ToolTipText = "Lizenzinformation anzeigen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExtraOptions)
        Me.GroupBox1.Controls.Add(Me.btnExclude_P_FileFields)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 470)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(982, 77)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Storeübergreifende Einstellungen"
        '
        'btnExtraOptions
        '
        Me.btnExtraOptions.Location = New System.Drawing.Point(223, 32)
        Me.btnExtraOptions.Name = "btnExtraOptions"
        Me.btnExtraOptions.Size = New System.Drawing.Size(204, 27)
        Me.btnExtraOptions.TabIndex = 1
        Me.btnExtraOptions.Text = "Sondereinstellungen"
        Me.btnExtraOptions.UseVisualStyleBackColor = True
        '
        'btnExclude_P_FileFields
        '
        Me.btnExclude_P_FileFields.Location = New System.Drawing.Point(9, 32)
        Me.btnExclude_P_FileFields.Name = "btnExclude_P_FileFields"
        Me.btnExclude_P_FileFields.Size = New System.Drawing.Size(204, 27)
        Me.btnExclude_P_FileFields.TabIndex = 0
        Me.btnExclude_P_FileFields.Text = "Arbeitsschlüssel ein- / ausschließen"
        Me.btnExclude_P_FileFields.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExclude_P_FileFields.UseVisualStyleBackColor = True
        '
        'cbxAccSystem
        '
        Me.cbxAccSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxAccSystem.FormattingEnabled = True
        Me.cbxAccSystem.Location = New System.Drawing.Point(225, 27)
        Me.cbxAccSystem.Name = "cbxAccSystem"
        Me.cbxAccSystem.Size = New System.Drawing.Size(241, 21)
        Me.cbxAccSystem.TabIndex = 1
        '
        'Loh
        '
        Me.Loh.AutoSize = True
        Me.Loh.Location = New System.Drawing.Point(65, 61)
        Me.Loh.Name = "Loh"
        Me.Loh.Size = New System.Drawing.Size(132, 13)
        Me.Loh.TabIndex = 4
        Me.Loh.Text = "Lohnbuchhaltungs-System"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(60, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Finanzbuchhaltungs-System"
        '
        'cbxWageSystem
        '
        Me.cbxWageSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxWageSystem.FormattingEnabled = True
        Me.cbxWageSystem.Location = New System.Drawing.Point(225, 58)
        Me.cbxWageSystem.Name = "cbxWageSystem"
        Me.cbxWageSystem.Size = New System.Drawing.Size(241, 21)
        Me.cbxWageSystem.TabIndex = 5
        '
        'LabelDatevBeraterNo
        '
        Me.LabelDatevBeraterNo.AutoSize = True
        Me.LabelDatevBeraterNo.Location = New System.Drawing.Point(105, 93)
        Me.LabelDatevBeraterNo.Name = "LabelDatevBeraterNo"
        Me.LabelDatevBeraterNo.Size = New System.Drawing.Size(90, 13)
        Me.LabelDatevBeraterNo.TabIndex = 17
        Me.LabelDatevBeraterNo.Text = "Datev-Berater-Nr."
        '
        'txtDatevBeraterNo
        '
        Me.txtDatevBeraterNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatevBeraterNo.Location = New System.Drawing.Point(225, 90)
        Me.txtDatevBeraterNo.Name = "txtDatevBeraterNo"
        Me.txtDatevBeraterNo.Size = New System.Drawing.Size(107, 20)
        Me.txtDatevBeraterNo.TabIndex = 6
        '
        'grpSystems
        '
        Me.grpSystems.Controls.Add(Me.Label6)
        Me.grpSystems.Controls.Add(Me.cbxAccExportFormatID)
        Me.grpSystems.Controls.Add(Me.txtDatevBeraterNo)
        Me.grpSystems.Controls.Add(Me.LabelDatevBeraterNo)
        Me.grpSystems.Controls.Add(Me.cbxWageSystem)
        Me.grpSystems.Controls.Add(Me.Label1)
        Me.grpSystems.Controls.Add(Me.Loh)
        Me.grpSystems.Controls.Add(Me.cbxAccSystem)
        Me.grpSystems.Location = New System.Drawing.Point(12, 41)
        Me.grpSystems.Name = "grpSystems"
        Me.grpSystems.Size = New System.Drawing.Size(985, 129)
        Me.grpSystems.TabIndex = 0
        Me.grpSystems.TabStop = False
        Me.grpSystems.Text = "Systeme"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(486, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Exportformat:"
        '
        'cbxAccExportFormatID
        '
        Me.cbxAccExportFormatID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxAccExportFormatID.FormattingEnabled = True
        Me.cbxAccExportFormatID.Location = New System.Drawing.Point(561, 30)
        Me.cbxAccExportFormatID.Name = "cbxAccExportFormatID"
        Me.cbxAccExportFormatID.Size = New System.Drawing.Size(241, 21)
        Me.cbxAccExportFormatID.TabIndex = 3
        '
        'frmMainProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 622)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.grpSystems)
        Me.Controls.Add(Me.grpFolders)
        Me.Controls.Add(Me.grpDataSupport)
        Me.Name = "frmMainProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Allgemeine Konverter Einstellungen"
        Me.grpDataSupport.ResumeLayout(False)
        Me.grpDataSupport.PerformLayout()
        Me.grpFolders.ResumeLayout(False)
        Me.grpFolders.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.grpSystems.ResumeLayout(False)
        Me.grpSystems.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDataPathRoot As System.Windows.Forms.Label
    Friend WithEvents txtGeneralStoreDataImportPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectImportPath As System.Windows.Forms.Button
    Friend WithEvents cbxDataSupport As System.Windows.Forms.ComboBox
    Friend WithEvents lblDataSupport As System.Windows.Forms.Label
    Friend WithEvents btnFTPTest As System.Windows.Forms.Button
    Friend WithEvents btnSelecWagePath As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGeneralWageExportPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectAccountPath As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGeneralAccountExportPath As System.Windows.Forms.TextBox
    Friend WithEvents grpDataSupport As System.Windows.Forms.GroupBox
    Friend WithEvents grpFolders As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnLizenInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFTPProperties As System.Windows.Forms.Button
    Friend WithEvents txtGeneralZalbeViaImportPath As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSelectGeneralZalbeViaImportPath As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExclude_P_FileFields As System.Windows.Forms.Button
    Friend WithEvents btnExtraOptions As System.Windows.Forms.Button
    Friend WithEvents cbxAccSystem As System.Windows.Forms.ComboBox
    Friend WithEvents Loh As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxWageSystem As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDatevBeraterNo As System.Windows.Forms.Label
    Friend WithEvents txtDatevBeraterNo As System.Windows.Forms.TextBox
    Friend WithEvents grpSystems As System.Windows.Forms.GroupBox
    Friend WithEvents txtGeneralZalbeViaWorkPath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSelectGeneralZalbeViaWorkPath As System.Windows.Forms.Button
    Friend WithEvents txtGeneralZalbeViaArchivePath As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSelectGeneralZalbeViaArchivPath As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDoAutoBackup As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cbxAccExportFormatID As ComboBox
End Class
