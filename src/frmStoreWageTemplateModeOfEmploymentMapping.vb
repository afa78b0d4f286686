''' <summary>
''' Mit diesem Dialog werden einer Lohnbuchungsvorlage die Beschäftigungsarten zugeordnet, für
''' die sie bucht.
''' </summary>
Partial Friend Class frmStoreWageTemplateModeOfEmploymentMapping

#Region "private interface"

    ''' <summary>
    ''' Gives access to the shared mapping table that this dialog edits and to the store's wage data
    ''' that lists the modes of employment.
    ''' </summary>
    Private MyConverter As Converter
    Private MyStoreID As Integer
    ''' <summary>
    ''' Together with the store ID, this forms the filter on the mapping table, and every new
    ''' mapping row receives both values.
    ''' </summary>
    Private MyWageTemplateID As Integer
    ''' <summary>
    ''' Stays empty until OK succeeds, so after Cancel the TemplateMappingInfo property returns an
    ''' empty string.
    ''' </summary>
    Private MyTemplateMappingInfo As String = ""

    ''' <summary>
    ''' One row per mode of employment. Mapped holds the check box; the mapping table is only
    ''' changed on OK.
    ''' </summary>
    Private MySelection As New DataTable

#End Region

#Region "initializing"

    ''' <summary>
    ''' The grid is filled only in Shown, so creating the dialog does not read any modes of
    ''' employment.
    ''' </summary>
    Friend Sub New(ByVal Converter As Converter, ByVal StoreID As Integer, ByVal WageTemplateID As Integer)

        InitializeComponent()

        Me.TopLevel = True

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

        MyConverter = Converter
        MyStoreID = StoreID
        MyWageTemplateID = WageTemplateID

        ' Accepting here sets the baseline, so the RejectChanges in FormClosing undoes only edits
        ' made in this dialog.
        MyConverter.StoresWageTemplateModeOfEmploymentMappings.AcceptChanges()

    End Sub

    ''' <summary>
    ''' The mapped modes' descriptions, one per line. The caller writes it into the template's
    ''' ModeOfEmploymentInfo cell after OK.
    ''' </summary>
    Friend ReadOnly Property TemplateMappingInfo As String
        Get
            Return MyTemplateMappingInfo
        End Get
    End Property

#End Region

