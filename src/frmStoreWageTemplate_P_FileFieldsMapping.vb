''' <summary>
''' Mit diesem Dialog werden einer Lohnbuchungsvorlage die Arbeitsschlüssel (P-File-Felder)
''' zugeordnet, die sie bucht.
''' </summary>
''' <remarks>
''' Angezeigt werden die sichtbaren, nicht ausgeschlossenen Arbeitsschlüssel. Zuordnungen zu
''' anderen Arbeitsschlüsseln bleiben unverändert.
''' </remarks>
Partial Friend Class frmStoreWageTemplate_P_FileFieldsMapping

#Region "private interface"

    Private MyConverter As Converter
    ''' <summary>
    ''' Together with the store and template IDs, these identify the mapping rows that OK adds or
    ''' deletes.
    ''' </summary>
    Private MyStoreID As Integer
    Private MyWageTemplateID As Integer
    ''' <summary>
    ''' Only OK rebuilds this text, so after Cancel or the close box the property still returns its
    ''' initial value.
    ''' </summary>
    Private MyTemplateMappingInfo As String = ""

    ''' <summary>
    ''' One row per shown field. Mapped holds the check box; the mapping table is only changed on
    ''' OK.
    ''' </summary>
    Private MySelection As New DataTable

#End Region

#Region "initializing"

    Friend Sub New(ByVal Converter As Converter, ByVal StoreID As Integer, ByVal WageTemplateID As Integer)

        InitializeComponent()

        ' Opens as a window of its own, not docked into a panel like frmStoreProperties.
        Me.TopLevel = True

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

        MyConverter = Converter
        MyStoreID = StoreID
        MyWageTemplateID = WageTemplateID

        ' Edits pending from before the dialog opened are committed here, so the RejectChanges on
        ' closing can only roll back what this dialog changed.
        MyConverter.StoresWageTemplate_P_FileFieldMappings.AcceptChanges()

    End Sub

    ''' <summary>
    ''' The mapped fields' names, one per line in sort order. The caller writes it into the
    ''' template's MainFactor cell after OK.
    ''' </summary>
    Friend ReadOnly Property TemplateMappingInfo As String
        Get
            Return MyTemplateMappingInfo
        End Get
    End Property

#End Region

