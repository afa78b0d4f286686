' Edits one store's wage-booking settings inside a host container: header controls bound to a
' single wage-properties row, and a grid of wage templates bound to a DataView, both taken from
' the store of the converter. The Converter property must be set before the form is shown. Shown
' rebinds everything and rebuilds the grid columns for the current wage system, and it runs again
' after a store change and after each converter save. IsHeaderValid checks the header;
' IsCellValid, IsRowValid and IsTemplateConflict check the grid. Each check returns a message
' number, or 0 when the input is valid. IsSaving turns the checks and the reload off while the
' converter saves.
Imports System.ComponentModel

Public Class frmStoreWageProperties

    ''' <summary>
    ''' Assigned only through the Converter property. Because it is declared WithEvents, the
    ''' assignment hooks up ConverterSaving and ConverterSaved, which set IsSaving and trigger the
    ''' reload. Nearly every handler dereferences it, so it must be set before the form is first
    ''' shown.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' Re-read from MyConverter.Store on every reload. It is declared WithEvents so that
    ''' SelectedStoreChanged reruns the load. Its Wage member supplies the rows, views and lookups
    ''' that the validation functions query.
    ''' </summary>
    Private WithEvents MyStore As Store
    ''' <summary>
    ''' The single properties row behind the header controls and the template view behind the grid.
    ''' Both are fetched again from the store on each reload, so they always belong to the store
    ''' shown in the title.
    ''' </summary>
    Private MyWageProperties As NorroDex.tabStoreWagePropertiesRow
    Private MyWageTemplates As DataView

    ''' <summary>
    ''' Shows the icons left of the header fields. IsHeaderValid clears each field's text before
    ''' checking it and sets the message text again when the check fails.
    ''' </summary>
    Private MyErrorProviderHeader As New System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Position of the grid's current cell, saved by LostFocus and restored by the next GotFocus. A
    ''' row of -1 means there is nothing to restore. The placeholder new row is never saved.
    ''' </summary>
    Private DataGridLastRowID As Integer = -1
    Private DataGridLastColumnID As Integer = -1
    Private MyTooltip As New ToolTip
    ''' <summary>
    ''' Mapping mode that was selected when the combo box got focus. SelectionChangeCommitted puts
    ''' it back when the user refuses to clear existing personnel-number mappings.
    ''' </summary>
    Private CurrPersMappingMode As Integer = 0
    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved. While it is set, validation, formatting,
    ''' parsing and the reload in Shown are skipped, so the save is not interrupted by message boxes
    ''' or rebinding.
    ''' </summary>
    Private IsSaving As Boolean = False
    ''' <summary>
    ''' Set to False while DataGridView1_Click moves focus away to commit a row before opening a
    ''' mapping dialog. IsRowValid then skips the mapping-count and conflict checks, because a
    ''' template whose mappings are about to be chosen has none yet.
    ''' </summary>
    Private fValidateComplete As Boolean = True
    ''' <summary>
    ''' Set in FormClosing so that a save or store change arriving while the form closes does not
    ''' rebind a form that is going away.
    ''' </summary>
    Private FormIsClosing As Boolean = False
    ''' <summary>
    ''' False until the first Shown has run. It limits the lock-and-ask step to that first run and
    ''' keeps SelectionChangeCommitted from reacting before the bindings exist.
    ''' </summary>
    Private fShown As Boolean = False

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' With TopLevel off, Dock set to Fill and no border, the form can be added as a child
        ' control that fills its parent container instead of opening as a window of its own.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.DoubleBuffered = True
        Me.CausesValidation = True

        DataGridview1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub

    ''' <summary>
    ''' A Tab past the last flag above the templates goes on inside the split container. Mono's form selects the split
    ''' container anew, which goes on to select its first control although the flag's check refused the leave: the
    ''' message showed twice.
    ''' </summary>
    Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean
        Return SplitContainer1.SelectNextControl(SplitContainer1.ActiveControl, forward, True, True, True)
    End Function

    ''' <summary>
    ''' The only way to hand over the converter. The setter just stores the value, and the
    ''' WithEvents field does the event wiring.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            MyConverter = value
        End Set
    End Property

    ''' <summary>
    ''' Opens a folder picker that starts at the current export path. The dialog result is not
    ''' checked: any non-empty SelectedPath is taken, and after a cancel that is still the starting
    ''' path. Focus moves to the text box first, so the later check and its message appear on the
    ''' field itself. IsHeaderValid for this box then requires that the folder exists.
    ''' </summary>
    Private Sub btnSelectExportPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectExportPath.Click

        Dim MyDirDlg As New FolderBrowserDialog()
        MyDirDlg.SelectedPath = txtExportDataPath.Text
        MyDirDlg.ShowNewFolderButton = True
        MyDirDlg.ShowDialog()
        If MyDirDlg.SelectedPath.Length > 0 Then
            txtExportDataPath.Focus()
            txtExportDataPath.Text = MyDirDlg.SelectedPath
            IsHeaderValid(txtExportDataPath)
        End If

    End Sub

    ''' <summary>
    ''' Selects the first cell of the grid's last row, which is the placeholder new row when the
    ''' grid offers one, so a new template can be typed in at once. With no rows GetLastRow returns
    ''' -1, the indexer throws, and the empty Catch turns the click into a no-op.
    ''' </summary>
    Private Sub btnNewTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTemplate.Click

        Try
            DataGridview1.Rows(DataGridview1.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0).Selected = True
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnDeleteTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteTemplate.Click

        ' Switched off only for the duration of the removal, so the grid's validation does not
        ' hold up deleting a row that currently fails its checks. It is switched on again below
        ' whatever happens.
        DataGridview1.CausesValidation = False
        Dim x As Integer = -1
        Try
            ' Saves the current index, discards any open edit and commits what remains. Cancelling
            ' an uncommitted new row can move the current row, so a row is removed only when the
            ' current index is still the saved one. An exception, for example when there is no
            ' current row, ends the attempt silently.
            x = DataGridview1.CurrentRow.Index
            DataGridview1.CancelEdit()
            DataGridview1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            If DataGridview1.CurrentRow.Index = x Then
                DataGridview1.Rows.Remove(DataGridview1.CurrentRow)
            End If
        Catch ex As Exception

        End Try
        DataGridview1.CausesValidation = True

    End Sub

    ''' <summary>
    ''' Copies another store's wage templates into the current store. The dialog opens only when it
    ''' reports at least one template to choose from; otherwise message 54 is shown. The copy runs
    ''' only after OK with a store number above 0 and a confirmation message that receives both
    ''' store numbers.
    ''' </summary>
    Private Sub btnCopyTemplate_Click(sender As Object, e As EventArgs) Handles btnCopyTemplate.Click

        Dim MyDlg As New dlgCopyStoreWageTemplates(MyConverter)
        If MyDlg.TemplatesCount > 0 Then
            MyDlg.ShowDialog()
            If MyDlg.DialogResult = DialogResult.OK And MyDlg.SelectedStoreNo > 0 Then
                If MyConverter.Messenger.Message(55).Show(MyDlg.SelectedStoreNo.ToString, MyConverter.Store.StoreNo.ToString) = MsgBoxResult.Ok Then
                    ' Any edit in progress is dropped before the copy, so it is not committed into
                    ' the view that the copy changes.
                    DataGridview1.CancelEdit()
                    Dim MyResult As ToshibaTecWage.CopyWageTemplatesResult = MyStore.ToshibaTec.Wage.CopyWageTemplates(MyDlg.SelectedStoreNo, MyConverter.Store.StoreNo)
                    ' When the copy was not aborted, the rows are resized for the new content, the
                    ' number of copies is reported, and the whole header is checked again. The
                    ' petty-cash check in IsHeaderValid depends on which templates exist.
                    If Not MyResult.UserAbort Then
                        DataGridview1.AutoResizeColumns()      ' Spaltenkopfbreite an Kopftext anpassen
                        DataGridview1.AutoResizeRows()         ' Zeilenkopfhöhe an Kopftext anpassen
                        MyConverter.Messenger.Message(58).Show(MyResult.CopiesCount.ToString, MyDlg.SelectedStoreNo.ToString)
                        IsHeaderValid(Nothing)
                    End If
                End If
            End If
        Else
            MyConverter.Messenger.Message(54).Show()
        End If
        MyDlg.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the wage/petty-cash mapping window modally with the same converter, then closes and
    ''' disposes it. The mappings edited there are read by the petty-cash check in IsHeaderValid.
    ''' </summary>
    Private Sub btnShowWagePettyMappings_Click(sender As Object, e As EventArgs) Handles btnShowWagePettyMappings.Click

        Dim MyDlg As New frmStoreWagePettyMapping
        MyDlg.Converter = MyConverter
        MyDlg.ShowDialog()

        MyDlg.Close()
        MyDlg.Dispose()

    End Sub

    ''' <summary>
    ''' A different store was selected, so the whole load runs again for it. The IsSaving and
    ''' FormIsClosing guards inside Shown still apply.
    ''' </summary>
    Private Sub MyStore_SelectedStoreChanged(StoreID As Integer) Handles MyStore.SelectedStoreChanged
        frmStoreWageProperties_Shown(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Saves the value in effect before the user changes it. Convert.ToInt32 turns a Nothing
    ''' SelectedValue into 0.
    ''' </summary>
    Private Sub cbxPersNoMappingMode_Enter(sender As Object, e As EventArgs) Handles cbxPersNoMappingMode.Enter
        CurrPersMappingMode = Convert.ToInt32(cbxPersNoMappingMode.SelectedValue)
    End Sub

    ''' <summary>
    ''' A mapping mode change is only checked after the first Shown and outside a save, so the
    ''' assignments made by binding and saving trigger nothing. The change is harmless when no
    ''' mapping is in use. Otherwise the user must either clear all mappings or get the old mode
    ''' back.
    ''' </summary>
    Private Sub cbxPersNoMappingMode_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxPersNoMappingMode.SelectionChangeCommitted

        ' In den Einstellungen wird der Personalnummermapping - Modus geändert.
        ' Gibt es bereits PersNoMapping Daten, muss die Umschlüsselung gelöscht oder die Änderung verworfen werden.
        If Not IsSaving And fShown Then
            ' A mapping counts as used only when it has an export number above 0 and is not marked
            ' Ignore. The first such row ends the search.
            Dim fMappingDatasets As Boolean = False
            For Each MyRowView As DataRowView In MyStore.ToshibaTec.Wage.PersNoMappings
                Dim MyPersNoMapping As NorroDex.tabStorePersNoMappingRow = CType(MyRowView.Row, NorroDex.tabStorePersNoMappingRow)
                If MyPersNoMapping.PersNoExport > 0 And Not MyPersNoMapping.Ignore Then
                    fMappingDatasets = True
                    Exit For
                End If
            Next
            If fMappingDatasets Then
                ' Confirming clears all mappings and keeps the new mode. Refusing writes the value
                ' saved on Enter back into the combo box.
                If MyConverter.Messenger.Message(502466).Show = MsgBoxResult.Ok Then
                    MyStore.ToshibaTec.Wage.ClearPersNoMapping()
                Else
                    cbxPersNoMappingMode.SelectedValue = CurrPersMappingMode
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecking restores the amount box to the check box's own Enabled state rather than to True,
    ''' so while LockUnlock has locked the settings the amount stays disabled as well. Shown and
    ''' LockUnlock call this with Nothing arguments to apply the rule again.
    ''' </summary>
    Private Sub chkCashDifferenceViaPettyCash_CheckedChanged(sender As Object, e As EventArgs) Handles chkCashDifferenceViaPettyCash.CheckedChanged

        ' Bei Kassendifferenzen über PettyCash buchen muss KEIN Trigger Wert angegeben werden.
        If chkCashDifferenceViaPettyCash.Checked Then
            txtCashDifference.Enabled = False
        Else
            txtCashDifference.Enabled = chkCashDifferenceViaPettyCash.Enabled
        End If

    End Sub

    ''' <summary>
    ''' Loads or reloads the form for the converter's current store. It runs on the real Shown event
    ''' and is also called directly after a store change and after each save, so every step has to
    ''' survive repeated runs: bindings are replaced and grid columns rebuilt. The first block is
    ''' skipped while saving or closing; the second runs only on the first call.
    ''' </summary>
    Private Sub frmStoreWageProperties_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Nur, wenn der Konverter NICHT gerade speichert, sicherstellen, dass die Daten angezeigt werden, die aktuell sind.
        If Not IsSaving And Not FormIsClosing Then

            ' The store must be read first: the properties row, the template view and the title
            ' number all come from it.
            MyStore = MyConverter.Store
            Me.Text = "Lohnbuchungsvorlagen Store " & MyStore.StoreNo.ToString
            MyWageProperties = MyStore.ToshibaTec.Wage.WageProperties
            MyWageTemplates = MyStore.ToshibaTec.Wage.WageTemplates

            MyErrorProviderHeader.BlinkStyle = ErrorBlinkStyle.NeverBlink
            ' Only the label text depends on the wage system here. An unknown system throws before
            ' any binding is replaced, so the previous bindings stay as they were.
            Select Case MyConverter.WageSystem
                Case "Datev Lohn & Gehalt", "Datev Lodas", "Sage Office Line"
                    lblMandantenNr.Text = "Mandanten-Nr."
                Case "SBS-Windows-Lohn", "Addison"
                    lblMandantenNr.Text = "Firmen-Nr."
                Case Else
                    Throw New ApplicationException("Unbekanntes Lohnsystem")
            End Select

            ' Shown runs repeatedly, and adding a second binding for the same property of a
            ' control throws ArgumentException. Each binding is therefore removed before it is
            ' added again. Mono's Clear leaves it attached, so it is told to write nothing more to
            ' the store left.
            With txtMandantenNr
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()   ' eine vorhandene Bindung lösen
                ' Binds to the MandateNo column of the properties row with the default update
                ' mode, so the row receives the text when the box validates, and not on every
                ' keystroke.
                .DataBindings.Add("Text", MyWageProperties, "MandateNo")
                CheckAfterBinding(txtMandantenNr, AddressOf txtMandantenNr_Validating)
            End With

            With txtExportDataPath
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()   ' eine vorhandene Bindung lösen
                .DataBindings.Add("Text", MyWageProperties, "ExportPath")
                ' SetToolTip replaces an earlier text for the same control, so setting the
                ' tooltips on every reload does not stack them.
                MyTooltip.SetToolTip(txtExportDataPath, "Pfad, in den die Lohnbuchungen des Stores exportiert werden sollen." & vbCrLf _
                & "Wenn Sie alle Lohnbuchungen in den selben Pfad ausgeben möchten, stellen Sie diesen unter 'Konverter - Einstellungen alle Stores ein'")
                MyTooltip.SetToolTip(btnSelectExportPath, "Storespezifischen Exportpfad über den Exploerer auswählen.")
            End With

            With cbxPersNoMappingMode
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()   ' eine vorhandene Bindung lösen
                ' The list source, DisplayMember and ValueMember are set before SelectedValue is
                ' bound, so the mode ID stored in the row can be matched to an entry of the list.
                .DataSource = MyConverter.PersNoMappingModes
                .DisplayMember = "PersNoMappingMode"
                .ValueMember = "PersNoMappingModeID"
                .DataBindings.Add("SelectedValue", MyWageProperties, "PersNoMappingModeID")
                ' DropDownList allows only the listed modes; no free text can reach the binding.
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With

            With chkPersMapDelete
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Checked", MyWageProperties, "PersMappTableDelete")
            End With

            With chkPayNightOnHoliday
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Checked", MyWageProperties, "PayNightOnHoliday")
            End With

            With chkBookAlways
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Checked", MyWageProperties, "BookAlways")
            End With

            ' Flag, ob Kassendifferenzen über die Petty-Cash berechnet werden.
            chkCashDifferenceViaPettyCash.Visible = False
            LabelCashDifferencesViaPettyCash.Visible = False
            With chkCashDifferenceViaPettyCash.DataBindings
                For Each OldBinding As Binding In chkCashDifferenceViaPettyCash.DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .Clear()
                ' Unlike the other bindings, this one writes to the row on every change of Checked
                ' instead of waiting for the box to validate.
                .Add("Checked", MyWageProperties, "CashDifferenceViaPettyCash", False, DataSourceUpdateMode.OnPropertyChanged)
            End With
            MyTooltip.SetToolTip(chkCashDifferenceViaPettyCash, "Wird dieser Kenner gesetzt, werden Kassendifferenzen aus den Petty-Cash-Daten ermittelt und NICHT MEHR aus der Kassiererabrechnung")
            LabelCashDifferenceAmount.Visible = False
            txtCashDifference.Visible = False
            ' Kassendifferenzen über Petty-Cash buchen wird erst ab Version 2.8.1 unterstützt
            With txtCashDifference
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Text", MyWageProperties, "CashDifferenceTriggerAmount")
                CheckAfterBinding(txtCashDifference, AddressOf txtCashDifference_Validating)
            End With
            ' The petty-cash and amount controls above start hidden and are shown only when
            ' FFWINVersion compares at least equal to 2.8.1. They are bound in every case, so the
            ' row keeps its values even while the controls are hidden.
            If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then
                chkCashDifferenceViaPettyCash.Visible = True
                LabelCashDifferencesViaPettyCash.Visible = True
                LabelCashDifferenceAmount.Visible = True
                txtCashDifference.Visible = True
            End If
            ' Called directly so that loaded values get the same treatment as typed ones. The
            ' first call turns a loaded amount of 5 into -5.00. The second enables or disables the
            ' amount box from the loaded flag.
            txtCashDifference_Leave(Nothing, Nothing)
            chkCashDifferenceViaPettyCash_CheckedChanged(Nothing, Nothing)

            MyTooltip.SetToolTip(txtCashDifference, "Mindesthöhe des Kassenminus pro Tag, ab dem gebucht wird." & vbCrLf _
                        & "Betrag kann mit oder ohne Minus-Vorzeichen angegeben werden" & vbCrLf _
                        & "Wird nur berücksichtigt, wenn Kassendifferenzen NICHT über Petty-Cash gebucht werden!")

            ' WagePettyMappings werden erst ab Kassen-DLL-Version 2.8.1 unterstützt
            ToolStripSeparatorWagePettyMappings.Visible = False
            btnShowWagePettyMappings.Visible = False
            ' The button for the wage/petty-cash mappings and its separator follow the same
            ' version rule as the petty-cash flag.
            If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then
                ToolStripSeparatorWagePettyMappings.Visible = True
                btnShowWagePettyMappings.Visible = True
            End If

            ' Lohnbuchungsvorlagen Grid
            With DataGridview1
                ' The old source is detached and all columns are removed before rebinding. Turning
                ' AutoGenerateColumns off before setting the new source keeps the view's own
                ' columns out, so only the columns added below appear.
                .DataSource = Nothing                ' eine evt. vorhandene Bindung lösen
                .Columns.Clear()
                .AutoGenerateColumns = False    ' Keine Spalten, die im Ursprungsdatensatz existieren, automatisch anzeigen
                .DataSource = MyWageTemplates
                .MultiSelect = False
                .RowTemplate.MinimumHeight = 25

                ' Each column is added only when no column of that name exists. The order of the
                ' Add calls below sets the visible column order, and DataPropertyName ties each
                ' column to a field of the template view.
                If Not Tools.DataGridViewColumnExists(DataGridview1, "ShowAs") Then
                    Dim MyColTemplateDescription As New DataGridViewTextBoxColumn
                    With MyColTemplateDescription
                        .Name = "ShowAs"
                        .HeaderText = "Anzeigen" & vbCrLf & "als"
                        .DataPropertyName = "ShowAs"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        ' The same 30-character limit is enforced again in IsCellValid for pasted
                        ' or programmatic values.
                        .MaxInputLength = 30
                        .MinimumWidth = 130
                    End With
                    .Columns.Add(MyColTemplateDescription)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "NoCircleStart") Then
                    Dim MyColPersNoCircleStart As New DataGridViewTextBoxColumn
                    With MyColPersNoCircleStart
                        .Name = "NoCircleStart"
                        .HeaderText = "Pers. Nr." & vbCrLf & "Lohnbuchh." & vbCrLf & "von"
                        .DataPropertyName = "NoCircleStart"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Width = 50
                        .SortMode = DataGridViewColumnSortMode.Automatic
                    End With
                    .Columns.Add(MyColPersNoCircleStart)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "NoCircleEnd") Then
                    Dim MyColPersNoCircleEnd As New DataGridViewTextBoxColumn
                    With MyColPersNoCircleEnd
                        .Name = "NoCircleEnd"
                        .HeaderText = "Pers. Nr." & vbCrLf & "Lohnbuchh." & vbCrLf & "bis"
                        .DataPropertyName = "NoCircleEnd"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Width = 50
                    End With
                    .Columns.Add(MyColPersNoCircleEnd)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "ValidFromEntryDate") Then
                    Dim MyColValidFromEntryDate As New DataGridViewTextBoxColumn
                    With MyColValidFromEntryDate
                        .Name = "ValidFromEntryDate"
                        .HeaderText = "Gültig ab" & vbCrLf & "Eintritts-" & vbCrLf & "datum"
                        .DataPropertyName = "ValidFromEntryDate"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Width = 50
                    End With
                    .Columns.Add(MyColValidFromEntryDate)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "BSNo") Then
                    Dim MyColBsNo As New DataGridViewTextBoxColumn
                    With MyColBsNo
                        ' The column's Name is BsNo, the name used by RemoveCellContent,
                        ' IsRowValid and the new-row rule in DataGridView1_Click. Its data comes
                        ' from the BSNo field.
                        .Name = "BsNo"
                        .DataPropertyName = "BSNo"
                        .HeaderText = ""
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Width = 50
                        .ToolTipText = ""
                    End With
                    .Columns.Add(MyColBsNo)
                    ' Header and tooltip are set after the column is added. Two systems keep the
                    ' empty header, and any system not listed throws.
                    Select Case MyConverter.WageSystem
                        Case "Datev Lohn & Gehalt"
                            MyColBsNo.HeaderText = "AS"
                            MyColBsNo.ToolTipText = "Ausfallschlüssel"
                        Case "Datev Lodas"
                            MyColBsNo.HeaderText = "BS"
                            MyColBsNo.ToolTipText = "Bearbeitungsschlüssel"
                        Case "SBS-Windows-Lohn", "Addison"
                        Case "Sage Office Line"
                            MyColBsNo.HeaderText = "Verschl." & vbCrLf & "Arbeits. Art"
                            MyColBsNo.ToolTipText = "Verschlüsselung der Arbeitsart"
                        Case Else
                            Throw New ApplicationException("Bearbeitungs/Ausfallschlüssel Lohnbuchungsvorlagen -> Nicht unterstütztes Lohnsystem: " & MyConverter.WageSystem)
                    End Select
                End If

                ' The header depends on the system. A system not listed keeps an empty header
                ' here, without an exception.
                If Not Tools.DataGridViewColumnExists(DataGridview1, "LANo") Then
                    Dim MyColLAWageNo As New DataGridViewTextBoxColumn()
                    With MyColLAWageNo
                        .Name = "LANo"
                        .DataPropertyName = "LANo"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Width = 50
                    End With
                    .Columns.Add(MyColLAWageNo)
                    Select Case MyConverter.WageSystem
                        Case "Datev Lodas", "Datev Lohn & Gehalt", "SBS-Windows-Lohn", "Addison"
                            MyColLAWageNo.HeaderText = "LA"
                            MyColLAWageNo.ToolTipText = "Lohnarten-Nr."
                        Case "Sage Office Line"
                            MyColLAWageNo.HeaderText = "LA /" & vbCrLf & "Zeitarten-Nr."
                            MyColLAWageNo.ToolTipText = "Lohnarten-Nr. / Zeitarten-Nr. bei Kalendariumswerten"
                    End Select
                End If

                ' Kostenstelle / Kostenträger nur anzeigen, wenn der Store eine Kostenrechnung hat.
                If MyStore.HasCostCenter Then

                    ' Kostenstelle  
                    If Not Tools.DataGridViewColumnExists(DataGridview1, "CostCenter") Then
                        ' The cost-center and cost-unit columns exist only for stores with cost
                        ' accounting. IsRowValid reads these cells only behind the same
                        ' HasCostCenter test, because looking up a column that does not exist by
                        ' name throws.
                        Dim MyColCostCenter As New DataGridViewTextBoxColumn()
                        With MyColCostCenter
                            .Name = "CostCenter"
                            .HeaderText = "Kosten-" & vbCrLf & "stelle"
                            .DataPropertyName = "CostCenter"
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .MinimumWidth = 50
                        End With
                        .Columns.Add(MyColCostCenter)
                    End If

                    ' Kostenträger
                    If Not Tools.DataGridViewColumnExists(DataGridview1, "CostUnit") Then
                        Dim MyColCostUnit As New DataGridViewTextBoxColumn()
                        With MyColCostUnit
                            .Name = "CostUnit"
                            .HeaderText = "Kosten-" & vbCrLf & "träger"
                            .DataPropertyName = "CostUnit"
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .MinimumWidth = 50
                        End With
                        .Columns.Add(MyColCostUnit)
                    End If

                End If

                ' Read-only: its text is the mapping summary that DataGridView1_Click writes back
                ' after the P_File field dialog. The header text is chosen before the column is
                ' added, and an unknown system throws.
                If Not Tools.DataGridViewColumnExists(DataGridview1, "MainFactor") Then
                    Dim MyColMainFactor As New DataGridViewTextBoxColumn
                    With MyColMainFactor
                        .Name = "MainFactor"
                        .DataPropertyName = "MainFactor"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        .MinimumWidth = 180
                        .ReadOnly = True
                    End With
                    Select Case MyConverter.WageSystem
                        Case "Datev Lohn & Gehalt", "Datev Lodas"
                            MyColMainFactor.HeaderText = "EGW" & vbCrLf & "Eigener Wert" & vbCrLf & "(Zugeord.Arbeitsschlüssel)"
                            MyColMainFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Eigener Wert' in Datev befüllt werden soll."
                        Case "SBS-Windows-Lohn"
                            MyColMainFactor.HeaderText = "Faktor A" & vbCrLf & "(Zugeord.Arbeitsschlüssel)"
                            MyColMainFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Faktor A' in SBS befüllt werden soll."
                        Case "Addison"
                            MyColMainFactor.HeaderText = "Stunden / Tage / Betrag" & vbCrLf & "(Zugeord.Arbeitsschlüssel)"
                            MyColMainFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Anzahl Stunden', 'Anzahl Tage' bzw. 'Betrag' in Addison befüllt werden soll."
                        Case "Sage Office Line"
                            MyColMainFactor.HeaderText = "Stunden / Tage / Betrag" & vbCrLf & "(Zugeord.Arbeitsschlüssel)"
                            MyColMainFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Anzahl, bzw. 'Betrag' in Sage Office Line befüllt werden soll."
                        Case Else
                            Throw New ApplicationException("Lohnarten-Nr. / Lohnbuchungsvorlagen -> Nicht unterstütztes Lohnsystem: " & MyConverter.WageSystem)
                    End Select
                    .Columns.Add(MyColMainFactor)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "WageTemplatePFileFieldMappID") Then
                    ' Unbound button column; every cell shows "... ". A click or Space on it opens
                    ' the field-mapping dialog for the row's template.
                    Dim MyColP_FileFieldMapping As New DataGridViewButtonColumn
                    With MyColP_FileFieldMapping
                        .Name = "WageTemplatePFileFieldMappID"
                        .HeaderText = "Store" & vbCrLf & "Arbeitsschlüssel" & vbCrLf & "auswählen"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Width = 90
                        .Text = "... "
                        .UseColumnTextForButtonValue = True
                    End With
                    .Columns.Add(MyColP_FileFieldMapping)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "SecondFactor") Then
                    ' Combo column whose stored value is the field ID. IsCellValid treats any
                    ' value above 0 as a chosen second factor. IsRowValid compares the value with
                    ' 1 and with 0.
                    Dim MyColSecondFactor As New DataGridViewComboBoxColumn
                    With MyColSecondFactor
                        .Name = "SecondFactor"
                        .DataSource = MyStore.ToshibaTec.Wage.WageSecondFactorFields
                        .DisplayMember = "SecondFactorFieldName"
                        .ValueMember = "SecondFactorFieldID"
                        .DataPropertyName = "SecondFactor"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .MinimumWidth = 95
                    End With
                    Select Case MyConverter.WageSystem
                        Case "Datev Lohn & Gehalt", "Datev Lodas"
                            MyColSecondFactor.HeaderText = "ALF" & vbCrLf & "Abweichender" & vbCrLf & "Lohnfaktor"
                            MyColSecondFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Abweichender Lohnfaktor' in Datev befüllt werden soll."
                        Case "SBS-Windows-Lohn"
                            MyColSecondFactor.HeaderText = "Faktor B"
                            MyColSecondFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Faktor B' in SBS befüllt werden soll."
                        Case "Addison"
                            MyColSecondFactor.HeaderText = "Lohnsatz"
                            MyColSecondFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Lohnsatz' in Addison befüllt werden soll."
                        Case "Sage Office Line"
                            MyColSecondFactor.HeaderText = "Betrag"
                            MyColSecondFactor.ToolTipText = "Gibt an, mit welchem Wert das Feld 'Betrag' (Faktor 2) in  Sage Office Line befüllt werden soll."
                        Case Else
                            Throw New ApplicationException("Lohnarten-Nr. / Lohnbuchungsvorlagen -> Nicht unterstütztes Lohnsystem: " & MyConverter.WageSystem)
                    End Select
                    .Columns.Add(MyColSecondFactor)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "ModeOfEmploymentInfo") Then
                    Dim MyColModeOfEmploymentInfo As New DataGridViewTextBoxColumn
                    With MyColModeOfEmploymentInfo
                        .Name = "ModeOfEmploymentInfo"
                        .DataPropertyName = "ModeOfEmploymentInfo"
                        .HeaderText = "Zugeordnete" & vbCrLf & "Beschäftigungsarten"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        .Width = 130
                        .ReadOnly = True
                    End With
                    .Columns.Add(MyColModeOfEmploymentInfo)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "WageTemplateModeOfEmploymentMappID") Then
                    Dim MyColTemplateModeOfEmploymentMappID As New DataGridViewButtonColumn
                    With MyColTemplateModeOfEmploymentMappID
                        .Name = "WageTemplateModeOfEmploymentMappID"
                        .HeaderText = "Beschäftigungsart" & vbCrLf & "auswählen"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Width = 110
                        .Text = "... "
                        .UseColumnTextForButtonValue = True
                    End With
                    .Columns.Add(MyColTemplateModeOfEmploymentMappID)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "WageTypeID") Then
                    ' Wage type per template. IsCellValid sets it to 1 when a second factor is
                    ' accepted, and IsRowValid rejects a second factor of 1 with any other wage
                    ' type.
                    Dim MyColWageType As New DataGridViewComboBoxColumn
                    With MyColWageType
                        .HeaderText = "Entlohnungs-" & vbCrLf & "Art"
                        .Name = "WageTypeID"
                        .DataSource = MyConverter.WageTypes
                        .DisplayMember = "WageType"
                        .ValueMember = "WageTypeID"
                        .DataPropertyName = "WageTypeID"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .MinimumWidth = 105
                    End With
                    .Columns.Add(MyColWageType)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "ChangeSign") Then
                    Dim MyColChangeSign As New DataGridViewCheckBoxColumn
                    With MyColChangeSign
                        .HeaderText = "Vorzeichen-" & vbCrLf & "wechsel"
                        .Name = "ChangeSign"
                        .DataPropertyName = "ChangeSign"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(MyColChangeSign)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "ChangeHoursToDays") Then
                    Dim MyColChangeHoursToDays As New DataGridViewCheckBoxColumn
                    With MyColChangeHoursToDays
                        .Name = "ChangeHoursToDays"
                        .HeaderText = "Stunden" & vbCrLf & "in" & vbCrLf & "Tage" & vbCrLf & "umrechnen"
                        .DataPropertyName = "ChangeHoursToDays"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(MyColChangeHoursToDays)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "ChangeDaysToHours") Then
                    Dim MyColChangeDaysToHours As New DataGridViewCheckBoxColumn
                    With MyColChangeDaysToHours
                        .Name = "ChangeDaysToHours"
                        .HeaderText = "Tage" & vbCrLf & "in" & vbCrLf & "Stunden" & vbCrLf & "umrechnen"
                        .DataPropertyName = "ChangeDaysToHours"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(MyColChangeDaysToHours)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "NeedDate") Then
                    Dim MyColNeedDate As New DataGridViewCheckBoxColumn
                    With MyColNeedDate
                        .Name = "NeedDate"
                        .HeaderText = "Datum" & vbCrLf & "ausweisen"
                        .DataPropertyName = "NeedDate"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(MyColNeedDate)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "IsAbsenceTime") Then
                    ' Added for every system but visible for only one. IsRowValid reads this cell
                    ' in every case, so the column has to exist even when it is hidden.
                    Dim MyCheckBoxColumn As New DataGridViewCheckBoxColumn
                    With MyCheckBoxColumn
                        .Name = "IsAbsenceTime"
                        .DataPropertyName = "IsAbsenceTime"
                        .HeaderText = "Fehlzeit"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        ' Initial immer verstecken, nur bei Sage Office Line anzeigen.
                        .Visible = False
                    End With
                    .Columns.Add(MyCheckBoxColumn)
                    Select Case MyConverter.WageSystem
                        Case "Datev Lohn & Gehalt", "Datev Lodas", "SBS-Windows-Lohn", "Addison"
                        Case "Sage Office Line"
                            MyCheckBoxColumn.Visible = True
                        Case Else
                            Throw New ApplicationException("Lohnarten-Nr. / Lohnbuchungsvorlagen -> Nicht unterstütztes Lohnsystem: " & MyConverter.WageSystem)
                    End Select
                End If

                'Kostenrechnung -> Buchungen ohne Kostenstelle/Kostenträger.
                'Die Kostenstelle/Kostenträger kann für bestimmte Buchungen per Kenner ausgeschalten werden.
                If MyStore.HasCostCenter Then
                    ' Like the cost columns, this column exists only with cost accounting.
                    ' IsRowValid checks it against CostCenter and CostUnit only under
                    ' HasCostCenter.
                    If Not Tools.DataGridViewColumnExists(DataGridview1, "BookWithoutCostCenter") Then
                        Dim MyColBookWithoutCostCenter As New DataGridViewCheckBoxColumn
                        With MyColBookWithoutCostCenter
                            .HeaderText = "Ohne" & vbCrLf & "Kostenst. /" & vbCrLf & "Kostentr." & vbCrLf & "buchen"
                            .Name = "BookWithoutCostCenter"
                            .DataPropertyName = "BookWithoutCostCenter"
                            .Width = 70
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        .Columns.Add(MyColBookWithoutCostCenter)
                    End If
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "SpecialWageExport") Then
                    Dim MyColSpecialWageExport As New DataGridViewCheckBoxColumn
                    With MyColSpecialWageExport
                        .Name = "SpecialWageExport"
                        .HeaderText = "Export" & vbCrLf & "im" & vbCrLf & "Folgemonat"
                        .DataPropertyName = "SpecialWageExport"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(MyColSpecialWageExport)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridview1, "NotIn12_6") Then
                    Dim MyColNotIn12_6 As New DataGridViewCheckBoxColumn
                    With MyColNotIn12_6
                        .Name = "NotIn12_6"
                        .HeaderText = "Nicht in " & vbCrLf & "Kontroll-" & vbCrLf & "summe" & vbCrLf & "12.6"
                        .DataPropertyName = "NotIn12_6"
                        .Width = 70
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(MyColNotIn12_6)
                End If

                ' Sizes columns and rows to the multi-line header texts. Passing Nothing to
                ' IsHeaderValid then checks every header field and sets error icons without
                ' showing any message box.
                .AutoResizeColumns()    ' Spaltenkopfbreite an Kopftext anpassen
                .AutoResizeRows()       ' Zeilenkopfhöhe an Kopftext anpassen
                IsHeaderValid(Nothing)
            End With

        End If

        'Sicherstellen, dass die Einstellungen dieses Stores lediglich bei erstmaligem Aufruf der Form freigegeben werden.
        If Not fShown Then

            fShown = True
            ' If wage data are already loaded for the store, the settings are locked and the user
            ' is asked. Only confirming clears the data and unlocks. A refusal keeps the settings
            ' locked for as long as this form instance lives, because later calls skip this block.
            If MyStore.ToshibaTec.Wage.WageData IsNot Nothing Then
                ' Einstellungen sperren und Frage stellen, ob die Lohndaten gelöscht werden.
                LockUnlock(True)
                If MyConverter.Messenger.Message(492).Show = MsgBoxResult.Ok Then
                    MyStore.ToshibaTec.Wage.ClearData(True)
                    LockUnlock(False)
                End If
            Else
                ' Einstellungen freigeben
                LockUnlock(False)
            End If

            ' Focus goes to the grid only when it is enabled; a locked grid would not take it.
            If DataGridview1.Enabled Then
                DataGridview1.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows a wage-type number of 0 as an empty cell; for example 0 is shown as "" while 123 is
    ''' left as it is. Setting FormattingApplied stops the grid from formatting the value further.
    ''' Text that does not parse as an integer is left alone.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridview1.CellFormatting

        e.FormattingApplied = False
        If Not IsSaving Then
            If e.Value IsNot Nothing Then
                Select Case DataGridview1.Columns(e.ColumnIndex).Name.ToUpper
                    Case "LANO"
                        Dim MyInt As Integer = 0
                        If Integer.TryParse(e.Value.ToString, MyInt) Then
                            ' 0 soll nicht angezeigt werden.
                            If MyInt = 0 Then
                                ' Leerzeichen anzeigen.
                                e.Value = ""
                                e.FormattingApplied = True
                            End If
                        End If
                End Select

            End If
        End If

    End Sub

    ''' <summary>
    ''' An empty entry in the entry-date column is stored as the default DateTime value and marked
    ''' as parsed, so the grid does not try to convert empty text into a date. All other columns
    ''' parse normally.
    ''' </summary>
    Private Sub DataGridview1_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles DataGridview1.CellParsing

        e.ParsingApplied = False
        If Not IsSaving Then

            Dim MyZeroDate As DateTime

            If DataGridview1.Rows(e.RowIndex).Cells(e.ColumnIndex).OwningColumn.Name = "ValidFromEntryDate" Then
                If e.Value Is Nothing OrElse e.Value.ToString.Trim.Length = 0 Then
                    e.Value = MyZeroDate
                    e.ParsingApplied = True
                End If
            End If

        End If

    End Sub

    Private Sub DataGridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridview1.GotFocus

        ' Nach Programm-Rückgabe von diversen Listen den Focus wieder dort hin plazieren, wo er vor der Rückkehr war.
        If DataGridLastRowID <> -1 Then
            ' Looks for the row with the saved index. If that row no longer exists, nothing is
            ' selected. Both saved values are reset either way, so a later focus change does not
            ' jump back.
            For Each row As DataGridViewRow In DataGridview1.Rows
                If row.Index = DataGridLastRowID Then
                    DataGridview1.CurrentCell = DataGridview1.Rows(row.Index).Cells(DataGridLastColumnID)
                    DataGridview1.AutoResizeRow(row.Index)
                    Exit For
                End If
            Next
            DataGridLastRowID = -1
            DataGridLastColumnID = -1
        End If

    End Sub

    Private Sub DataGridView1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridview1.LostFocus

        ' Saves the position only for an existing row; the placeholder new row is skipped.
        If DataGridview1.CurrentRow IsNot Nothing AndAlso Not DataGridview1.CurrentRow.IsNewRow Then
            DataGridLastRowID = DataGridview1.CurrentRow.Index
            DataGridLastColumnID = DataGridview1.CurrentCell.ColumnIndex
        End If

    End Sub

    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGridview1.KeyPress

        ' Space does the same as a click, so the mapping dialogs can also be opened from the
        ' keyboard.
        If e.KeyChar = " " Then
            DataGridView1_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub DataGridView1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DataGridview1.MouseWheel

        ' Ends an open edit when the wheel turns, so the grid never scrolls with an editor still
        ' open. Ending the edit commits the value through the usual parsing and validation events.
        If DataGridview1.CurrentCell IsNot Nothing Then
            If DataGridview1.CurrentCell.IsInEditMode Then
                DataGridview1.EndEdit()
            End If
        End If

    End Sub

    Private Sub DataGridview1_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridview1.RowHeaderMouseClick

        ' Any exception from the call is dropped, so a click on a row header never surfaces an
        ' error.
        Try
            DataGridview1.AcceptChanges()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the field-mapping or employment-mode dialog for the current row. The steps are gated
    ''' by fStart in order: a current cell must exist; on the new row only the ShowAs, BsNo and LANo
    ''' cells are allowed; the cell must be in one of the two button columns; the row must be
    ''' committed. Only then is the dialog shown.
    ''' </summary>
    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridview1.Click

        ' Nach Klick oder Leertaste in den Spalten zur Zuordnung von Arbeitsschlüsseln bzw. Beschäftigungsarten das passende Fenster aufrufen.
        Dim fStart As Boolean = True
        Dim CurrColID As Integer = -1
        Dim CurrRowID As Integer = -1
        Dim CurrWageTemplateID As Integer = -1
        If DataGridview1.CurrentRow Is Nothing Then
            fStart = False
        End If
        If fStart Then
            If DataGridview1.CurrentCell Is Nothing Then
                fStart = False
            End If
        End If
        If fStart Then
            ' On the placeholder row any other cell shows message 168 and stops the click. The row
            ' must first exist with its basic fields before it can get mappings.
            If DataGridview1.CurrentRow.IsNewRow Then
                ' nur erlaubte Zellen
                Select Case DataGridview1.CurrentCell.OwningColumn.Name
                    Case "ShowAs", "BsNo", "LANo"
                    Case Else
                        fStart = False
                        MyConverter.Messenger.Message(168).Show()
                End Select
            End If
        End If

        ' Spalte "WageTemplatePFileFieldMappID" ausgewählt?
        If fStart Then
            ' Any column other than the two button columns ends the click silently.
            If DataGridview1.Columns(DataGridview1.CurrentCell.ColumnIndex).Name <> "WageTemplatePFileFieldMappID" _
            And DataGridview1.Columns(DataGridview1.CurrentCell.ColumnIndex).Name <> "WageTemplateModeOfEmploymentMappID" Then
                fStart = False
            End If
        End If

        ' Focus is moved to the dummy box so the grid leaves its row, which commits the row and
        ' runs row validation while fValidateComplete is False. The cell position is saved
        ' beforehand so it can be restored after the row is committed.
        If fStart Then
            ' Grid validieren stoppen
            fValidateComplete = False
            ' Spalten-ID merken
            CurrColID = DataGridview1.CurrentCell.ColumnIndex
            ' Row-ID merken
            CurrRowID = DataGridview1.CurrentCell.RowIndex
            ' Dummy-Textbox sichtbar machen
            txtDummy.Visible = True
            ' Focus auf Dummy-Textbox
            txtDummy.Focus()
            ' The second Focus call reports whether the box now holds focus. False means the grid
            ' kept the focus, normally because its validation refused to let the row go, and the
            ' dialog is not opened.
            If Not txtDummy.Focus Then
                fStart = False
            End If
        End If

        ' Only a committed row has a DataRowView whose row carries a WageTemplateID, and the
        ' dialogs need that ID to load and save the mappings.
        If fStart Then
            ' Zeile ermitteln
            CurrWageTemplateID = CType(CType(DataGridview1.Rows(CurrRowID).DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow).WageTemplateID
        End If

        ' Focus and the saved cell are restored, so the dialog's result is written to the row the
        ' user clicked.
        If fStart Then
            ' Focus zurück auf Datagridview1
            DataGridview1.Focus()
            DataGridview1.CurrentCell = DataGridview1.Rows(CurrRowID).Cells(CurrColID)
            DataGridview1.CurrentCell.Selected = True
        End If

        If fStart Then

            ' On OK the dialog's mapping summary goes into the read-only MainFactor cell, and the
            ' row height is adjusted for the wrapped text.
            If DataGridview1.Columns(DataGridview1.CurrentCell.ColumnIndex).Name = "WageTemplatePFileFieldMappID" Then
                Dim MyDlg As New frmStoreWageTemplate_P_FileFieldsMapping(MyConverter, MyStore.StoreID, CurrWageTemplateID)
                MyDlg.ShowDialog()
                If MyDlg.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    Me.DataGridview1.CurrentRow.Cells("MainFactor").Value = MyDlg.TemplateMappingInfo
                    Me.DataGridview1.AutoResizeRow(Me.DataGridview1.CurrentRow.Index)
                End If
                ' Anzeige bei DataGridView refreshen
                Dim S As String = Me.DataGridview1.CurrentRow.Cells("MainFactor").Value.ToString
                ' Runs whether or not OK was pressed: writing an empty string and then the
                ' previous text makes the grid redraw the cell with its current content.
                Me.DataGridview1.CurrentRow.Cells("MainFactor").Value = ""
                Me.DataGridview1.CurrentRow.Cells("MainFactor").Value = S
                MyDlg.Dispose()
            End If

            ' Same flow as above for the employment modes, with the summary written to the
            ' ModeOfEmploymentInfo cell.
            If DataGridview1.Columns(DataGridview1.CurrentCell.ColumnIndex).Name = "WageTemplateModeOfEmploymentMappID" Then
                Dim MyModeOfEmploymentMappingDlg As New frmStoreWageTemplateModeOfEmploymentMapping(MyConverter, MyStore.StoreID, CurrWageTemplateID)
                MyModeOfEmploymentMappingDlg.ShowDialog()
                If MyModeOfEmploymentMappingDlg.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    Me.DataGridview1.CurrentRow.Cells("ModeOfEmploymentInfo").Value = MyModeOfEmploymentMappingDlg.TemplateMappingInfo
                    Me.DataGridview1.AutoResizeRow(Me.DataGridview1.CurrentRow.Index)
                End If
                ' Anzeige bei DataGridView refreshen
                Dim S As String = Me.DataGridview1.CurrentRow.Cells("ModeOfEmploymentInfo").Value.ToString
                Me.DataGridview1.CurrentRow.Cells("ModeOfEmploymentInfo").Value = ""
                Me.DataGridview1.CurrentRow.Cells("ModeOfEmploymentInfo").Value = S
                MyModeOfEmploymentMappingDlg.Dispose()
            End If
        End If

        ' Hides the dummy box again and turns full row validation back on for every path through
        ' the method, including early exits.
        txtDummy.Visible = False
        fValidateComplete = True

    End Sub

    ''' <summary>
    ''' The flag stops any reload started during closing. AcceptChanges marks the current values of
    ''' the properties row as unchanged.
    ''' </summary>
    Private Sub frmStoreWageProperties_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FormIsClosing = True
        MyWageProperties.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Closing validates on .NET only the focused control not yet validated: none once the focus has gone to Main's
    ''' lists or buttons, which validated the field left. Mono validates every field here, untouched ones too.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Not ContainsFocus OrElse MyBase.ValidateChildren()
    End Function

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridview1.CellValidating

        ' A cell is checked only when its content was changed. A message number above 0 cancels,
        ' which keeps the user in the cell.
        e.Cancel = False
        If Not IsSaving Then
            If DataGridview1.IsCurrentCellDirty Then
                If IsCellValid(DataGridview1.CurrentCell) > 0 Then
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    Private Sub DataGridView1_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridview1.RowValidating

        ' The placeholder new row is not validated when left; only rows that already exist in the
        ' view are checked.
        e.Cancel = False
        If Not IsSaving Then
            If Not DataGridview1.CurrentRow.IsNewRow Then
                If IsRowValid() > 0 Then
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    Private Sub DataGridview1_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridview1.RowValidated

        If Not IsSaving Then
            ' Header erst NACH der Zeilenvalidierung überprüfen, da die geänderten Werte erst dann vorliegen.
            IsHeaderValid(Nothing)
        End If

    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError

        ' Cancelling ends a failed conversion or commit here, so the grid shows no error dialog of
        ' its own. The cell and row handlers report the errors instead.
        e.Cancel = True

    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridview1.Sorted

        ' Rows have wrapped text of different heights, so a re-sort needs the heights
        ' recalculated.
        DataGridview1.AutoResizeRows()

    End Sub

    ''' <summary>
    ''' Runs the full header check when the form validates, which only sets icons and never shows
    ''' message boxes. It never cancels. AcceptChanges then marks the properties row's current
    ''' values as unchanged, whether or not the check passed.
    ''' </summary>
    Private Sub frmWageProperties_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Validating

        e.Cancel = False
        If Not IsSaving Then

            ' Werte eintragen und die Fehlerfarben anzeigen.
            IsHeaderValid(Nothing)

            ' Kopfdaten übernehmen.
            MyStore.ToshibaTec.Wage.WageProperties.AcceptChanges()

        End If

    End Sub

    ''' <summary>
    ''' Locks or unlocks every editable store setting together. Mandate number and export path are
    ''' not in the list and stay editable.
    ''' </summary>
    Friend Sub LockUnlock(Lock As Boolean)

        ' Kontrollfelder für Store sperren bzw. freigeben
        cbxPersNoMappingMode.Enabled = Not Lock
        chkPayNightOnHoliday.Enabled = Not Lock
        chkPersMapDelete.Enabled = Not Lock
        chkBookAlways.Enabled = Not Lock
        btnCopyTemplate.Enabled = Not Lock
        btnDeleteTemplate.Enabled = Not Lock
        btnNewTemplate.Enabled = Not Lock
        btnShowWagePettyMappings.Enabled = Not Lock
        txtCashDifference.Enabled = Not Lock
        chkCashDifferenceViaPettyCash.Enabled = Not Lock
        DataGridview1.Enabled = Not Lock

        ' Ausnahmen
        If Not Lock Then
            ' Unlocking enables the amount box unconditionally, so the petty-cash rule runs again
            ' to disable it if the flag is checked.
            chkCashDifferenceViaPettyCash_CheckedChanged(Nothing, Nothing)
        End If

    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridview1.KeyDown

        If e.KeyCode = Keys.Delete Then

            ' Delete resets the current cell's content instead of removing the row.
            RemoveCellContent()

        End If

    End Sub

    ''' <summary>
    ''' Sets the current cell of the columns listed to its empty state: text columns get "", the
    ''' start and end columns get the wage system's lower and upper bounds (the widest range), and
    ''' the wage-type number gets 0, which CellFormatting shows as blank. Other columns are left
    ''' unchanged.
    ''' </summary>
    Private Sub RemoveCellContent()

        If DataGridview1.CurrentCell IsNot Nothing Then
            Select Case DataGridview1.Columns(DataGridview1.CurrentCell.ColumnIndex).Name
                Case "ShowAs"
                    DataGridview1.CurrentCell.Value = ""
                Case "NoCircleStart"
                    DataGridview1.CurrentCell.Value = MyConverter.WageSystemNoCircleLowerBound
                Case "NoCircleEnd"
                    DataGridview1.CurrentCell.Value = MyConverter.WageSystemNoCircleUpperBound
                Case "BsNo"
                    DataGridview1.CurrentCell.Value = ""
                Case "LANo"
                    DataGridview1.CurrentCell.Value = 0
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Checks the header fields and returns the message number of a failure, or 0. With Nothing
    ''' every field is checked; otherwise only the named control. Each checked field has its icon
    ''' cleared and, on failure, set to the message text. When several fields fail, MyReturn ends up
    ''' with the number from the last failing check in the order below.
    ''' </summary>
    Friend Function IsHeaderValid(ByVal Control As Control) As Integer

        Dim MyReturn As Integer = 0 ' Header gültig
        Dim MyErrorID As Integer = 0
        Dim MyMsgBoxTexts() As String = New String(1) {}
        Dim fShowMsgText As Boolean = False
        Dim fCheckAll As Boolean = False
        Dim MyControlName As String = ""

        ' Checking everything never shows a message box: fShowMsgText stays False. Icons alone
        ' report the errors when the form loads or validates.
        If Control Is Nothing Then
            fCheckAll = True
        Else
            fCheckAll = False
            fShowMsgText = False
            MyControlName = Control.Name
        End If

        ' A single control checked while the form is visible also gets a message box, so the user
        ' sees why focus did not move.
        If Me.Visible = True And fCheckAll = False Then
            fShowMsgText = True
        End If

        If fCheckAll Or MyControlName = txtMandantenNr.Name Then
            MyErrorProviderHeader.SetError(txtMandantenNr, "")
            MyErrorProviderHeader.SetIconAlignment(txtMandantenNr, ErrorIconAlignment.MiddleLeft)
            ' The mandate number must be an Int32 from 1 to 99999. For example "" gives 40; "0",
            ' "100000" or "12a" give 41; "4711" passes.
            Select Case Tools.IsNumericValueValid(txtMandantenNr.Text, GetType(Int32), 1, 99999)
                Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                    MyErrorID = 41
                Case Tools.IsNumericValueValidResult.IsEmpty
                    MyErrorID = 40
                Case Tools.IsNumericValueValidResult.IsZero
                    MyErrorID = 41
                Case Tools.IsNumericValueValidResult.OutOfRange
                    MyErrorID = 41
            End Select
            If MyErrorID <> 0 Then
                ' OK verboten weil MandantenNummer falsch
                MyReturn = MyErrorID
                MyErrorProviderHeader.SetError(txtMandantenNr, MyConverter.Messenger.Message(MyErrorID).Text)
                If fShowMsgText Then
                    MyConverter.Messenger.Message(MyErrorID).Show()
                End If
            End If
        End If

        ' Exportverzeichnis: wenn angegeben, muss es vorhanden sein.
        If fCheckAll Or MyControlName = txtExportDataPath.Name Then
            MyErrorID = 0
            MyErrorProviderHeader.SetError(txtExportDataPath, "")
            MyErrorProviderHeader.SetIconAlignment(txtExportDataPath, ErrorIconAlignment.MiddleLeft)
            ' An empty path is allowed. Only a path that is given must name an existing directory,
            ' otherwise 42.
            If txtExportDataPath.TextLength > 0 Then
                If Not System.IO.Directory.Exists(txtExportDataPath.Text) Then
                    MyErrorID = 42
                    MyReturn = MyErrorID
                    MyErrorProviderHeader.SetError(txtExportDataPath, MyConverter.Messenger.Message(MyErrorID).Text)
                    If fShowMsgText Then
                        MyConverter.Messenger.Message(MyErrorID).Show()
                    End If
                End If
            End If
            MyErrorID = 0
        End If

        'Kassendifferenz als Zahl prüfen, wenn NICHT über Petty-Cash-Daten gebucht wird.
        If fCheckAll Or MyControlName = txtCashDifference.Name Then
            MyErrorID = 0
            MyErrorProviderHeader.SetError(txtCashDifference, "")
            MyErrorProviderHeader.SetIconAlignment(txtCashDifference, ErrorIconAlignment.MiddleLeft)
            ' The amount is checked only while petty-cash booking is off. It must parse as a
            ' Decimal in the current culture, and its absolute value must not exceed 100. For
            ' example "-25" and "25" pass, while "" or "150" give 502588.
            If chkCashDifferenceViaPettyCash.Checked = False Then
                Dim MyCashDif As Decimal = 0
                If txtCashDifference.Text.Trim.Length = 0 Then
                    MyErrorID = 502588
                Else
                    If Not Decimal.TryParse(txtCashDifference.Text, MyCashDif) Then
                        MyErrorID = 502588
                    Else
                        MyCashDif = Math.Abs(MyCashDif)
                        If MyCashDif < 0 Or MyCashDif > 100 Then
                            MyErrorID = 502588
                        End If
                    End If
                End If
                If MyErrorID <> 0 Then
                    ' OK verboten weil Kassendifferenz falsch
                    MyReturn = MyErrorID
                    MyErrorProviderHeader.SetError(txtCashDifference, MyConverter.Messenger.Message(MyErrorID).Text)
                    If fShowMsgText Then
                        MyConverter.Messenger.Message(MyErrorID).Show()
                    End If
                End If
            End If
        End If

        ' Kassendifferenzen über Petty-Cash buchen wird erst ab Version 2.8.1 unterstützt
        If fCheckAll Or MyControlName = chkCashDifferenceViaPettyCash.Name Then
            ' Applies only when FFWINVersion is at least 2.8.1 and the flag is checked. At least
            ' one wage/petty-cash mapping must map wage or wage advance (else 502589), and
            ' GetWageTemplates must return at least one template for the fixed key (else 502590).
            If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then
                Dim fExistWageMapping As Boolean = False
                MyErrorProviderHeader.SetError(chkCashDifferenceViaPettyCash, "")
                MyErrorProviderHeader.SetIconAlignment(chkCashDifferenceViaPettyCash, ErrorIconAlignment.MiddleLeft)
                If chkCashDifferenceViaPettyCash.Checked Then
                    ' Falls Kassendifferenzen über Petty-Cash gebucht werden, gibt es diese checks:
                    ' a) Es muss mindestens ein Petty-Cash-Wage-Mapping mit Lohn- oder Vorschuss-Zuordnung geben.
                    For Each MyRowView As DataRowView In MyStore.ToshibaTec.Wage.WagePettyMappings
                        Dim MyWagePettyMappingRow As NorroDex.tabStoreWagePettyMappingRow = CType(MyRowView.Row, NorroDex.tabStoreWagePettyMappingRow)
                        If MyWagePettyMappingRow.IsWageMapped Or MyWagePettyMappingRow.IsWageAdvanceMapped Then
                            fExistWageMapping = True
                            Exit For
                        End If
                    Next
                    If fExistWageMapping = False Then
                        MyErrorID = 502589
                    End If

                    ' b) es muss mindestens eine Kasse-Minus Lohnbuchungsvorlage zum Buchen existieren
                    If MyErrorID = 0 Then
                        ' Runs only when the mapping check found something. A Nothing result
                        ' counts the same as an empty list.
                        Dim MyWageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = MyStore.ToshibaTec.Wage.GetWageTemplates("C-KDPC")
                        If MyWageTemplates Is Nothing OrElse MyWageTemplates.Count <= 0 Then
                            MyErrorID = 502590
                        End If
                    End If

                    If MyErrorID <> 0 Then
                        ' OK verboten weil kein Mapping bzw. keine Kasse-Minus Lohnbuchungsvorlage zum Buchen existiert
                        MyReturn = MyErrorID
                        MyErrorProviderHeader.SetError(chkCashDifferenceViaPettyCash, MyConverter.Messenger.Message(MyErrorID).Text)
                        If fShowMsgText Then
                            MyConverter.Messenger.Message(MyErrorID).Show()
                        End If
                    End If
                End If
            End If
        End If

        Return MyReturn

    End Function

    Private Sub txtMandantenNr_Validating(sender As Object, e As CancelEventArgs) Handles txtMandantenNr.Validating

        e.Cancel = False
        If Not IsSaving Then
            ' Fehlerüberprüfung inkl. Fehlerfarben
            If IsHeaderValid(txtMandantenNr) > 0 Then
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub txtExportDataPath_Validating(sender As Object, e As CancelEventArgs) Handles txtExportDataPath.Validating

        ' Only sets the icon and message: a missing folder never cancels validation, so the user
        ' can leave the box.
        If Not IsSaving Then
            IsHeaderValid(txtExportDataPath)
        End If

    End Sub

    Private Sub txtCashDifference_Leave(sender As Object, e As EventArgs) Handles txtCashDifference.Leave

        ' Turns any parseable amount into a negative number with two decimals: "12.5" and "-12.5"
        ' both become -12.50 in the current culture's format. Text that does not parse is left as
        ' it is, for validation to reject.
        Try
            Dim MyCashDif As Decimal = 0
            If Decimal.TryParse(txtCashDifference.Text, MyCashDif) Then
                ' Der Wert muss als Kassen-Differenz(!) ein Minuswert sein, deshalb sicher machen, dass Minus davor steht!
                MyCashDif = Math.Abs(MyCashDif) * -1
                txtCashDifference.Text = Format(MyCashDif, "0.00")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCashDifference_Validating(sender As Object, e As CancelEventArgs) Handles txtCashDifference.Validating

        ' A failing amount cancels validation and keeps focus in the box.
        e.Cancel = False
        If Not IsSaving Then
            If IsHeaderValid(txtCashDifference) > 0 Then
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub chkCashDifferenceViaPettyCash_Validating(sender As Object, e As CancelEventArgs) Handles chkCashDifferenceViaPettyCash.Validating

        ' The petty-cash flag cannot be left while its mappings or templates are missing.
        e.Cancel = False
        If Not IsSaving Then
            If IsHeaderValid(chkCashDifferenceViaPettyCash) > 0 Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks one grid cell by its column name and returns a message number, or 0. Messages are
    ''' shown only while the form is visible. Most checks read EditedFormattedValue, the text as
    ''' typed. Columns not listed always pass.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer

        Dim MyError As Integer = 0
        Dim fShowMsgErr As Boolean = False

        If Me.Visible = True Then
            fShowMsgErr = True
        End If

        ' Ends the edit first, so checks that read Value, such as the wage-type number and the
        ' second factor, see the new entry.
        DataGridview1.EndEdit()
        Select Case DataGridview1.Columns(dgc.ColumnIndex).Name.ToUpper

            ' Required text of 1 to 30 characters: empty gives 166, longer than 30 gives 167.
            Case "SHOWAS"           ' Textfeld, Pflicht
                If dgc.EditedFormattedValue.ToString.Length > 0 Then
                    If dgc.EditedFormattedValue.ToString.Length > 30 Then
                        ' nicht länger als 30
                        MyError = 167
                        If fShowMsgErr Then
                            MyConverter.Messenger.Message(MyError).Show()
                        End If
                    End If
                Else
                    ' Pflicht, darf nicht leer sein
                    MyError = 166
                    If fShowMsgErr Then
                        MyConverter.Messenger.Message(MyError).Show()
                    End If
                End If

            ' Both range ends must be integers within the wage system's bounds, and an empty cell
            ' is accepted. The other end of the same row is then read to enforce start ≤ end; for
            ' example start 500 with end 100 gives 51 when the start is edited, and 52 when the
            ' end is edited. A conversion error in that comparison is ignored because the range
            ' check has already run.
            Case "NOCIRCLESTART", "NOCIRCLEEND"     ' Integer, Zahlenbereich hängt vom Lohnsystem ab
                Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), MyConverter.WageSystemNoCircleLowerBound, MyConverter.WageSystemNoCircleUpperBound)
                    Case Tools.IsNumericValueValidResult.IsEmpty
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        MyError = 43
                    Case Tools.IsNumericValueValidResult.IsZero, Tools.IsNumericValueValidResult.OutOfRange
                        MyError = 44
                End Select
                If MyError = 0 Then
                    Try
                        Dim MyNoCircleStart As Integer = 0
                        Dim MyNoCircleEnd As Integer = 0
                        If DataGridview1.Columns(dgc.ColumnIndex).Name.ToUpper = "NOCIRCLESTART" Then
                            MyNoCircleStart = Convert.ToInt32(dgc.EditedFormattedValue)
                            MyNoCircleEnd = Convert.ToInt32(DataGridview1.Rows(dgc.RowIndex).Cells("NoCircleEnd").EditedFormattedValue)
                            If MyNoCircleStart > MyNoCircleEnd Then
                                ' Beginn des Persnoumfangs darf nicht größer als Ende sein
                                MyError = 51
                            End If
                        Else
                            MyNoCircleStart = Convert.ToInt32(DataGridview1.Rows(dgc.RowIndex).Cells("NoCircleStart").EditedFormattedValue)
                            MyNoCircleEnd = Convert.ToInt32(dgc.EditedFormattedValue)
                            If MyNoCircleEnd < MyNoCircleStart Then
                                ' Ende des Persnoumfangs darf nicht kleiner als Beginn sein
                                MyError = 52
                            End If
                        End If
                    Catch ex As Exception
                        ' Fehler bereits oben gefunden
                    End Try
                End If
                If MyError <> 0 Then
                    If fShowMsgErr Then
                        MyConverter.Messenger.Message(MyError).Show(MyConverter.WageSystemNoCircleLowerBound.ToString.Trim, MyConverter.WageSystemNoCircleUpperBound.ToString.Trim)
                    End If
                End If

            ' For one wage system: without a date the value must be an integer from 0 to 99,
            ' giving 47 for bad characters and 46 for out of range; with a date only the length is
            ' limited to 2 characters (48). For another system only the 2-character limit applies.
            Case "BSNO"
                ' Datev Lodas: ohne Datum Zahlenbereich 0 - 99, mit Datum höchstens 2 Stellen
                If MyConverter.WageSystem = "Datev Lodas" Then
                    Dim MyBsNoResult As Tools.IsNumericValueValidResult = Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 99)
                    If Not Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) Then
                        Select Case MyBsNoResult
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                MyError = 47
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                MyError = 46
                        End Select
                    Else
                        If dgc.EditedFormattedValue.ToString.Trim.Length > 2 Then
                            MyError = 48
                        End If
                    End If
                    If MyError <> 0 Then
                        If fShowMsgErr Then
                            MyConverter.Messenger.Message(MyError).Show()
                        End If
                    End If
                End If
                ' Datev Lohn & Gehalt: höchstens 2 Stellen
                If MyConverter.WageSystem = "Datev Lohn & Gehalt" Then
                    If dgc.EditedFormattedValue.ToString.Trim.Length > 2 Then
                        MyError = 48
                        If fShowMsgErr Then
                            MyConverter.Messenger.Message(MyError).Show()
                        End If
                    End If
                End If

            ' An empty cell is set to 0 before the check. The range is 0 to 9999 for every
            ' supported system; only the message numbers differ. For the first pair of systems an
            ' empty cell passes. For the next two an empty cell gives 197, bad characters 196, and
            ' zero or out of range 198.
            Case "LANO"
                ' Integer, Zahlenbereich 0 - 9999
                Dim fEmpty As Boolean = False
                Dim fContainsInvalidChars As Boolean = False
                Dim fIsZeroOrOutOfRange As Boolean = False
                If dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then
                    dgc.Value = 0
                End If
                Select Case MyConverter.WageSystem
                    Case "Datev Lodas", "Datev Lohn & Gehalt"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 9999)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                fContainsInvalidChars = True
                            Case Tools.IsNumericValueValidResult.IsEmpty
                                fEmpty = True
                            Case Tools.IsNumericValueValidResult.IsZero
                                fIsZeroOrOutOfRange = True
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                fIsZeroOrOutOfRange = True
                        End Select
                    Case "SBS-Windows-Lohn"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 9999)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                fContainsInvalidChars = True
                            Case Tools.IsNumericValueValidResult.IsEmpty
                                fEmpty = True
                            Case Tools.IsNumericValueValidResult.IsZero
                                fIsZeroOrOutOfRange = True
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                fIsZeroOrOutOfRange = True
                        End Select
                    Case "Addison"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 9999)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                fContainsInvalidChars = True
                            Case Tools.IsNumericValueValidResult.IsEmpty
                                fEmpty = True
                            Case Tools.IsNumericValueValidResult.IsZero
                                fIsZeroOrOutOfRange = True
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                fIsZeroOrOutOfRange = True
                        End Select
                    Case "Sage Office Line"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 9999)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                fContainsInvalidChars = True
                            Case Tools.IsNumericValueValidResult.IsEmpty
                                fEmpty = True
                            Case Tools.IsNumericValueValidResult.IsZero
                                fIsZeroOrOutOfRange = True
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                fIsZeroOrOutOfRange = True
                        End Select
                    Case Else
                        Throw New ApplicationException("IsCellValid -> Lohnsystem wird nicht unterstüzt")
                End Select
                Select Case MyConverter.WageSystem
                    Case "Datev Lodas", "Datev Lohn & Gehalt"
                        If fEmpty = False Then
                            If fContainsInvalidChars Then
                                MyError = 49
                            ElseIf fIsZeroOrOutOfRange Then
                                MyError = 50
                            End If
                        End If
                    Case "SBS-Windows-Lohn"
                        If fEmpty = False Then
                            If fContainsInvalidChars Then
                                MyError = 196
                            ElseIf fIsZeroOrOutOfRange Then
                                MyError = 198
                            End If
                        Else
                            MyError = 197
                        End If
                    Case "Addison"
                        If fEmpty = False Then
                            If fContainsInvalidChars Then
                                MyError = 196
                            ElseIf fIsZeroOrOutOfRange Then
                                MyError = 198
                            End If
                        Else
                            MyError = 197
                        End If
                End Select
                If MyError <> 0 Then
                    If fShowMsgErr Then
                        MyConverter.Messenger.Message(MyError).Show()
                    End If
                End If

            ' A chosen second factor (value above 0) is checked against the template's mapped
            ' fields. When it is accepted, the row's wage type is forced to 1, the only type
            ' IsRowValid accepts with a second factor of 1.
            Case "SECONDFACTOR"
                If Convert.ToInt32(dgc.Value) > 0 Then
                    MyError = IsSecondFactorAllowed(fShowMsgErr)

                    ' Ist ein zweiter Faktor zulässig, wird die Entlohnungsart auf 1 gesetzt.
                    If MyError = 0 Then
                        If Convert.ToInt32(DataGridview1.Rows(dgc.RowIndex).Cells("WageTypeID").Value) <> 1 Then
                            DataGridview1.Rows(dgc.RowIndex).Cells("WageTypeID").Value = 1
                        End If
                    End If
                End If

            ' The rule depends on the accounting system. One system uses a library check: bad
            ' characters or out of range give 277, zero gives 276. Another requires an integer
            ' from 1 to 9999999. A third uses its own check. An unknown accounting system throws.
            Case "COSTCENTER"
                Select Case MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        Select Case Tools.IsDatevCostCenterOrUnit_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                            Case Tools.IsCostCenterOrUnitValidResult.ContentsInvalidChars, Tools.IsCostCenterOrUnitValidResult.OutOfRange
                                MyError = 277
                            Case Tools.IsCostCenterOrUnitValidResult.IsZero
                                MyError = 276
                        End Select
                    Case "SBW-Rewe 32"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 1, 9999999)
                            Case Tools.IsNumericValueValidResult.IsZero
                                MyError = 278
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                MyError = 279
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                MyError = 280
                            Case Else

                        End Select
                    Case "Sage Office Line"
                        Select Case Tools.IsSageCostCenter_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                            Case Tools.IsCostCenterOrUnitValidResult.Ok
                            Case Else
                                MyError = 502650
                        End Select
                    Case Else
                        Throw New ApplicationException("Nicht unterstützte Finanzbuchhaltung")
                End Select
                If fShowMsgErr And MyError <> 0 Then
                    MyConverter.Messenger.Message(MyError).Show()
                End If

            ' Same structure as the cost center, with the cost-unit message numbers.
            Case "COSTUNIT"
                Select Case MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        Select Case Tools.IsDatevCostCenterOrUnit_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                            Case Tools.IsCostCenterOrUnitValidResult.ContentsInvalidChars, Tools.IsCostCenterOrUnitValidResult.OutOfRange
                                MyError = 502692
                            Case Tools.IsCostCenterOrUnitValidResult.IsZero
                                MyError = 502691
                        End Select
                    Case "SBW-Rewe 32"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 1, 999999999999)
                            Case Tools.IsNumericValueValidResult.IsZero
                                MyError = 502691
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                MyError = 502693
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                MyError = 502694
                            Case Else
                        End Select
                    Case "Sage Office Line"
                        Select Case Tools.IsSageCostCenter_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                            Case Tools.IsCostCenterOrUnitValidResult.Ok
                            Case Else
                                MyError = 502651
                        End Select
                    Case Else
                        Throw New ApplicationException("Nicht unterstützte Finanzbuchhaltung")
                End Select
                If fShowMsgErr And MyError <> 0 Then
                    MyConverter.Messenger.Message(MyError).Show()
                End If

            ' Ticking a conversion box is allowed only when every mapped field permits that
            ' conversion; unticking never fails.
            Case "CHANGEHOURSTODAYS"
                If Convert.ToBoolean(dgc.EditedFormattedValue) Then
                    MyError = IsChangeHoursToDaysAllowed(fShowMsgErr)
                End If

            Case "CHANGEDAYSTOHOURS"
                If Convert.ToBoolean(dgc.EditedFormattedValue) Then
                    MyError = IsChangeDaysToHoursAllowed(fShowMsgErr)
                End If

        End Select

        Return MyError

    End Function

    ''' <summary>
    ''' Checks the current row and returns the first failing message number, or 0. A changed row
    ''' first has each cell checked, then the cross-field rules. The absence, cost-center and
    ''' special-export rules run for every bound row. The mapping and conflict checks follow only
    ''' while fValidateComplete is True.
    ''' </summary>
    Friend Function IsRowValid() As Integer

        Dim MyError As Integer = 0  ' Ok
        Dim fShowMsgErr As Boolean = False
        Dim fRowNotOnlyCurrentCell As Boolean = True
        Dim MyTemplate As NorroDex.tabStoreWageTemplatesRow = Nothing

        If Me.Visible Then
            fShowMsgErr = True
        End If

        Try
            ' Reading DataBoundItem can throw for a row that is not yet fully attached; in that
            ' case the row is not checked at all.
            If DataGridview1.CurrentRow.DataBoundItem IsNot Nothing Then
                fRowNotOnlyCurrentCell = True
            End If
        Catch ex As Exception
            fRowNotOnlyCurrentCell = False
        End Try

        If fRowNotOnlyCurrentCell Then
            If DataGridview1.IsCurrentRowDirty Then
                Try
                    ' Cells are checked left to right; the first failing cell is selected and ends
                    ' the loop. An exception inside the loop is dropped, and whatever number was
                    ' reached stands.
                    For Each dgc As DataGridViewCell In DataGridview1.CurrentRow.Cells
                        MyError = IsCellValid(dgc)
                        If MyError > 0 Then
                            dgc.Selected = True
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try
                If MyError = 0 Then
                    Try
                        ' Min. 1 Feld muss befüllt sein. Bei einigen kann beides angegeben sein
                        Dim fWageNo As Boolean = False
                        ' At least one assignment is required: a wage-type number above 0 or a
                        ' non-empty BsNo. For example LANo 0 with an empty BsNo gives 53 and
                        ' selects the LANo cell.
                        Dim fBSAS As Boolean = False
                        If DataGridview1.CurrentRow.Cells("LANo").Value.ToString.Trim.Length > 0 Then
                            If Convert.ToInt32(DataGridview1.CurrentRow.Cells("LANo").Value) > 0 Then
                                fWageNo = True
                            End If
                        End If
                        If DataGridview1.CurrentRow.Cells("BsNo").Value.ToString.Trim.Length > 0 Then
                            fBSAS = True
                        End If
                        If fBSAS = False And fWageNo = False Then
                            ' Lohnbuchungen müssen zugewiesen werden
                            MyError = 53
                            If fShowMsgErr Then
                                MyConverter.Messenger.Message(MyError).Show()
                            End If
                            If Not fWageNo Then
                                DataGridview1.CurrentRow.Cells("LANo").Selected = True
                            End If
                        End If

                        ' Bei Datev Lohn + Gehalt: mit Ausfallschlüssel muss das Datum ausgewiesen werden.
                        If MyError = 0 Then
                            ' For one wage system a BsNo requires the date flag, otherwise 190.
                            If MyConverter.WageSystem = "Datev Lohn & Gehalt" Then
                                If DataGridview1.CurrentRow.Cells("BsNo").Value.ToString.Trim.Length > 0 Then
                                    If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) = False Then
                                        MyError = 190
                                        If fShowMsgErr Then
                                            MyConverter.Messenger.Message(MyError).Show()
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Wenn das Datum vorhanden sein muss, muss auf jeden Fall der Bearbeitungsschlüssel vorhanden sein.
                        If MyError = 0 Then
                            ' For two systems the date flag requires a BsNo, otherwise 240.
                            If (MyConverter.WageSystem = "Datev Lohn & Gehalt") Or (MyConverter.WageSystem = "Datev Lodas") Then
                                If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) = True Then
                                    If DataGridview1.CurrentRow.Cells("BsNo").Value.ToString.Trim.Length = 0 Then
                                        MyError = 240
                                        If fShowMsgErr Then
                                            MyConverter.Messenger.Message(MyError).Show()
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Datev Lodas: mit Bearbeitungsschlüssel und Datum keine Umrechnung von Stunden in Tage.
                        If MyError = 0 Then
                            ' For one system a BsNo together with a date does not allow converting
                            ' hours to days (242).
                            If MyConverter.WageSystem = "Datev Lodas" Then
                                If DataGridview1.CurrentRow.Cells("BsNo").Value.ToString.Trim.Length > 0 Then
                                    If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) = True Then
                                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("ChangeHoursToDays").Value) Then
                                            MyError = 242
                                            If fShowMsgErr Then
                                                MyConverter.Messenger.Message(MyError).Show()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Bei Sage Office Line - Fehlzeiten: kein Bearbeitungsschlüssel, aber Datum ausweisen.
                        If MyError = 0 Then
                            ' For one system an absence template must have no BsNo (502627) and
                            ' must show the date (502634).
                            If MyConverter.WageSystem = "Sage Office Line" Then
                                If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("IsAbsenceTime").Value) Then
                                    If DataGridview1.CurrentRow.Cells("BsNo").Value.ToString.Trim.Length > 0 Then
                                        MyError = 502627
                                    End If
                                    If MyError = 0 Then
                                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) = False Then
                                            MyError = 502634
                                        End If
                                    End If
                                    If MyError <> 0 Then
                                        If fShowMsgErr Then
                                            MyConverter.Messenger.Message(MyError).Show()
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Der zweite Faktor ist nur bei Entlohnungsart 1 zulässig.
                        If MyError = 0 Then
                            ' A second factor of 1 with a wage type other than 1 gives a
                            ' system-specific number. A system not named here sets nothing, so no
                            ' message is shown for it.
                            If Convert.ToInt32(DataGridview1.CurrentRow.Cells("WageTypeID").Value) <> 1 Then
                                If Convert.ToInt32(DataGridview1.CurrentRow.Cells("SecondFactor").Value) = 1 Then
                                    If (MyConverter.WageSystem = "Datev Lodas") Or (MyConverter.WageSystem = "Datev Lohn & Gehalt") Then
                                        MyError = 502449
                                    End If
                                    If MyConverter.WageSystem = "SBS-Windows-Lohn" Then
                                        MyError = 502450
                                    End If
                                    If MyConverter.WageSystem = "Addison" Then
                                        MyError = 502617
                                    End If
                                    If fShowMsgErr And MyError <> 0 Then
                                        MyConverter.Messenger.Message(MyError).Show()
                                    End If
                                End If
                            End If
                        End If

                    Catch ex As Exception
                    End Try

                    ' Zweiter Faktor bei ganztägigen Feldern nur mit Umrechnung von Tagen in Stunden.
                    If MyError = 0 Then
                        ' With a second factor of 1, every mapped full-day field requires the
                        ' days-to-hours conversion. The first field that fails gives the system's
                        ' message number and ends the loop; an unknown system throws.
                        If Convert.ToInt32(DataGridview1.CurrentRow.Cells("SecondFactor").Value) = 1 Then
                            Dim MySecondFactorTemplate As NorroDex.tabStoreWageTemplatesRow = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
                            Dim MySecondFactorFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MySecondFactorTemplate.WageTemplateID)
                            If MySecondFactorFields.Count > 0 Then
                                For Each MyRowView As DataRowView In MySecondFactorFields
                                    Dim MyField As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
                                    If MyField.IsFullDay And Not Convert.ToBoolean(DataGridview1.CurrentRow.Cells("ChangeDaysToHours").Value) Then
                                        Select Case MyConverter.WageSystem
                                            Case "Datev Lohn & Gehalt", "Datev Lodas"
                                                MyError = 502459
                                            Case "SBS-Windows-Lohn"
                                                MyError = 502460
                                            Case "Addison"
                                                MyError = 502618
                                            Case "Sage Office Line"
                                                MyError = 502646
                                            Case Else
                                                Throw New ApplicationException("Nicht unterstütztes Lohnsystem!")
                                        End Select
                                        If fShowMsgErr Then
                                            MyConverter.Messenger.Message(MyError).Show()
                                        End If
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If
                End If

                If MyError = 0 Then
                    ' Fehlzeiten: nur ganztägige Felder, keine Umrechnung von Tagen in Stunden, kein zweiter Faktor.
                    If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("IsAbsenceTime").EditedFormattedValue) Then
                        ' An absence template may map only full-day fields. Every field that is
                        ' not full-day is collected, one name per line, for a single message
                        ' 502637.
                        Dim MyAbsenceTemplate As NorroDex.tabStoreWageTemplatesRow = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
                        Dim MyAbsenceFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MyAbsenceTemplate.WageTemplateID)
                        If MyAbsenceFields.Count > 0 Then
                            Dim MyNotFullDayFields As String = ""
                            For Each MyRowView As DataRowView In MyAbsenceFields
                                Dim MyField As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
                                If Not MyField.IsFullDay Then
                                    If MyNotFullDayFields.Length > 0 Then
                                        MyNotFullDayFields &= vbCrLf
                                    End If
                                    MyNotFullDayFields &= MyField.FieldName
                                    MyError = 502637
                                End If
                            Next
                            If MyError <> 0 Then
                                If fShowMsgErr Then
                                    MyConverter.Messenger.Message(MyError).Show(MyNotFullDayFields)
                                End If
                            End If
                        End If
                        If MyError = 0 Then
                            ' An absence template may not convert days to hours (502639) and may
                            ' not have any second factor (502645).
                            If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("ChangeDaysToHours").Value) Then
                                MyError = 502639
                                If fShowMsgErr Then
                                    MyConverter.Messenger.Message(MyError).Show()
                                End If
                            End If
                        End If
                        If MyError = 0 Then
                            If Convert.ToInt32(DataGridview1.CurrentRow.Cells("SecondFactor").Value) <> 0 Then
                                MyError = 502645
                                If fShowMsgErr Then
                                    MyConverter.Messenger.Message(MyError).Show()
                                End If
                            End If
                        End If
                    End If

                    ' Ohne Kostenstelle / Kostenträger buchen: dann dürfen keine angegeben sein.
                    If MyError = 0 AndAlso MyStore.HasCostCenter Then
                        ' When booking without cost center or unit is ticked, both cells must be
                        ' empty. Either one filled gives 502696.
                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("BookWithoutCostCenter").Value) Then
                            If DataGridview1.CurrentRow.Cells("CostCenter").Value IsNot Nothing AndAlso DataGridview1.CurrentRow.Cells("CostCenter").Value.ToString.Trim.Length > 0 Then
                                MyError = 502696
                            End If
                            If DataGridview1.CurrentRow.Cells("CostUnit").Value IsNot Nothing AndAlso DataGridview1.CurrentRow.Cells("CostUnit").Value.ToString.Trim.Length > 0 Then
                                MyError = 502696
                            End If
                            If fShowMsgErr And MyError <> 0 Then
                                MyConverter.Messenger.Message(MyError).Show()
                            End If
                        End If
                    End If

                    ' Export im Folgemonat nicht zusammen mit Datum ausweisen.
                    If MyError = 0 Then
                        ' Export in the following month cannot be combined with showing the date
                        ' (502698).
                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("SpecialWageExport").Value) AndAlso Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) Then
                            MyError = 502698
                            If fShowMsgErr And MyError <> 0 Then
                                MyConverter.Messenger.Message(MyError).Show()
                            End If
                        End If
                    End If

                    If MyError = 0 Then
                        If Convert.ToBoolean(DataGridview1.CurrentRow.Cells("SpecialWageExport").Value) AndAlso Convert.ToBoolean(DataGridview1.CurrentRow.Cells("NeedDate").Value) Then
                            MyError = 502698
                            If fShowMsgErr And MyError <> 0 Then
                                MyConverter.Messenger.Message(MyError).Show()
                            End If
                        End If
                    End If
                End If

                ' Skipped while DataGridView1_Click commits a row. Otherwise every template must
                ' have at least one mapped P_File field (169) and at least one employment mode
                ' (170) before the conflict check runs.
                If fValidateComplete Then
                    ' Pro Lohnbuchungsvorlage muss mindestens ein P_FileField und eine Beschäftigungsart zugeordnet sein
                    If MyError = 0 Then
                        MyTemplate = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
                    End If

                    If MyError = 0 Then
                        If MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MyTemplate.WageTemplateID).Count = 0 Then
                            MyError = 169
                            If fShowMsgErr Then
                                MyConverter.Messenger.Message(MyError).Show()
                            End If
                        End If
                    End If

                    If MyError = 0 Then
                        If MyStore.ToshibaTec.Wage.WageTemplateMappedModesOfEmployment(MyTemplate.WageTemplateID).Count = 0 Then
                            MyError = 170
                            If fShowMsgErr Then
                                MyConverter.Messenger.Message(MyError).Show()
                            End If
                        End If
                    End If

                    ' The conflict check runs last, only when every other rule passed.
                    If MyError = 0 Then
                        MyError = IsTemplateConflict(fShowMsgErr)
                    End If
                End If
            End If
        End If

        Return MyError

    End Function

    ''' <summary>
    ''' Compares the current row with every other bound row and returns 489 when another template
    ''' with the same wage-type number and BsNo has an overlapping personnel-number range and shares
    ''' a mapped field. It returns 0 otherwise. The placeholder new row is never compared.
    ''' </summary>
    Private Function IsTemplateConflict(ByVal fShowMsgErr As Boolean) As Integer

        Dim MyError As Integer = 0
        Dim fCheck As Boolean = False
        Dim MyCurrTemplateID As Integer = -1
        Dim MyDataGridViewRow As DataGridViewRow = Nothing

        Dim CheckShowAs As String = ""
        Dim CheckBSNo As String = ""
        Dim CheckNoCircleStart As Integer = -1
        Dim CheckNoCircleEnd As Integer = -1
        Dim CheckWageNo As Integer = -1

        ' Einen neuen Datensatz des DataGridview, der durch das Neu-Anlegen noch nicht in der Datenbank ist, nicht überprüfen.
        If DataGridview1.CurrentRow IsNot Nothing Then
            ' Only an existing bound row is compared; for the new row fCheck stays False and the
            ' loop is skipped.
            If Not DataGridview1.CurrentRow.IsNewRow Then
                If DataGridview1.CurrentRow.DataBoundItem IsNot Nothing Then
                    Dim MyCurrTemplate As NorroDex.tabStoreWageTemplatesRow = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
                    fCheck = True
                    MyCurrTemplateID = MyCurrTemplate.WageTemplateID
                    MyDataGridViewRow = DataGridview1.CurrentRow
                End If
            End If
        End If

        If MyDataGridViewRow IsNot Nothing Then
            fCheck = True

            ' Each value starts at 0 or "" and is read in its own Try, so a DBNull or missing cell
            ' leaves only that value at its default.
            CheckNoCircleStart = 0
            CheckNoCircleEnd = 0
            CheckShowAs = ""
            CheckBSNo = ""
            CheckWageNo = 0

            Try
                CheckNoCircleStart = Convert.ToInt32(MyDataGridViewRow.Cells("NoCircleStart").Value)
            Catch ex As Exception

            End Try
            Try
                CheckNoCircleEnd = Convert.ToInt32(MyDataGridViewRow.Cells("NoCircleEnd").Value)
            Catch ex As Exception

            End Try
            Try
                CheckShowAs = MyDataGridViewRow.Cells("ShowAs").Value.ToString
            Catch ex As Exception

            End Try
            Try
                CheckBSNo = MyDataGridViewRow.Cells("BSNo").Value.ToString
            Catch ex As Exception

            End Try
            Try
                CheckWageNo = Convert.ToInt32(MyDataGridViewRow.Cells("LANo").Value)
            Catch ex As Exception

            End Try
        End If

        If fCheck Then
            ' Alle Lohnbuchungsvorlagen auf Übereinstimmung der Daten überprüfen.
            For Each MyDataGridViewRowLoop As DataGridViewRow In DataGridview1.Rows
                ' Rows other than the current one that have a bound item are compared; all other
                ' rows leave MyCheckTemplate as Nothing and are skipped.
                Dim MyCheckTemplate As NorroDex.tabStoreWageTemplatesRow = Nothing
                If MyDataGridViewRowLoop IsNot Nothing Then
                    If MyDataGridViewRowLoop.Index <> MyDataGridViewRow.Index Then
                        If MyDataGridViewRowLoop.DataBoundItem IsNot Nothing Then
                            MyCheckTemplate = CType(CType(MyDataGridViewRowLoop.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
                        End If
                    End If
                End If
                If MyCheckTemplate IsNot Nothing Then
                    Dim MyTestNoCircleStart As Integer = MyCheckTemplate.NoCircleStart
                    Dim MyTestNoCircleEnd As Integer = MyCheckTemplate.NoCircleEnd
                    Dim MyTestBSNo As String = MyCheckTemplate.BSNo
                    Dim MyTestWageNo As Integer = MyCheckTemplate.LANo
                    Dim MyTestShowAs As String = MyCheckTemplate.ShowAs
                    Dim MyTestTemplateID As Integer = MyCheckTemplate.WageTemplateID

                    If CheckNoCircleEnd = CheckNoCircleEnd AndAlso MyTestNoCircleEnd = MyTestNoCircleStart And CheckNoCircleStart = MyTestNoCircleStart And CheckNoCircleEnd = MyTestNoCircleEnd _
                    And CheckWageNo = MyTestWageNo And CheckBSNo = MyTestBSNo Then
                        MyError = 502626
                        MyConverter.Messenger.Message(MyError).Show()
                    End If

                    ' Prüfen, ob PersNoumfang überschnitten ist
                    If MyCurrTemplateID <> MyTestTemplateID Then
                        Dim fCheckNoCircles As Boolean = True
                        ' Two ranges overlap unless one lies completely before or after the other.
                        ' For example 100–199 against 200–299 lies before and is skipped, while
                        ' 150–250 against 200–299 overlaps and is checked further.
                        If CheckNoCircleStart < MyTestNoCircleStart And CheckNoCircleEnd < MyTestNoCircleStart Then
                            ' Bereich liegt vollständig davor
                            fCheckNoCircles = False
                        End If
                        If CheckNoCircleStart > MyTestNoCircleEnd And CheckNoCircleEnd > MyTestNoCircleEnd Then
                            ' Bereich liegt vollständig danach
                            fCheckNoCircles = False
                        End If

                        ' es gibt eine Überschneidung der PersnoUmfänge
                        If fCheckNoCircles Then
                            ' Prüfung der restlichen Felder auf Übereinstimmung
                            fCheck = True

                            ' Prüfen, ob dieselben Felder zugeordnet sind.
                            Dim fConflict As Boolean = False
                            ' For an overlapping range a shared mapped field is looked up first;
                            ' only together with equal BsNo and wage-type number does it give 489,
                            ' with the other template's name and range in the message.
                            If IsTemplateMappedWageFieldConflict(MyCurrTemplateID, MyTestTemplateID) Then
                                fConflict = True
                            End If

                            If fCheck Then

                                If CheckBSNo = MyTestBSNo And CheckWageNo = MyTestWageNo And fConflict Then
                                    MyError = 489
                                    fCheck = False
                                    If fShowMsgErr Then
                                        MyConverter.Messenger.Message(MyError).Show(MyTestShowAs, MyCheckTemplate.NoCircleStart.ToString & " - " & MyCheckTemplate.NoCircleEnd.ToString)
                                    End If
                                Else
                                    fCheck = False
                                End If

                                If fCheck Then

                                    ' Auch die Beschäftigungsart mit überprüfen
                                    Dim MyConflictModeOfEmployment As String = ""
                                    If IsTemplateModeOfEmploymentConflict(MyCurrTemplateID, MyTestTemplateID, MyConflictModeOfEmployment) Then
                                        If fConflict Then
                                            MyError = 486
                                            If fShowMsgErr Then
                                                MyConverter.Messenger.Message(MyError).Show(MyTestShowAs, MyConflictModeOfEmployment)
                                            End If
                                        End If
                                    End If

                                End If

                                ' The first conflict found ends the loop.
                                If MyError <> 0 Then
                                    Exit For
                                End If

                            End If

                        End If

                    End If

                End If

            Next

        End If

        Return MyError

    End Function

    ''' <summary>
    ''' True as soon as the two templates share one P_File field ID, found by comparing every field
    ''' of the first with every field of the second. If either view is Nothing, the result is False.
    ''' </summary>
    Private Function IsTemplateMappedWageFieldConflict(ByVal CurrTemplateID As Integer, ByVal CheckTemplateID As Integer) As Boolean

        Dim fReturn As Boolean = False

        ' Alle Felder der aktuellen Lohnbuchungsvorlage in 1. Schleife abarbeiten
        Dim MyMappedP_FileFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(CurrTemplateID)
        ' Alle Felder der zu prüfenden Lohnbuchungsvorlage in 2. Schleife abarbeiten
        Dim MyCheckMappedP_FileFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(CheckTemplateID)
        If MyMappedP_FileFields IsNot Nothing And MyCheckMappedP_FileFields IsNot Nothing Then
            For Each MyRowView As DataRowView In MyMappedP_FileFields
                Dim Ex As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)

                For Each MyRowView2 As DataRowView In MyCheckMappedP_FileFields
                    Dim Ex2 As NorroDex.tab_P_FileFieldsRow = CType(MyRowView2.Row, NorroDex.tab_P_FileFieldsRow)
                    ' Sind die Feld-IDs gleich, ist ein Konflikt vorhanden
                    If Ex.P_FileFieldID = Ex2.P_FileFieldID Then
                        fReturn = True
                        Exit For
                    End If
                Next
                If fReturn Then
                    ' ein Konflikt genügt
                    Exit For
                End If
            Next
        End If

        Return fReturn

    End Function

    ''' <summary>
    ''' True as soon as the two templates share one employment mode ID. The ByRef text then receives
    ''' that mode's description for the message; otherwise it stays "".
    ''' </summary>
    Private Function IsTemplateModeOfEmploymentConflict(ByVal CurrTemplateID As Integer, ByVal CheckTemplateID As Integer, ByRef ModeOfEmploymentDescription As String) As Boolean

        Dim fReturn As Boolean = False
        ModeOfEmploymentDescription = ""

        ' Alle Beschäftigungsarten der aktuellen Lohnbuchungsvorlage in 1. Schleife abarbeiten
        Dim MyMappedModeOfEmployment As DataView = MyStore.ToshibaTec.Wage.WageTemplateMappedModesOfEmployment(CurrTemplateID)
        ' Alle Beschäftigungsarten der zu prüfenden Lohnbuchungsvorlage in 2. Schleife abarbeiten
        Dim MyCheckMappedModeOfEmployment As DataView = MyStore.ToshibaTec.Wage.WageTemplateMappedModesOfEmployment(CheckTemplateID)
        If MyMappedModeOfEmployment IsNot Nothing And MyCheckMappedModeOfEmployment IsNot Nothing Then
            For Each MyRowView As DataRowView In MyMappedModeOfEmployment
                Dim ModeOfEmploymentRow As NorroDex.tabModesOfEmploymentRow = CType(MyRowView.Row, NorroDex.tabModesOfEmploymentRow)
                For Each MyRowView2 As DataRowView In MyCheckMappedModeOfEmployment
                    Dim CheckModeOfEmploymentRow As NorroDex.tabModesOfEmploymentRow = CType(MyRowView2.Row, NorroDex.tabModesOfEmploymentRow)
                    If ModeOfEmploymentRow.ModeOfEmploymentID = CheckModeOfEmploymentRow.ModeOfEmploymentID Then
                        fReturn = True
                        ModeOfEmploymentDescription = MyStore.ToshibaTec.Wage.GetModeOfEmploymentDescription(CheckModeOfEmploymentRow.ModeOfEmploymentID)
                        Exit For
                    End If
                Next
                If fReturn Then
                    ' Mit dem ersten Fund können beide Schleifen abgebrochen werden.
                    Exit For
                End If
            Next
        End If

        Return fReturn


    End Function

    ''' <summary>
    ''' Returns 187 when any field mapped to the current row's template does not allow converting
    ''' hours to days, and names that field in the message. A template without mapped fields passes.
    ''' </summary>
    Private Function IsChangeHoursToDaysAllowed(ByVal fShowErrorMsg As Boolean) As Integer

        Dim MyReturn As Integer = 0 ' Ok

        Dim MyWageTemplateRow As NorroDex.tabStoreWageTemplatesRow = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
        Dim MyMappedPFielFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MyWageTemplateRow.WageTemplateID)

        For Each MyRowView As DataRowView In MyMappedPFielFields
            Dim Ex As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
            If Ex.ChangeHoursInDaysAllowed = False Then
                MyReturn = 187
                If fShowErrorMsg Then
                    MyConverter.Messenger.Message(MyReturn).Show(Ex.FieldName)
                    Exit For
                End If
            End If
        Next

        Return MyReturn

    End Function

    ''' <summary>
    ''' Same as the check above for converting days to hours, with message number 470.
    ''' </summary>
    Private Function IsChangeDaysToHoursAllowed(ByVal fShowErrorMsg As Boolean) As Integer

        Dim MyReturn As Integer = 0 ' Ok

        Dim MyWageTemplateRow As NorroDex.tabStoreWageTemplatesRow = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
        Dim MyMappedPFielFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MyWageTemplateRow.WageTemplateID)

        For Each MyRowView As DataRowView In MyMappedPFielFields
            Dim Ex As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
            If Ex.ChangeDaysInHoursAllowed = False Then
                MyReturn = 470
                If fShowErrorMsg Then
                    MyConverter.Messenger.Message(MyReturn).Show(Ex.FieldName)
                    Exit For
                End If
            End If
        Next

        Return MyReturn

    End Function

    ''' <summary>
    ''' Returns a system-specific number when any mapped field of the current template does not
    ''' allow a second factor. A system not listed gets no number, so 0 is returned for it.
    ''' </summary>
    Private Function IsSecondFactorAllowed(ByVal fShowErrorMsg As Boolean) As Integer

        Dim MyReturn As Integer = 0

        Dim MyWageTemplateRow As NorroDex.tabStoreWageTemplatesRow = CType(CType(DataGridview1.CurrentRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
        Dim MyMappedPFielFields As DataView = MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MyWageTemplateRow.WageTemplateID)

        For Each MyRowView As DataRowView In MyMappedPFielFields
            Dim Ex As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
            If Ex.SecondFactorAllowed = False Then
                Select Case MyConverter.WageSystem
                    Case "Datev Lodas", "Datev Lohn & Gehalt"
                        MyReturn = 189
                    Case "SBS-Windows-Lohn"
                        MyReturn = 199
                    Case "Addison"
                        MyReturn = 502619
                End Select
                If fShowErrorMsg Then
                    MyConverter.Messenger.Message(MyReturn).Show(Ex.FieldName)
                    Exit For
                End If
            End If
        Next

        Return MyReturn

    End Function

    ''' <summary>
    ''' For each existing row, collects the fields mapped by all templates with exactly the same
    ''' range and compares them by short name with the needed fields. The missing names are joined
    ''' one per line. The first range with a missing field ends the loop, and message 188 names that
    ''' range and the list.
    ''' </summary>
    Private Function AreNeededBKWagefieldsThere(ByVal fShowMsgErr As Boolean) As Integer

        ' bei 1 Fehler nur EINMAL anzeigen
        Dim MyMissingBKWagefields As String = ""

        Dim MyReturn As Integer = 0 ' Ok
        Dim MyNoCircleSart As Integer = 0
        Dim MyNoCircleEnd As Integer = 0

        For Each MyRow As DataGridViewRow In DataGridview1.Rows
            If Not MyRow.IsNewRow Then
                MyNoCircleSart = Convert.ToInt32(MyRow.Cells("NoCircleStart").Value)
                MyNoCircleEnd = Convert.ToInt32(MyRow.Cells("NoCircleEnd").Value)
                Dim MyRowBKFields() As NorroDex.tab_P_FileFieldsRow = GetNoCircleMappedBKWagefields(MyNoCircleSart, MyNoCircleEnd)
                Dim MyView As DataView = MyStore.ToshibaTec.Wage.P_FileFieldsNeeded
                For Each MyRowView As DataRowView In MyView
                    Dim Ex As NorroDex.tab_P_FileFieldsRow = CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
                    Dim fNeeded As Boolean = False
                    For Each BKDataRow As NorroDex.tab_P_FileFieldsRow In MyRowBKFields
                        If BKDataRow.FieldShortName = Ex.FieldShortName Then
                            fNeeded = True
                            Exit For
                        End If
                    Next
                    If fNeeded = False Then
                        ' bei mehreren fehlenden Feldern soll eine Liste angezeigt werden!
                        If MyMissingBKWagefields.Length = 0 Then
                            MyMissingBKWagefields = Ex.FieldName
                        Else
                            MyMissingBKWagefields &= vbCrLf & Ex.FieldName
                        End If
                    End If
                Next
                If MyMissingBKWagefields.Length > 0 Then
                    Exit For
                End If
            End If
        Next
        If MyMissingBKWagefields.Length > 0 Then
            MyReturn = 188
            If fShowMsgErr Then
                MyConverter.Messenger.Message(MyReturn).Show(MyNoCircleSart.ToString.ToString.Trim & " - " & MyNoCircleEnd.ToString.Trim, MyMissingBKWagefields)
            End If
        End If

        Return MyReturn

    End Function

    ''' <summary>
    ''' Collects the P_File fields mapped to every existing template whose start and end equal the
    ''' given range. A field is added only once, by short name, and the list is returned as an
    ''' array.
    ''' </summary>
    Private Function GetNoCircleMappedBKWagefields(ByVal NoCircleStart As Integer, ByVal NoCircleEnd As Integer) As NorroDex.tab_P_FileFieldsRow()

        ' Liste der im Grid zugeordneten P_FileFields-Einträge
        Dim MyReturnNorroDexRows As New List(Of NorroDex.tab_P_FileFieldsRow)

        For Each MyRow As DataGridViewRow In DataGridview1.Rows
            ' nur Zeilen mit passendem Personalnummernbereich
            If Convert.ToInt32(MyRow.Cells("NoCircleStart").Value) = NoCircleStart And Convert.ToInt32(MyRow.Cells("NoCircleEnd").Value) = NoCircleEnd AndAlso Not MyRow.IsNewRow Then
                Dim Ex As NorroDex.tabStoreWageTemplatesRow = CType(CType(MyRow.DataBoundItem, DataRowView).Row, NorroDex.tabStoreWageTemplatesRow)
                ' Alle zugeordneten P_FileFields ohne Doppelte in die Liste eintragen
                For Each MyRowView2 As DataRowView In MyStore.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(Ex.WageTemplateID)
                    Dim Ex2 As NorroDex.tab_P_FileFieldsRow = CType(MyRowView2.Row, NorroDex.tab_P_FileFieldsRow)
                    Dim fAdd As Boolean = True
                    For Each Ex4 As NorroDex.tab_P_FileFieldsRow In MyReturnNorroDexRows
                        If Ex4.FieldShortName = Ex2.FieldShortName Then
                            fAdd = False
                            Exit For
                        End If
                    Next
                    If fAdd Then
                        MyReturnNorroDexRows.Add(Ex2)
                    End If
                Next
            End If
        Next

        ' Array initialisieren UND Liste in Array überkopieren
        Dim MyReturnNorroDexs(MyReturnNorroDexRows.Count - 1) As NorroDex.tab_P_FileFieldsRow

        ' With an empty list the array's upper bound is -1, which gives a zero-length array, and
        ' the copy loop does not run.
        For MyCount As Integer = 0 To MyReturnNorroDexRows.Count - 1
            MyReturnNorroDexs(MyCount) = MyReturnNorroDexRows.Item(MyCount)
        Next

        ' Und an aufrufende Funktion zurückgeben
        Return MyReturnNorroDexs

    End Function

    ''' <summary>
    ''' Raised by the converter before saving. From here on the validation handlers and the reload
    ''' do nothing until ConverterSaved.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving

        ' Während des Speicherns keine Validierung und kein Neuladen.
        IsSaving = True

    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved

        ' Validation is turned back on first, then the form reloads so it shows the saved data.
        IsSaving = False
        ' Nach dem Speichern die Daten neu anzeigen.
        frmStoreWageProperties_Shown(Nothing, Nothing)

    End Sub

End Class
