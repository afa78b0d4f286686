''' <summary>
''' Lets the user edit the current store's personnel-number mappings in a grid, where each row maps
''' a store number (PersNoImport) to a payroll number (PersNoExport), with an optional alternate
''' mandate number and an Ignore flag. The Converter property must be set before the form is shown,
''' because Shown takes the store from it, binds the grid, builds the columns once and asks once
''' whether to reload the mappings. A store change calls Shown again. The cell and row validating
''' handlers call IsCellValid and IsRowValid, which return a message code where 0 means valid. Flags
''' set during validating tell the validated handlers when to clear column and row errors. IsSaving,
''' switched by the converter's saving events, turns formatting, parsing and validation off, and
''' FitProtocolDocument turns the mappings into text lines for preview and print.
''' </summary>
Public Class frmStorePersMapping

#Region "Constructor, Dispose"
    Public Sub New()
        InitializeComponent()

        ' The form is made a borderless child that fills its container, so it can be embedded in
        ' another form instead of opening as its own window.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.CausesValidation = True

        ' The context menu starts empty. CellMouseClick rebuilds its single item on every
        ' right-click.
        DataGridView1.ContextMenuStrip = Me.MyGridContextMenue
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
    End Sub
#End Region

#Region "Declarations"
    ''' <summary>
    ''' WithEvents lets ConverterSaving and ConverterSaved switch IsSaving on and off.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' Assigned in Shown from MyConverter.Store. Because it is WithEvents, SelectedStoreChanged
    ''' follows whichever store was assigned last.
    ''' </summary>
    Private WithEvents MyStore As Store
    Private WithEvents MyGridContextMenue As New ContextMenuStrip

    ''' <summary>
    ''' Row index captured at right-click and read by ItemClicked. It is only updated when the
    ''' clicked row has an import number.
    ''' </summary>
    Private GridContextMenuOpenRow As Integer = -1
    Private MyProtocolDocument As New ProtocolDocument

    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved. Every formatting, parsing and validation
    ''' handler exits early while it is set, so a save is never blocked by edit checks.
    ''' </summary>
    Private IsSaving As Boolean = False
    Private FormIsClosing As Boolean = False
    ''' <summary>
    ''' Makes the reload prompt and the lock logic in Shown run once, even though Shown runs again
    ''' after each store change.
    ''' </summary>
    Private fShown As Boolean = False

    ''' <summary>
    ''' Handshake with CellValidating, which clears this flag only when the current cell was dirty.
    ''' CellValidated therefore clears column errors only after a real edit has passed IsCellValid,
    ''' and then sets the flag back.
    ''' </summary>
    Private fPersNoExportValidateBypassed As Boolean = True
    ''' <summary>
    ''' Set by RowValidating only when a dirty row passed IsRowValid, so that RowValidated clears
    ''' that row's errors only then.
    ''' </summary>
    Private MyResetRowErrors As Boolean = False
#End Region