#Region "form events"

    ''' <summary>
    ''' Closing the dialog through its close box also takes this reject path, just as Cancel does.
    ''' </summary>
    Private Sub frmStoreWageTemplateModeOfEmploymentMapping_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' After OK nothing is pending, so only a cancelled dialog loses its edits.
        MyConverter.StoresWageTemplateModeOfEmploymentMappings.RejectChanges()

    End Sub

    ''' <summary>
    ''' The selection table and the grid columns are rebuilt here each time, from the mapping state
    ''' at that moment.
    ''' </summary>
    Private Sub frmStoreWageTemplateModeOfEmploymentMapping_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim MyWage As ToshibaTecWage = MyConverter.Store.ToshibaTec.Wage

        ' Die bereits zugeordneten Beschäftigungsarten (Nothing, wenn es keine Beschäftigungsarten gibt)
        Dim MyMappedIDs As New List(Of Integer)
        ' The already mapped IDs are collected first, so that each mode row below can be checked
        ' with a single Contains call. Each view row is cast to a mode-of-employment row, not to a
        ' mapping row.
        Dim MyMapped As DataView = MyWage.WageTemplateMappedModesOfEmployment(MyWageTemplateID)
        If MyMapped IsNot Nothing Then
            For Each MyRowView As DataRowView In MyMapped
                MyMappedIDs.Add(CType(MyRowView.Row, NorroDex.tabModesOfEmploymentRow).ModeOfEmploymentID)
            Next
        End If

        MySelection = New DataTable
        MySelection.Columns.Add("ModeOfEmploymentID", GetType(Integer))
        MySelection.Columns.Add("ModeOfEmploymentCode", GetType(Integer))
        MySelection.Columns.Add("ModeOfEmploymentDescription", GetType(String))
        MySelection.Columns.Add("Mapped", GetType(Boolean))
        ' If there are no modes of employment, the grid stays empty and OK changes no mappings.
        If MyWage.ModesOfEmployment IsNot Nothing Then
            For Each MyModeOfEmployment As NorroDex.tabModesOfEmploymentRow In MyWage.ModesOfEmployment
                With MyModeOfEmployment
                    ' For example, if the mapped IDs are 2 and 5 and the modes have IDs 1, 2 and
                    ' 3, the rows get Mapped values of False, True and False.
                    MySelection.Rows.Add(.ModeOfEmploymentID, .ModeOfEmploymentCode, .ModeOfEmploymentDescription, MyMappedIDs.Contains(.ModeOfEmploymentID))
                End With
            Next
        End If
        ' The OK handler reads the Mapped value of every row, not only of changed rows, so this
        ' row state does not decide what is written.
        MySelection.AcceptChanges()

        With Me.DataGridView1
            ' Unbinding and clearing the columns stop a repeated Shown from adding the three
            ' columns a second time.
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

            Dim MyCodeColumn As New DataGridViewTextBoxColumn
            With MyCodeColumn
                .Name = "ModeOfEmploymentCode"
                .HeaderText = "Schlüssel"
                .DataPropertyName = "ModeOfEmploymentCode"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
                ' The text columns are read-only, so the Mapped check box is the only value the
                ' user can change.
                .ReadOnly = True
            End With
            .Columns.Add(MyCodeColumn)

            Dim MyDescriptionColumn As New DataGridViewTextBoxColumn
            With MyDescriptionColumn
                .Name = "ModeOfEmploymentDescription"
                .HeaderText = "Beschäftigungsart"
                .DataPropertyName = "ModeOfEmploymentDescription"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Width = 210
                .ReadOnly = True
            End With
            .Columns.Add(MyDescriptionColumn)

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

        ' Close then triggers FormClosing, which discards any mapping rows still pending.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' A check box still being edited is committed first.
        Me.DataGridView1.EndEdit()

        ' This is the converter's own table, so rows added or deleted here are seen by every other
        ' user of that table.
        Dim MyMappings As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingDataTable = MyConverter.StoresWageTemplateModeOfEmploymentMappings

        For Each MyRow As DataRow In MySelection.Rows
            ' With store 3, template 7 and mode 2, the filter reads "StoreID=3 AND
            ' WageTemplateID=7 AND ModeOfEmploymentID=2". CurrentRows leaves out rows already
            ' deleted, so they are not counted.
            Using MyView As New DataView(MyMappings, _
                                         "StoreID=" & MyStoreID.ToString & _
                                         " AND WageTemplateID=" & MyWageTemplateID.ToString & _
                                         " AND ModeOfEmploymentID=" & MyRow("ModeOfEmploymentID").ToString, _
                                         "", DataViewRowState.CurrentRows)
                If Convert.ToBoolean(MyRow("Mapped")) Then
                    ' A row is added only when no matching row exists, so pressing OK on an
                    ' already mapped mode creates no duplicate.
                    If MyView.Count = 0 Then
                        ' Zuordnung neu anlegen
                        Dim MyNewMapping As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = MyMappings.NewtabStoreWageTemplatesModeOfEmploymentMappingRow
                        MyNewMapping.StoreID = MyStoreID
                        MyNewMapping.WageTemplateID = MyWageTemplateID
                        MyNewMapping.ModeOfEmploymentID = Convert.ToInt32(MyRow("ModeOfEmploymentID"))
                        MyMappings.Rows.Add(MyNewMapping)
                    End If
                Else
                    ' Zuordnung(en) entfernen
                    While MyView.Count > 0
                        ' A deleted row drops out of the CurrentRows view, so Count shrinks and
                        ' the loop ends. Any duplicate rows for the same mode are removed as well.
                        MyView(0).Row.Delete()
                    End While
                End If
            End Using
        Next

        ' AcceptChanges must come before Close, because FormClosing would otherwise reject the
        ' edits.
        MyMappings.AcceptChanges()

        ' Anzeigetext für die Lohnbuchungsvorlage
        MyTemplateMappingInfo = ""
        ' This is read after AcceptChanges, so the text matches the stored mappings. Only the
        ' template ID is passed in, not the store ID.
        Dim MyMapped As DataView = MyConverter.Store.ToshibaTec.Wage.WageTemplateMappedModesOfEmployment(MyWageTemplateID)
        If MyMapped IsNot Nothing Then
            For Each MyRowView As DataRowView In MyMapped
                ' The separator is added only between entries, so the modes "A" and "B" give "A",
                ' a line break, then "B", and no modes give an empty string.
                If MyTemplateMappingInfo.Length > 0 Then
                    MyTemplateMappingInfo &= vbCrLf
                End If
                MyTemplateMappingInfo &= CType(MyRowView.Row, NorroDex.tabModesOfEmploymentRow).ModeOfEmploymentDescription
            Next
        End If

        ' The result is set before Close, so the caller can check for OK before it reads
        ' TemplateMappingInfo.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

#End Region

End Class