#Region "form events"

    ''' <summary>
    ''' The title bar's close box also comes through here, so it acts like Cancel.
    ''' </summary>
    Private Sub frmStoreWageTemplate_P_FileFieldsMapping_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' After OK nothing is pending, so only a cancelled dialog loses its edits.
        MyConverter.StoresWageTemplate_P_FileFieldMappings.RejectChanges()

    End Sub

    Private Sub frmStoreWageTemplate_P_FileFieldsMapping_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim MyWage As ToshibaTecWage = MyConverter.Store.ToshibaTec.Wage

        ' Die bereits zugeordneten Arbeitsschlüssel
        Dim MyMappedIDs As New List(Of Integer)
        ' The view returns field rows, so the IDs are read from tab_P_FileFieldsRow and not from
        ' the mapping rows.
        For Each MyRowView As DataRowView In MyWage.WageTemplateMapped_P_FileFields(MyWageTemplateID)
            MyMappedIDs.Add(CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow).P_FileFieldID)
        Next

        MySelection = New DataTable
        MySelection.Columns.Add("P_FileFieldID", GetType(Integer))
        MySelection.Columns.Add("FieldShortName", GetType(String))
        MySelection.Columns.Add("FieldName", GetType(String))
        MySelection.Columns.Add("Mapped", GetType(Boolean))
        ' Only the fields listed here get a row, so a mapping to any other field is never seen by
        ' OK and stays as it is.
        For Each MyRowView As DataRowView In MyWage.P_FileFields(True, True)
            With CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow)
                ' A field is pre-checked when its ID is already mapped; for example, if fields 3
                ' and 7 are mapped, only those two rows start with Mapped = True.
                MySelection.Rows.Add(.P_FileFieldID, .FieldShortName, .FieldName, MyMappedIDs.Contains(.P_FileFieldID))
            End With
        Next
        MySelection.AcceptChanges()

        With Me.DataGridView1
            ' Clearing the source and the columns first keeps columns from an earlier binding or
            ' from the designer out of the grid.
            .DataSource = Nothing
            .Columns.Clear()
            ' Set before binding so only the columns below appear.
            .AutoGenerateColumns = False
            .DataSource = MySelection
            .MultiSelect = False
            .RowTemplate.MinimumHeight = 25
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False

            Dim MyShortNameColumn As New DataGridViewTextBoxColumn
            With MyShortNameColumn
                .Name = "FieldShortName"
                .HeaderText = "Kürzel"
                .DataPropertyName = "FieldShortName"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Width = 50
                .ReadOnly = True
            End With
            .Columns.Add(MyShortNameColumn)

            Dim MyNameColumn As New DataGridViewTextBoxColumn
            With MyNameColumn
                .Name = "FieldName"
                .HeaderText = "Arbeitsschlüssel"
                .DataPropertyName = "FieldName"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Width = 220
                .ReadOnly = True
            End With
            .Columns.Add(MyNameColumn)

            ' This is the only editable column; the two text columns are read-only.
            Dim MyMappedColumn As New DataGridViewCheckBoxColumn
            With MyMappedColumn
                .Name = "Mapped"
                .HeaderText = "Zuordnen"
                .DataPropertyName = "Mapped"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 80
            End With
            .Columns.Add(MyMappedColumn)
        End With

    End Sub

#End Region

#Region "button events"

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Close raises FormClosing, whose RejectChanges discards any pending mapping edits.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' A check box still being edited is committed first.
        Me.DataGridView1.EndEdit()

        Dim MyMappings As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingDataTable = MyConverter.StoresWageTemplate_P_FileFieldMappings

        For Each MyRow As DataRow In MySelection.Rows
            ' The filter selects this store, template and field; CurrentRows hides deleted rows,
            ' which the removal loop below relies on.
            Using MyView As New DataView(MyMappings, _
                                         "StoreID=" & MyStoreID.ToString & _
                                         " AND WageTemplateID=" & MyWageTemplateID.ToString & _
                                         " AND P_FileFieldID=" & MyRow("P_FileFieldID").ToString, _
                                         "", DataViewRowState.CurrentRows)
                If Convert.ToBoolean(MyRow("Mapped")) Then
                    ' A checked field that already has a mapping row gets no new one, so pressing
                    ' OK twice creates no duplicates.
                    If MyView.Count = 0 Then
                        ' Zuordnung neu anlegen
                        Dim MyNewMapping As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = MyMappings.NewtabStoreWageTemplate_P_FileFieldsMappingRow
                        MyNewMapping.StoreID = MyStoreID
                        MyNewMapping.WageTemplateID = MyWageTemplateID
                        MyNewMapping.P_FileFieldID = Convert.ToInt32(MyRow("P_FileFieldID"))
                        MyMappings.Rows.Add(MyNewMapping)
                    End If
                Else
                    ' Zuordnung(en) entfernen
                    While MyView.Count > 0
                        ' Delete drops the row from the CurrentRows view (an Added row leaves the
                        ' table, an Unchanged one becomes Deleted), so the view shrinks and the
                        ' loop ends; two rows for the same field are both removed.
                        MyView(0).Row.Delete()
                    End While
                End If
            End Using
        Next

        ' Committing here leaves nothing for FormClosing's RejectChanges to undo and removes the
        ' deleted rows from the table.
        MyMappings.AcceptChanges()

        ' Anzeigetext für die Lohnbuchungsvorlage
        Dim MyMappedFields As DataView = MyConverter.Store.ToshibaTec.Wage.WageTemplateMapped_P_FileFields(MyWageTemplateID)
        ' The view is re-read after the commit, so the text reflects the new mappings, sorted by
        ' SortOrderID.
        MyMappedFields.Sort = "SortOrderID"
        MyTemplateMappingInfo = ""
        For Each MyRowView As DataRowView In MyMappedFields
            ' A line break goes only between names; with fields A and B the result is A, CRLF, B
            ' and has no trailing break.
            If MyTemplateMappingInfo.Length > 0 Then
                MyTemplateMappingInfo &= vbCrLf
            End If
            MyTemplateMappingInfo &= CType(MyRowView.Row, NorroDex.tab_P_FileFieldsRow).FieldName
        Next

        ' The result must be set before Close so that the caller sees OK and then reads
        ' TemplateMappingInfo.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

#End Region

End Class
