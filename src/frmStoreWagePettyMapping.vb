' Lets the user edit, per payment type, which one of three wage categories (wage, advance, work
' wear) it is assigned to, for the store held by the converter. The Converter setter must run
' before the form is shown: it supplies the store and fixes a baseline of the shared mapping
' table. Shown builds the grid from the store's mapping view and, on the first show only, decides
' from the store's version string whether the grid may be edited. CellValidated keeps at most one
' category checked per row. Every close rejects changes since the last AcceptChanges, so only OK,
' which accepts first, keeps the edits.
Partial Friend Class frmStoreWagePettyMapping

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = True
        Me.CenterToScreen()

        Me.CausesValidation = True
        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub

    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            Me.MyConverter = value
            ' Accepting here makes the current table state the baseline that FormClosing falls
            ' back to when the form closes without OK.
            Me.MyConverter.StoresWagePettyMappings.AcceptChanges()
        End Set
    End Property

    ''' <summary>
    ''' WithEvents lets the form receive the converter's save events, which switch IsSaving on and
    ''' off.
    ''' </summary>
    Private WithEvents MyConverter As Converter

    Private WithEvents MyStore As Store
    ''' <summary>
    ''' Bound as the grid's DataSource, so grid edits and deletions go straight into this view's
    ''' rows.
    ''' </summary>
    Private MyWagePettyMappings As System.Data.DataView = Nothing

    ''' <summary>
    ''' Set in FormClosing so that a Shown event arriving during close does not rebuild the grid.
    ''' </summary>
    Private FormIsClosing As Boolean = False
    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved. While it is set, Shown and CellValidated do
    ''' nothing.
    ''' </summary>
    Private IsSaving As Boolean = False

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        'Änderungen verwerfen (Button Abbrechen)

        Me.Close()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'Änderungen "belassen" (Button OK)

        Me.MyConverter.StoresWagePettyMappings.AcceptChanges()
        ' Close still raises FormClosing and its RejectChanges, but after this AcceptChanges
        ' nothing is pending, so the edits stay.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Set on the first Shown pass. The version check, the wage-data prompt and the focus run only
    ''' once, and CellValidated stays inactive until this is set.
    ''' </summary>
    Private fShown As Boolean = False

    Private Sub frmStoreWagePettyMapping_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Rebuilding while a save is running or the form is closing would re-bind the grid to data
        ' that is changing.
        If Not Me.IsSaving And Not Me.FormIsClosing Then

            Me.MyStore = Me.MyConverter.Store

            Me.Text = "Zuordnung von Zahlungsarten (Einnahmen / Ausgaben) zu Arbeitsschlüsseln - Store " & MyStore.StoreNo.ToString

            MyWagePettyMappings = MyStore.ToshibaTec.PettyCash.WagePettyMappings

            With Me.DataGridView1

                .DataSource = Nothing
                .Columns.Clear()

                'Eigenschaften wie ReadOnly, Visible, Columns etc. nicht mehr über VS - Designer sondern per Code

                .AutoGenerateColumns = False

                .DataSource = MyWagePettyMappings

                .MultiSelect = False                    'Nur einzelne Zeilen selektieren
                .RowTemplate.MinimumHeight = 25         'Mindesthöhe  

                .AllowUserToAddRows = False             'Das Hinzufügen von Zeilen soll nicht möglich sein (Für User)
                ' Rows cannot be added here, but deleting a row removes it from the bound view,
                ' and Cancel can undo that.
                .AllowUserToDeleteRows = True           'Das Entfernen von Zeilen soll möglich sein (Für User)

                ' This column is also the sort key further down, so it must be in the grid by the
                ' time Sort runs.
                Dim MyColumn As New DataGridViewTextBoxColumn

                If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "MappingID") Then

                    'Spalte MappingID mit DataSource initialisieren

                    MyColumn.Name = "MappingID"
                    MyColumn.HeaderText = "MappingID"
                    MyColumn.DataPropertyName = "MappingID"
                    MyColumn.Visible = False
                    Me.DataGridView1.Columns.Add(MyColumn)

                End If

                ' The payment-type and checkbox columns are only built inside this branch,
                ' together with the record-type column.
                If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "A_FileRecordTypeID") Then

                    'Spalte Satzart mit DataSource initialisieren
                    Dim MyRecordTypeColumn As New DataGridViewComboBoxColumn
                    With MyRecordTypeColumn

                        .Name = "A_FileRecordTypeID"                        'Feldname in DataGridView

                        .DataSource = Me.MyStore.ToshibaTec.PettyCash.A_FileRecordTypes
                        .DisplayMember = "RecordDescription"                'Anzeigefeld in DataSource
                        .ValueMember = "A_FileRecordTypeID"                 'Wertfeld in DataSource

                        .DataPropertyName = "A_FileRecordTypeID"            'Feldname in gebundener DataSource

                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                        .HeaderText = "Satzart (A-File)"

                        ' The record-type column is read-only and hidden by default. It is shown
                        ' only when VersionCompare returns -1, that is when the store's version is
                        ' below 2.8.1.
                        .ReadOnly = True
                        .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                        .Visible = False
                        .MinimumWidth = 2

                        If Tools.VersionCompare(Me.MyStore.ToshibaTec.FFWINVersion, "2.8.1") = -1 Then

                            .Visible = True
                            .MinimumWidth = 95

                        End If

                    End With

                    'Spalte DataGridView hinzufügen
                    Me.DataGridView1.Columns.Add(MyRecordTypeColumn)

                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "L_FilePaymentTypeID") Then

                        Dim MyPettyPaymentTypeColumn As New DataGridViewComboBoxColumn
                        With MyPettyPaymentTypeColumn

                            .Name = "L_FilePaymentTypeID"                        'Feldname in DataGridView
                            .HeaderText = "Zahlungsart"

                            .DataSource = Me.MyStore.ToshibaTec.PettyCash.L_FilePaymentTypes
                            .DisplayMember = "PaymentTypeDescription"            'Anzeigefeld in DataSource
                            .ValueMember = "L_FilePaymentTypeID"                 'Wertfeld in DataSource

                            .DataPropertyName = "L_FilePaymentTypeID"            'Feldname in gebundener DataSource

                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                            .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                            .MinimumWidth = 95

                            .ReadOnly = True
                            .Visible = False
                            .MinimumWidth = 2

                            ' This is the opposite test to the record-type column, so exactly one
                            ' of the two lookup columns is visible. For example, "2.7.0" shows the
                            ' record type and "2.8.1" shows the payment type.
                            If Tools.VersionCompare(Me.MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then

                                .Visible = True
                                .MinimumWidth = 95

                            End If

                        End With

                        'Spalte DataGridView hinzufügen
                        Me.DataGridView1.Columns.Add(MyPettyPaymentTypeColumn)

                    End If

                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "IsWageMapped") Then

                        Dim MyWageMappedColumn As New DataGridViewCheckBoxColumn
                        MyWageMappedColumn.Name = "IsWageMapped"
                        MyWageMappedColumn.DataPropertyName = "IsWageMapped"
                        ' The vbCrLf splits the header over two lines, which keeps the checkbox
                        ' columns narrow.
                        MyWageMappedColumn.HeaderText = "Zuordnung zu " & vbCrLf & "'Lohn'"

                        With MyWageMappedColumn

                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                            .MinimumWidth = 20
                            .ReadOnly = False

                        End With

                        'Spalte DataGridView hinzufügen
                        Me.DataGridView1.Columns.Add(MyWageMappedColumn)

                    End If

                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "IsWageAdvanceMapped") Then

                        Dim MyWageAdvanceMappedColumn As New DataGridViewCheckBoxColumn
                        MyWageAdvanceMappedColumn.Name = "IsWageAdvanceMapped"
                        MyWageAdvanceMappedColumn.DataPropertyName = "IsWageAdvanceMapped"
                        MyWageAdvanceMappedColumn.HeaderText = "Zuordnung zu " & vbCrLf & "'Vorschuss'"

                        With MyWageAdvanceMappedColumn

                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                            .MinimumWidth = 20
                            .ReadOnly = False

                        End With

                        'Spalte DataGridView hinzufügen
                        Me.DataGridView1.Columns.Add(MyWageAdvanceMappedColumn)

                    End If

                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "IsWorkWearMapped") Then

                        Dim MyWorkWearMappedColumn As New DataGridViewCheckBoxColumn
                        MyWorkWearMappedColumn.Name = "IsWorkWearMapped"
                        MyWorkWearMappedColumn.DataPropertyName = "IsWorkWearMapped"
                        MyWorkWearMappedColumn.HeaderText = "Zuordnung zu " & vbCrLf & "'Arbeitskleidung'"

                        With MyWorkWearMappedColumn

                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                            .MinimumWidth = 20
                            .ReadOnly = False

                        End With

                        'Spalte DataGridView hinzufügen
                        Me.DataGridView1.Columns.Add(MyWorkWearMappedColumn)

                    End If

                End If

                'Nicht ausgeben!
                .Columns.Item("MappingID").Visible = False

                ' Sorting by the hidden MappingID gives the rows a stable order after each
                ' rebuild.
                .Sort(MyColumn, System.ComponentModel.ListSortDirection.Ascending)

                .AutoResizeColumns()
                .AutoResizeRows()

                If Not Me.fShown Then

                    Me.fShown = True

                    ' With a version below 2.8.1 the whole grid is locked and the user only gets a
                    ' message.
                    If Tools.VersionCompare(Me.MyStore.ToshibaTec.FFWINVersion, "2.8.1") = -1 Then

                        .ReadOnly = True

                        Me.MyConverter.Messenger.Message(502536).Show()     'Data link (FFWIN) / Zuordnung zu Zahlungsarten ist generell deaktiviert

                    End If

                    If Tools.VersionCompare(Me.MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then

                        ' If the store already holds wage data, the grid stays locked unless the
                        ' user answers Ok to the prompt.
                        If Not Me.MyStore.ToshibaTec.Wage.WageData Is Nothing Then

                            .ReadOnly = True

                            'In Store gibt es Lohndaten
                            If Me.MyConverter.Messenger.Message(502528).Show = MsgBoxResult.Ok Then

                                ' The existing wage data is cleared first, and only then is
                                ' editing unlocked.
                                Me.MyStore.ToshibaTec.Wage.ClearData(True)
                                .ReadOnly = False

                            End If

                        Else

                            .ReadOnly = False

                        End If

                        ' Focus is only moved when the grid is enabled, because a disabled control
                        ' cannot take focus.
                        If Me.DataGridView1.Enabled Then
                            Me.DataGridView1.Focus()

                        End If

                    End If

                End If

            End With

        End If

    End Sub

    Private Sub frmStoreWagePettyMapping_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Me.FormIsClosing = True

        ' Reverts the shared table to the last accepted state. After OK this changes nothing,
        ' while after Cancel or the window's close box it discards deletions and checkbox edits.
        Me.MyConverter.StoresWagePettyMappings.RejectChanges()

    End Sub

    ''' <summary>
    ''' Makes the three checkbox columns act like option buttons. When a checkbox cell ends up
    ''' checked, the row's other checkbox cells are set to False. For example, ticking work wear on
    ''' a row with wage ticked leaves only work wear ticked.
    ''' </summary>
    Private Sub DataGridView1_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValidated

        Dim IsValid As Boolean = True

        Dim MyRow As DataGridViewRow = Nothing
        Dim MyColumn As DataGridViewColumn = Nothing

        ' Each guard below only clears IsValid, so the first failing condition skips the rest of
        ' the handler without an early Exit Sub.
        If Me.IsSaving Then

            IsValid = False

        End If

        If IsValid Then

            ' Cells are validated while the grid is being built and bound, and those events are
            ' ignored until the first show has finished.
            If Not Me.fShown Then

                IsValid = False

            End If

        End If

        If IsValid Then

            If Me.DataGridView1.ReadOnly Then

                IsValid = False

            End If

        End If

        If IsValid Then

            ' An invalid row index, such as -1 for a header, throws here and is treated as nothing
            ' to do.
            Try

                MyRow = Me.DataGridView1.Rows(e.RowIndex)
                If MyRow Is Nothing Then

                    IsValid = False

                End If

            Catch ex As Exception

                IsValid = False

            End Try

        End If

        If IsValid Then

            MyColumn = Me.DataGridView1.Columns(e.ColumnIndex)
            If Not TypeOf MyColumn Is DataGridViewCheckBoxColumn Then

                IsValid = False

            End If

        End If

        If IsValid Then

            ' EditedFormattedValue reflects the check the user just made, even if it has not been
            ' committed to Value yet. Unchecking a box therefore changes no other cell.
            If Not Convert.ToBoolean(DirectCast(MyRow.Cells(e.ColumnIndex), DataGridViewCheckBoxCell).EditedFormattedValue) Then

                IsValid = False

            End If

        End If

        If IsValid Then

            ' Set all other check box cells of this row to False
            For Each MyCell As DataGridViewCell In MyRow.Cells

                Dim oColumn As DataGridViewColumn = Me.DataGridView1.Columns(MyCell.ColumnIndex)
                If TypeOf oColumn Is DataGridViewCheckBoxColumn Then

                    ' Columns are compared by name, so the cell that triggered the event keeps its
                    ' True.
                    If oColumn.Name <> MyColumn.Name Then

                        MyCell.Value = False

                    End If

                End If

            Next

        End If

    End Sub

    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError

        ' Handling this event replaces the grid's default error dialog. Cancel marks the failed
        ' operation as cancelled, for instance a lookup value missing from a combo list.
        e.Cancel = True

    End Sub

    ''' <summary>
    ''' The converter raises these two events around a save, which lets the handlers above ignore
    ''' grid events until the save completes.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving

        Me.IsSaving = True

    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved

        Me.IsSaving = False

    End Sub

End Class