#Region "Properties"
    ''' <summary>
    ''' Must be assigned before the form is shown, because Shown reads MyConverter.Store and the
    ''' column setup reads MyConverter.WageSystem.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property
#End Region

#Region "Button Click Events"
    Private Sub btnNewMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewMapping.Click
        Try
            ' GetLastRow returns the placeholder row for new entries when the grid allows adding,
            ' so its first cell is selected for typing. With no rows the index is -1, and the
            ' resulting exception is swallowed, so the click does nothing.
            DataGridView1.Rows(DataGridView1.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0).Selected = True
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub btnDeleteMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteMapping.Click
        ' Validation is switched off while the row is removed and switched back on at the end,
        ' including when an exception was swallowed.
        DataGridView1.CausesValidation = False
        Dim nBeforeRowIndex As Integer = -1
        Try
            ' With no current row this throws, and nothing is removed.
            nBeforeRowIndex = DataGridView1.CurrentRow.Index
            ' Cancelling and then committing drops any pending edit. If that moves the current
            ' row, for example when an abandoned new row disappears, the index check stops a
            ' different row from being removed.
            DataGridView1.CancelEdit()
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            If DataGridView1.CurrentRow.Index = nBeforeRowIndex Then
                DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
            End If

        Catch ex As System.Exception
        End Try
        DataGridView1.CausesValidation = True
    End Sub

    Private Sub btnDeleteMappings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteMappings.Click
        'Sind Sie sicher?
        If MyConverter.Messenger.Message(502559).Show() <> vbOK Then Exit Sub

        ' Drops a half-typed cell, so it is not committed into a row that is about to be kept or
        ' deleted.
        DataGridView1.CancelEdit()
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        'Delete all Personal-No-Mapping, except those with Ignore= true
        If Not MyStore.ToshibaTec.Wage.PersNoMappings Is Nothing AndAlso MyStore.ToshibaTec.Wage.PersNoMappings.Count > 0 Then
            ' Only rows with Ignore unchecked are marked Deleted, so ignored mappings survive. The
            ' AcceptChanges call that follows commits the pending changes on the converter's
            ' StoresPersonalMappings.
            For Each DRV As DataRowView In MyStore.ToshibaTec.Wage.PersNoMappings
                Dim drPersNoMapping As NorroDex.tabStorePersNoMappingRow = DRV.Row
                If Not drPersNoMapping.Ignore Then
                    drPersNoMapping.Delete()
                End If
            Next
            MyConverter.StoresPersonalMappings.AcceptChanges()
        End If
        
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' The protocol data is rebuilt before each preview or print, so the output matches the
        ' current mappings. Page setup needs no data.
        FitProtocolDocument()
        MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        FitProtocolDocument()
        MyProtocolDocument.Print()
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        MyProtocolDocument.PageSetup()
    End Sub

    Private Sub btnShowMasterData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMasterData.Click
        ' Opens the master data dialog without a filter. Close and Dispose release it once the
        ' modal dialog returns.
        Dim frm As New frmStore_N_File
        frm.Converter = MyConverter
        frm.ShowDialog()
        frm.Close()
        frm.Dispose()
    End Sub
#End Region

#Region "Store Personal Mapping - Context Menue Events, Mouse Events, Cell Events"
    Private Sub MyGridContextMenue_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MyGridContextMenue.ItemClicked
        ' Only the "Stammdaten von …" item leads anywhere. The notice shown for manual mappings
        ' does not contain "Stamm", so clicking it is ignored.
        If Not e.ClickedItem.Text.Contains("Stamm") Then Exit Sub
        ' GridContextMenuOpenRow is valid here because CellMouseClick sets it on the same branch
        ' that adds the "Stamm" item.
        Dim sSearchName As String = DataGridView1.Rows.Item(GridContextMenuOpenRow).Cells("Name").Value.ToString
        Dim nSearchPersNoWageSystem As Integer = Convert.ToInt32(DataGridView1.Rows.Item(GridContextMenuOpenRow).Cells("PersNoImport").Value)

        If e.ClickedItem.Text.Contains("Stamm") Then
            Dim frm As New frmStore_N_File
            frm.Converter = MyConverter
            ' The dialog is filtered to the clicked row's import number and name before it is
            ' shown.
            frm.Filter(nSearchPersNoWageSystem, -1, sSearchName)
            frm.ShowDialog()
            frm.Close()
            frm.Dispose()
        End If
    End Sub

    Private Sub MyGridContextMenue_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyGridContextMenue.MouseLeave
        ' Closing and clearing when the pointer leaves hides the menu. The next right-click
        ' rebuilds it.
        MyGridContextMenue.Close()
        MyGridContextMenue.Items.Clear()
    End Sub

    'Empty cell autocorrection for: "PersNoExport", "AlternateMandateNo"
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' A stored 0 in PersNoExport or AlternateMandateNo is shown as a blank cell, while for
        ' example 1000 is shown unchanged. CellParsing turns a blank entry back into 0, so the
        ' bound column always receives an integer.
        e.FormattingApplied = False
        If IsSaving Then Exit Sub
        If e.Value Is Nothing Then Exit Sub

        Dim tempInt As Integer
        ' Column names are upper-cased, so the match ignores case.
        Select Case DataGridView1.Columns(e.ColumnIndex).Name.ToUpper()
            Case ""
            Case "PERSNOEXPORT", "ALTERNATEMANDATENO"
                If Int32.TryParse(e.Value.ToString, tempInt) AndAlso tempInt = 0 Then
                    e.Value = ""
                    e.FormattingApplied = True
                End If
            Case Else
        End Select
    End Sub

    Private Sub DataGridView1_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles DataGridView1.CellParsing
        e.ParsingApplied = False
        If IsSaving Then Exit Sub
        If e.Value Is Nothing Then Exit Sub
        Select Case DataGridView1.Columns(e.ColumnIndex).Name.ToUpper()
            Case "" 'nothing
            Case "PERSNOEXPORT", "ALTERNATEMANDATENO"
                ' Blank or whitespace-only input such as "   " becomes 0. Any other input goes
                ' through default parsing, and a failure there reaches DataError.
                If e.Value.ToString.Trim.Length = 0 Then
                    e.Value = CInt(0)
                    e.ParsingApplied = True
                End If
        End Select
    End Sub

    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        ' The menu is closed and cleared on every click, so a left-click also dismisses a menu
        ' that is still open.
        MyGridContextMenue.Close()
        MyGridContextMenue.Items.Clear()

        If e.Button <> Windows.Forms.MouseButtons.Right OrElse e.RowIndex < 0 Then Exit Sub
        ' A blank import number gets only an informational item, and GridContextMenuOpenRow keeps
        ' its previous value.
        If Convert.ToString(DataGridView1.Rows.Item(e.RowIndex).Cells("PersNoImport").Value).Trim.Length = 0 Then
            ' Das ist der Fall wenn in der Personalumschlüsslungs-Tabelle ein Eintrag manuell z.B. von import-Pers.-no.: "0" in eoxport-Pers-Nr: "999" hinzugefügt wird.
            MyGridContextMenue.Items.Add("Die Umschlüsselung wurde manuell erstellt. Keine Stamndaten verfügbar!")
        Else
            Dim sSearchName As String = DataGridView1.Rows.Item(e.RowIndex).Cells("Name").Value.ToString
            GridContextMenuOpenRow = e.RowIndex
            MyGridContextMenue.Items.Add("Stammdaten von " & sSearchName)
        End If
        MyGridContextMenue.Show()
    End Sub

    ''' <summary>
    ''' Skips when saving, when CellValidating saw no dirty cell, or when the row is not yet bound.
    ''' Otherwise it clears the error of the edited column.
    ''' </summary>
    Private Sub DataGridView1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValidated
        Dim MakeIt As Boolean = True

        If IsSaving Then
            MakeIt = False

        End If
        If MakeIt AndAlso fPersNoExportValidateBypassed Then MakeIt = False

        If MakeIt AndAlso DataGridView1.CurrentRow.DataBoundItem Is Nothing Then
            ' we are already validating a new row when moving from the last row to the new row and
            ' Me.CurrentRow.DataBoundItem throws an exception. So in this situation exit this sub.
            MakeIt = False
        End If
        If MakeIt Then
            Dim cellEdit As DataGridViewCell = Me.DataGridView1.CurrentCell
            ' DataBoundItem is a DataRowView, and .Row is resolved late-bound to the typed mapping
            ' row.
            Dim drPersNoMapping As NorroDex.tabStorePersNoMappingRow = DataGridView1.CurrentRow.DataBoundItem.Row
            Select Case cellEdit.OwningColumn.Name
                Case "PersNoExport", "AlternateMandateNo"
                    ' An edit to either PersNoExport or AlternateMandateNo clears the error on the
                    ' PersNoExport column.
                    drPersNoMapping.SetColumnError("PersNoExport", "")
                Case "Ignore"
                    drPersNoMapping.SetColumnError("Ignore", "")
                Case Else
            End Select
        End If
        ' Resets the flag, so the next CellValidated again needs a fresh dirty edit that passed
        ' validation.
        fPersNoExportValidateBypassed = True
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        e.Cancel = False
        fPersNoExportValidateBypassed = True
        If IsSaving Then Exit Sub
        ' Only edited cells are checked. A nonzero code cancels the move, so focus stays in the
        ' cell, and IsCellValid has already shown the message if the form is visible.
        If DataGridView1.IsCurrentCellDirty Then
            If IsCellValid(DataGridView1.CurrentCell) > 0 Then
                e.Cancel = True
            End If
            fPersNoExportValidateBypassed = False
        End If
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        e.Cancel = True ' don't throw an exception, rather let user enter correct value
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Delete resets the current cell to its empty value instead of removing the row.
        If e.KeyCode = Keys.Delete Then
            RemoveCellContent()
        End If
    End Sub

    Private Sub DataGridView1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseWheel
        ' Ending the edit before scrolling makes the edited value commit, or fail validation,
        ' before the view moves.
        If DataGridView1.CurrentCell IsNot Nothing AndAlso DataGridView1.CurrentCell.IsInEditMode Then
            DataGridView1.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Clears the column and row errors only when RowValidating set MyResetRowErrors after a dirty
    ''' row passed IsRowValid.
    ''' </summary>
    Private Sub DataGridView1_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowValidated
        Dim MakeIt As Boolean = True
        If IsSaving Then
            MakeIt = False
        End If
        If MakeIt AndAlso DataGridView1.CurrentRow Is Nothing Then MakeIt = False
        If MakeIt AndAlso DataGridView1.CurrentRow.DataBoundItem Is Nothing Then MakeIt = False
        If MakeIt AndAlso MyResetRowErrors Then
            Dim drPersNoMapping As NorroDex.tabStorePersNoMappingRow = DataGridView1.CurrentRow.DataBoundItem.Row
            drPersNoMapping.SetColumnError("PersNoExport", "")
            drPersNoMapping.SetColumnError("Ignore", "")
            drPersNoMapping.RowError = ""
        End If
    End Sub

    Private Sub DataGridView1_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating
        ' Reset on every pass, so an earlier success cannot clear errors for a later row.
        MyResetRowErrors = False
        e.Cancel = False
        If IsSaving Then Exit Sub
        ' Only dirty rows are checked. A nonzero code from IsRowValid keeps the user in the row.
        If DataGridView1.IsCurrentRowDirty Then
            If IsRowValid() > 0 Then
                e.Cancel = True
            Else
                MyResetRowErrors = True
            End If
        End If
    End Sub
#End Region

#Region "Form events"
    Private Sub frmPersMapping_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' After this flag is set, a later call to Shown caused by a store change does nothing.
        FormIsClosing = True

        ' Commits every pending change in the mapping table when the form closes.
        MyStore.ToshibaTec.Wage.PersNoMappings.Table.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Also called directly, with Nothing arguments, by SelectedStoreChanged, so it must rebind
    ''' safely on repeated runs.
    ''' </summary>
    Private Sub frmPersMapping_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If IsSaving Then Exit Sub
        If FormIsClosing Then Exit Sub

        ' Taking the store from the converter on every run rebinds the grid to the newly selected
        ' store's mappings.
        MyStore = MyConverter.Store

        Me.Text = "Personal-Nummern Umschlüsselung Store " & MyStore.StoreNo().ToString

        With Me.DataGridView1
            ' Columns are created below instead of generated. The existence checks stop the
            ' repeated runs from adding them twice.
            .AutoGenerateColumns = False
            .DataSource = MyStore.ToshibaTec.Wage.PersNoMappings
            .MultiSelect = False
            .ShowCellErrors = True
            .ShowRowErrors = True
            .RowTemplate.MinimumHeight = 25
        End With

        ' Create columns programatically
        If Not DataGridViewColumnExists(DataGridView1, "PersNoImport") Then
            Dim dgc As New DataGridViewTextBoxColumn
            dgc.Name = "PersNoImport"
            dgc.HeaderText = "Pers. Nr." & vbNewLine & "Store"
            ' Handlers find columns by Name, and DataPropertyName binds the column to the data
            ' field. The two differ for Firstname and FirstName.
            dgc.DataPropertyName = "PersNoImport"
            With dgc
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
            DataGridView1.Columns.Add(dgc)
        End If

        If Not DataGridViewColumnExists(DataGridView1, "PersNoExport") Then
            Dim dgc As New DataGridViewTextBoxColumn
            dgc.Name = "PersNoExport"
            dgc.HeaderText = "Pers. Nr." & vbNewLine & "Lohnbuchh."
            dgc.DataPropertyName = "PersNoExport"
            With dgc
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
            DataGridView1.Columns.Add(dgc)
        End If

        If Not DataGridViewColumnExists(DataGridView1, "Name") Then
            Dim dgc As New DataGridViewTextBoxColumn
            dgc.Name = "Name"
            dgc.HeaderText = "Name"
            dgc.DataPropertyName = "Name"
            With dgc
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
            DataGridView1.Columns.Add(dgc)
        End If

        If Not DataGridViewColumnExists(DataGridView1, "Firstname") Then
            Dim dgc As New DataGridViewTextBoxColumn
            dgc.Name = "Firstname"
            dgc.HeaderText = "Vorname"
            dgc.DataPropertyName = "FirstName"
            With dgc
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
            DataGridView1.Columns.Add(dgc)
        End If

        If Not DataGridViewColumnExists(DataGridView1, "AlternateMandateNo") Then
            Dim dgc As New DataGridViewTextBoxColumn
            With dgc
                .Name = "AlternateMandateNo"
                ' The header reads mandate number for the first two wage systems listed and
                ' company number for the next two. Any other wage system leaves the header text
                ' unset.
                Select Case MyConverter.WageSystem
                    Case "Datev Lohn & Gehalt", "Datev Lodas"
                        .HeaderText = "Abweichende" & vbNewLine & "Mandanten-Nr."
                    Case "SBS-Windows-Lohn", "Addison"
                        .HeaderText = "Abweichende" & vbNewLine & "Firmen-Nr."
                End Select
                .DataPropertyName = "AlternateMandateNo"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
            DataGridView1.Columns.Add(dgc)
        End If

        If Not DataGridViewColumnExists(DataGridView1, "Ignore") Then
            Dim dgc As New DataGridViewCheckBoxColumn
            With dgc
                .Name = "Ignore"
                .HeaderText = "Pers. Nr." & vbNewLine & "ignorieren"
                .DataPropertyName = "Ignore"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .FlatStyle = FlatStyle.Flat
            End With
            DataGridView1.Columns.Add(dgc)
        End If
        DataGridView1.AutoResizeColumns()
        ' Rows are shown in ascending order of store personnel number on every run.
        DataGridView1.Sort(DataGridView1.Columns("PersNoImport"), System.ComponentModel.ListSortDirection.Ascending)
        MyStore.ToshibaTec.Wage.IsPersNoMappingValid(False)

        If Not fShown Then
            fShown = True
            ' When wage data is loaded, the grid and edit buttons are locked while the user is
            ' asked. OK clears the data and unlocks. Declining leaves them locked, and since
            ' fShown is already set, later runs will not ask again or unlock.
            If Not MyStore.ToshibaTec.Wage.WageData Is Nothing Then
                LockUnlock(True)
                If MyConverter.Messenger.Message(502451).Show() = vbOK Then ' "Personalstammdaten wurden neu eingelesen. Personal-Nrn.-Umschlüsselung neu lesen?"
                    MyStore.ToshibaTec.Wage.ClearData(True)
                    LockUnlock(False)
                End If
            Else
                LockUnlock(False)
            End If

            ' Focus is only moved to the grid when it is enabled, that is when it was unlocked.
            If DataGridView1.Enabled Then DataGridView1.Focus()
        End If
    End Sub

    Private Sub frmPersMapping_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Validated
        ' When the form passes validation, a pending cell edit is committed and the mapping table
        ' accepts its changes.
        DataGridView1.EndEdit()
        MyStore.ToshibaTec.Wage.PersNoMappings.Table.AcceptChanges()
    End Sub
#End Region

#Region "Objects Events"
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub

    ''' <summary>
    ''' The store number argument is not used. The form simply reruns its Shown setup for the new
    ''' store.
    ''' </summary>
    Private Sub MyStore_SelectedStoreChanged(ByVal StorStoreNo As Integer) Handles MyStore.SelectedStoreChanged
        frmPersMapping_Shown(Nothing, Nothing)
    End Sub
#End Region

#Region "Validation Sub"
    ''' <summary>
    ''' Returns a message code, where 0 means valid, for the cell's edited text. The message is
    ''' shown only while the form is visible, and every message receives the lower and upper payroll
    ''' bounds as arguments.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer
        'Wenn die Msg gleich null ist dann ist alles okay weiter in IsRowValid validieren
        Dim msg As Integer = 0
        Dim bDoMessageShow As Boolean = False

        If Me.Visible Then bDoMessageShow = True

        Select Case DataGridView1.Columns.Item(dgc.ColumnIndex).Name
            Case "Name"
                If dgc.EditedFormattedValue.ToString.Length = 0 Then
                    msg = 125
                End If
            Case "PersNoImport"
                ' The number must be an integer from 0 to 99999999. Invalid characters, an empty
                ' value and a value out of range each map to their own code.
                Select Case IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), 0, 99999999)
                    Case IsNumericValueValidResult.ContentsInvalidChars
                        msg = 126
                    Case IsNumericValueValidResult.IsEmpty
                        msg = 131
                    Case IsNumericValueValidResult.OutOfRange
                        msg = 127
                End Select
                If msg = 0 Then
                    Dim nPersNoImport As Integer = dgc.EditedFormattedValue
                    ' -1 is passed when the row has no bound data row, as with the new-row
                    ' placeholder. Otherwise the row's own PersNoMappingID goes to the uniqueness
                    ' check.
                    Dim nPersMapID As Integer = -1
                    If DataGridView1.CurrentRow.DataBoundItem IsNot Nothing Then
                        Dim drMapping As NorroDex.tabStorePersNoMappingRow = DataGridView1.CurrentRow.DataBoundItem.Row
                        nPersMapID = drMapping.PersNoMappingID
                    End If

                    If MyStore.ToshibaTec.Wage.IsPersNoImportUnique(nPersNoImport, nPersMapID) = False Then
                        msg = 139 'Es exiistert bereits in der Liste und das darf nicht sein weil diese immer nur einmal vorkommen darf
                    End If
                End If
            Case "PersNoExport"
                ' The allowed range comes from the converter's payroll number bounds. An empty
                ' value or 0 is accepted and written back as 0, which means "no payroll number".
                ' IsRowValid then requires Ignore for such a row.
                Select Case IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), MyConverter.WageSystemNoCircleLowerBound, MyConverter.WageSystemNoCircleUpperBound)
                    Case IsNumericValueValidResult.ContentsInvalidChars
                        msg = 128
                    Case IsNumericValueValidResult.IsEmpty, IsNumericValueValidResult.IsZero
                        dgc.Value = 0
                    Case IsNumericValueValidResult.OutOfRange
                        msg = 129
                End Select
                ' The check runs again, so that uniqueness is tested only for a nonzero number
                ' inside the range. Several rows may therefore hold 0.
                If msg = 0 And IsNumericValueValid(dgc.EditedFormattedValue, GetType(Integer), MyConverter.WageSystemNoCircleLowerBound, MyConverter.WageSystemNoCircleUpperBound) = IsNumericValueValidResult.Ok Then
                    Dim nPersNoExport As Integer = dgc.EditedFormattedValue
                    Dim nPersMapID As Integer = -1
                    If DataGridView1.CurrentRow.DataBoundItem IsNot Nothing Then
                        Dim drMapping As NorroDex.tabStorePersNoMappingRow = DataGridView1.CurrentRow.DataBoundItem.Row
                        nPersMapID = drMapping.PersNoMappingID
                    End If

                    If MyStore.ToshibaTec.Wage.IsPersNoExportUnique(nPersNoExport, nPersMapID) = False Then
                        msg = 140 'Es existiert bereits in der List und das darf nicht sein weil EdifactNo und PersNoExport immer nur einmal vorkommt
                    End If
                End If
            Case "AlternateMandateNo"
                ' A blank entry means no alternate number and passes. Otherwise the error code is
                ' preset for the wage systems listed, and cleared only if the text parses as an
                ' integer that differs from the store's MandateNo. For example, with MandateNo
                ' 4711, "4711" or "abc" keep the error and "12" passes. Other wage systems never
                ' get a code.
                If dgc.EditedFormattedValue.ToString.Trim.Length > 0 Then
                    Select Case MyConverter.WageSystem
                        Case "Datev Lohn & Gehalt", "Datev Lodas"
                            msg = 502606 '"Die Mandanten-Nr. darf nicht identisch zur Mandanten-Nr. im aktuellen Datensatz sein."
                        Case "SBS-Windows-Lohn"
                            msg = 502607 '"Die Firmen-Nr. darf nicht identisch zur Firmen-Nr. im aktuellen Datensatz sein."
                    End Select
                    Dim nMandateNo As Integer = -1 '--> Fehler
                    If Int32.TryParse(dgc.EditedFormattedValue.ToString.Trim, nMandateNo) = True Then
                        If MyStore.ToshibaTec.Wage.WageProperties.MandateNo <> nMandateNo Then
                            ' --> kein Fehler
                            msg = 0
                        End If
                    End If
                End If


        End Select

        ' A nonzero code converts to True.
        If msg Then
            If bDoMessageShow Then
                MyConverter.Messenger.Message(msg).Show(MyConverter.WageSystemNoCircleLowerBound.ToString, MyConverter.WageSystemNoCircleUpperBound.ToString)
            End If
        End If

        Return msg
    End Function

    ''' <summary>
    ''' Checks the current dirty row cell by cell in column order, stops at the first failing cell
    ''' and makes it current. It then requires either a payroll number or a checked Ignore, and
    ''' returns the first nonzero code, or 0.
    ''' </summary>
    Friend Function IsRowValid() As Integer
        Dim msg As Integer = 0
        Dim bDoMessageShow As Boolean = False
        Dim errEditNewRow As New ErrorProvider
        Dim IsEditMode As Boolean = True

        If Me.Visible Then bDoMessageShow = True

        ' If CurrentRow cannot be read, IsEditMode becomes False and no check runs, so the
        ' function returns 0.
        Try
            If Not Me.DataGridView1.CurrentRow.DataBoundItem Is Nothing Then
                IsEditMode = True
            End If
        Catch ex As System.Exception
            IsEditMode = False
            'Dabei handelt es sich um die letzte Reihe in der gerade ein Datensatz anlegt wird
            'die Reihen davor in der GridView sind vom Typ tabStorePersNoMapping und haben das DataboundItem Object
            'befülltt für die momentan gerade im Anlegefeld eingegebenene Reihe ist das so nicht möglich denn erst
            'null Einträge sind ja möglich wenn diese nicht ein key sind diese müssen erst überprüft und dann der neue
            'Datensatz angelegt werden
        End Try


        If IsEditMode Then
            If DataGridView1.IsCurrentRowDirty Then
                ' All cells are deselected first, so that only the failing cell stays highlighted.
                For Each dgCell As DataGridViewCell In Me.DataGridView1.CurrentRow.Cells 'Deselect all Cells
                    dgCell.Selected = False
                Next

                For Each dgCell As DataGridViewCell In Me.DataGridView1.CurrentRow.Cells 'Then check cells for validity - when return = 0 then valid
                    ' Each IsCellValid call shows its own message when the form is visible. For
                    ' PersNoExport it may also write 0 into the cell.
                    msg = IsCellValid(dgCell)
                    If msg > 0 Then
                        Me.DataGridView1.CurrentCell = dgCell
                        dgCell.Selected = True
                        Exit For
                    End If
                Next

                ' Because formatting shows 0 as blank, a PersNoExport of 0 with Ignore unchecked
                ' yields code 130. The same row with Ignore checked passes.
                If msg = 0 AndAlso (Not Me.DataGridView1.CurrentRow.Cells("PersNoExport").EditedFormattedValue.ToString.Length > 0 And Not CBool(Me.DataGridView1.CurrentRow.Cells("Ignore").EditedFormattedValue)) Then
                    msg = 130
                    'Muss angeben werden bitte Ignore aktivieren falls es nicht umgeschlüsselt werden soll
                    If bDoMessageShow = True Then
                        Me.DataGridView1.CurrentCell = Me.DataGridView1.CurrentRow.Cells("Ignore")
                        Me.DataGridView1.CurrentCell.Selected = True
                        MyConverter.Messenger.Message(msg).Show()
                    End If
                End If
            End If
        End If
        Return msg
    End Function
#End Region

#Region "Private Helper Sub"
    Private Sub FitProtocolDocument()
        ' Builds a one-column table holding one text line per mapping, in the mapping view's
        ' current order, and hands it to the protocol document together with the title and a
        ' header.
        Using dt As New DataTable
            Dim dc As New DataColumn("Protocoltext", GetType(String))
            dt.Columns.Add(dc)
            dt.AcceptChanges()

            ' Kombinierte Personal-No-Export Tabelle: mit Namen der Personen
            ' So können wir sie wenigstens auswerten
            For Each DRV As DataRowView In MyStore.ToshibaTec.Wage.PersNoMappings
                Dim drPersMapp As NorroDex.tabStorePersNoMappingRow = DRV.Row
                Dim dr As DataRow = dt.NewRow
                dr("ProtocolText") = PersMappingToString(drPersMapp)
                dt.Rows.Add(dr)
            Next
            dt.AcceptChanges()

            Dim sProtoTitle As String = "Personal-Nummer-Umschlüsselung Store " & MyStore.StoreNo.ToString
            MyProtocolDocument.Title = sProtoTitle
            Dim sHeader As String = "Personal-Nrn.-Umschlüsselungstabelle" & vbNewLine & _
                "Store              : " & MyStore.StoreNo.ToString & vbNewLine & _
                "Abrechnungszeitraum: gilt für alle Zeiträume"
            ' Only current rows of the temporary table are passed. The view and the table are
            ' disposed when the Using blocks end.
            Using dv As New DataView(dt, "", "", DataViewRowState.CurrentRows)
                MyProtocolDocument.DataSource(dv, sHeader, "Protocoltext")
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Builds a fixed-width line. The import number starts at position 0 and the payroll number at
    ''' 19, where 0 prints as "-". "Name, FirstName" starts at 43 and ja/Nein at 82. For example,
    ''' 921 is followed by 16 spaces and then 1000. The column header line is put in front of each
    ''' returned string.
    ''' </summary>
    Private Function PersMappingToString(ByVal drPersMapp As NorroDex.tabStorePersNoMappingRow) As String
        Dim sb As New System.Text.StringBuilder
        Dim sCellContent As String
        ' 12 345678901234567       12345678901234567     1234567890123456789012345678901234567890 1234567890
        '             921                              1000     Name, Vorname                         Nein
        sCellContent = drPersMapp.PersNoImport.ToString
        sb.Append(sCellContent)

        sb.Append(Convert.ToChar(" "), 19 - sb.Length)
        sCellContent = drPersMapp.PersNoExport.ToString
        If sCellContent = "0" Then sCellContent = "-"
        sb.Append(sCellContent)

        sb.Append(Convert.ToChar(" "), 43 - sb.Length)
        sCellContent = drPersMapp.Name.Trim & ", " & drPersMapp.FirstName
        sb.Append(sCellContent)

        ' Math.Max keeps the pad count from going negative when a long name already runs past
        ' column 82.
        sb.Append(Convert.ToChar(" "), Math.Max(0, 82 - sb.Length))
        sCellContent = "Nein"
        If drPersMapp.Ignore Then sCellContent = "ja"
        sb.Append(sCellContent)

        Dim sHeader As String = "Pers.-Nr. Store    Pers.-Nr. Lohnbuchh.    Name                                   Ignorieren" & vbNewLine
        Return sHeader & sb.ToString
    End Function

    ''' <summary>
    ''' Switches only the grid and the new, delete and master data buttons. Delete-all, print,
    ''' preview and page setup stay usable.
    ''' </summary>
    Friend Sub LockUnlock(ByVal Lock As Boolean)
        btnNewMapping.Enabled = Not Lock
        btnDeleteMapping.Enabled = Not Lock
        btnShowMasterData.Enabled = Not Lock
        DataGridView1.Enabled = Not Lock
    End Sub

    ''' <summary>
    ''' Resets the current cell to its empty value. Numbers become 0, which formatting shows as
    ''' blank for the payroll and alternate columns; names become "" and Ignore becomes False. Other
    ''' columns are left unchanged.
    ''' </summary>
    Private Sub RemoveCellContent()
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        Select Case DataGridView1.Columns.Item(DataGridView1.CurrentCell.ColumnIndex).Name
            Case "PersNoImport", "PersNoExport", "AlternateMandateNo"
                DataGridView1.CurrentCell.Value = 0
            Case "Name", "Firstname"
                DataGridView1.CurrentCell.Value = ""
            Case "Ignore"
                DataGridView1.CurrentCell.Value = False
        End Select
    End Sub

#End Region

End Class
