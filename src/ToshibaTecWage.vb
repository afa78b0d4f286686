' Holds one store's wage-export settings and data, exposed mostly as DataViews over the
' converter's shared tables and filtered by StoreID. Assigning Store must come before any other
' member, because nearly every member reads MyStore or MyConverter, and the setter builds the
' cached views and sets StoreID column defaults. The template, P-file-field and mode-of-employment
' views exist only with the wage licence, so members that read them need it too. Template lookups
' copy a shared table and prune the rows not mapped to a template; WageTemplateFollows combines
' these lookups to pick a covering template. A RowChanged handler on the shared properties table
' notifies the store when committed changes concern it.
Partial Friend Class ToshibaTecWage
    Private MyConverter As Converter
    Private MyStore As Store
    Private MyCoworker As New Coworker
    ''' <summary>
    ''' The store's single wage-properties row. It is set only when the wage licence is present and
    ''' stays Nothing otherwise, so WageProperties, PersNoMappingMode and
    ''' PersNoMappingsDeleteBeforeImport assume the licence.
    ''' </summary>
    Private MyWageProperties As NorroDex.tabStoreWagePropertiesRow = Nothing
    ''' <summary>
    ''' The setter fills these views. The template views and their two mapping views stay Nothing
    ''' without the wage licence.
    ''' </summary>
    Private MyWageTemplates As DataView = Nothing
    Private MyWagteTemplate_P_FileFieldMappings As DataView = Nothing
    Private MyWagteTemplateModeOfEmploymentMappings As DataView = Nothing
    Private MyWagePettyMappings As DataView = Nothing
    Private MyPersNoMappings As DataView = Nothing
    Private MyCoworkersLastWorkingDays As DataView = Nothing
    Private My_P_FileDataConversionProtocol As DataView = Nothing
    Private My_P_FileData As DataView = Nothing
    Private My_N_FileData As DataView = Nothing
    ''' <summary>
    ''' Set only with the wage licence, from the first export-log row of the store.
    ''' </summary>
    Private MyExportLog As NorroDex.tabStoreWageExportLogRow
    Friend Const SecondFactorDefaultID As Integer = 0
    Friend Const SecondFactorFieldWagePerHourID As Integer = 1
    Friend Const P_FileFieldDescrWorkNormal As String = "A"
    Friend Const P_FileFieldDescrWorkHolidayAdv As String = "FZ"
    Friend Const P_FileFieldDescrWorkHoliday As String = "FG"
    Friend Const P_FileFieldDescrWorkHolidayNormal As String = "C-F"
    Friend Const P_FileFieldFDescrSchool As String = "BS"
    Friend Const P_FileFieldDescrEducation As String = "KS"
    Friend Const P_FileFieldDescrWorkNight As String = "C-N"
    Friend Const P_FileFieldDescrTransfer As String = "TR"
    Friend Const P_FileFieldDescrTransferHolidayAdv As String = "TZ"
    Friend Const P_FileFieldDescrPettyWage As String = "C-LPC"
    Friend Const P_FileFieldDescrPettyAdvance As String = "C-VPC"
    Friend Const P_FileFieldDescrPettyCashDiff As String = "C-KDPC"
    Friend Const P_FileFieldDescrPettyWorkWear As String = "C-AKPC"
    Friend Const P_FileFieldPresenceDays As String = "C-AT"
    Friend Const P_FileFieldPayrollDays As String = "C-ART"
    Friend Const P_FileFieldOverTimeHours As String = "C-UE"
    Friend Const P_FileFieldSelfDefined As String = "C-SDA"
    Friend Const P_FileFieldNJobCodeWorkNormal As Integer = 1
    Friend Const P_FileFieldNJobCodeWorkHolidayAdvanced As Integer = 15
    Friend Const PersMapModeDefaultID As Integer = 0
    Friend Const PersMapDeleteModeDefault As Boolean = True
    Friend Const WageTypeAllID As Integer = 0
    Friend Const WageTypeHourlyPaymentID As Integer = 1
    Friend Const WageTypeMonthlyPaymentID As Integer = 2
    Friend Const SalarieLimit As Double = 1
    Friend Const ModeOfEmploymentLowWageID As Integer = 12
    Private MyModeOfEmploymentLowWageID As Integer = -1
    ''' <summary>
    ''' Declared WithEvents so that assigning the shared properties table in the Store setter also
    ''' attaches the RowChanged handler below.
    ''' </summary>
    Private WithEvents MyCurrentStoreWagePropertiesTable As NorroDex.tabStoreWagePropertiesDataTable = Nothing
    Friend Sub New()
    End Sub

    Friend WriteOnly Property Store As Store
        Set(ByVal value As Store)
            ' Holds the store ID as text for every RowFilter built in the setter. For example,
            ' StoreID 7 gives "StoreID=7".
            Dim PersNoSearchString As String
            MyStore = value

            ' The converter must be taken from the store first, because every view below is built
            ' on its tables.
            MyConverter = MyStore.Converter
            MyCoworker.Store = MyStore

            Dim StoreID As Integer = MyStore.StoreID
            PersNoSearchString = MyStore.StoreID.ToString.Trim
            ' This assignment attaches RowChanged, and it happens whether or not the wage licence
            ' is present.
            MyCurrentStoreWagePropertiesTable = MyConverter.StoresWageProperties
            If MyConverter.Licence.WageLicence Then
                ' MyView(0) requires at least one properties row for the store. The row stays
                ' usable after the view is disposed because it belongs to the table.
                Using MyView As New DataView(MyConverter.StoresWageProperties, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
                    MyWageProperties = MyView(0).Row
                End Using
                ' Sorted by ValidFromEntryDate, newest first, so loops over WageTemplates, such as
                ' the one in WageTemplateFollows, meet newer templates first.
                MyWageTemplates = New DataView(MyConverter.StoresWageTemplates, "StoreID=" + PersNoSearchString, "ValidFromEntryDate DESC", DataViewRowState.CurrentRows)
                ' The default is set on the shared table's column, so rows added later to that
                ' table get the StoreID of the store assigned most recently.
                MyWageTemplates.Table.Columns("StoreID").DefaultValue = StoreID
                MyWagteTemplate_P_FileFieldMappings = New DataView(MyConverter.StoresWageTemplate_P_FileFieldMappings, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
                MyWagteTemplate_P_FileFieldMappings.Table.Columns("StoreID").DefaultValue = StoreID
                MyWagteTemplateModeOfEmploymentMappings = New DataView(MyConverter.StoresWageTemplateModeOfEmploymentMappings, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
                MyWagteTemplateModeOfEmploymentMappings.Table.Columns("StoreID").DefaultValue = StoreID
            End If
            MyWagePettyMappings = New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
            MyWagePettyMappings.Table.Columns("StoreID").DefaultValue = StoreID
            MyPersNoMappings = New DataView(MyConverter.StoresPersonalMappings, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
            MyPersNoMappings.Table.Columns("StoreID").DefaultValue = StoreID
            My_P_FileDataConversionProtocol = New DataView(MyConverter.Stores_P_Files_ConversionProtcols, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
            My_P_FileDataConversionProtocol.Table.Columns("StoreID").DefaultValue = StoreID
            ' The sort by StaffNumber then BookingDate also makes CoWorkersNumbers return staff
            ' numbers in ascending order.
            My_P_FileData = New DataView(MyConverter.Stores_P_Files, "StoreID=" + PersNoSearchString, "StaffNumber, BookingDate", DataViewRowState.CurrentRows)
            My_P_FileData.Table.Columns("StoreID").DefaultValue = StoreID
            My_N_FileData = New DataView(MyConverter.Stores_N_Files, "StoreID=" + PersNoSearchString, "StaffNumber", DataViewRowState.CurrentRows)

            If MyConverter.Licence.WageLicence Then
                ' As with the properties row, at least one export-log row must exist for the store
                ' when the licence is present.
                Using MyView As New DataView(MyConverter.StoresWageExportLogs, "StoreID=" + PersNoSearchString, "", DataViewRowState.CurrentRows)
                    MyExportLog = MyView(0).Row
                End Using
            End If
        End Set
    End Property
    Private Sub MyCurrentStoreWagePropertiesTable_RowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs) Handles MyCurrentStoreWagePropertiesTable.RowChanged
        ' Only committed changes count. OrElse keeps a detached row's StoreID from being read, and
        ' such a row always triggers the notification.
        If e.Action = DataRowAction.Commit AndAlso (e.Row.RowState = DataRowState.Detached OrElse CInt(e.Row("StoreID")) = MyStore.StoreID) Then
            MyStore.StorePropertiesChanging()
        End If
    End Sub

    Friend ReadOnly Property Coworker As Coworker
        Get
            Return MyCoworker
        End Get
    End Property
    Friend ReadOnly Property WageTemplates As DataView
        Get
            Return MyWageTemplates
        End Get
    End Property
    ''' <summary>
    ''' False when the templates view is Nothing (no licence) or empty. Otherwise it is True as soon
    ''' as one template has SpecialWageExport set.
    ''' </summary>
    Friend ReadOnly Property HasSpecialWageExportTemplates As Boolean
        Get
            Dim ReturnValue As Boolean = False
            If MyWageTemplates IsNot Nothing AndAlso MyWageTemplates.Count > 0 Then
                For Each MyWageTemplate As DataRowView In MyWageTemplates
                    If CType(MyWageTemplate.Row, NorroDex.tabStoreWageTemplatesRow).SpecialWageExport Then
                        ReturnValue = True
                        Exit For
                    End If
                Next
            End If
            Return ReturnValue
        End Get
    End Property
    Friend ReadOnly Property WageProperties As NorroDex.tabStoreWagePropertiesRow
        Get
            Return MyWageProperties
        End Get
    End Property
    Friend ReadOnly Property WageTemplate_P_FileFieldsMappings As DataView
        Get
            Return MyWagteTemplate_P_FileFieldMappings
        End Get
    End Property
    ''' <summary>
    ''' Copies the shared P-file fields table and keeps only the fields that have a mapping for
    ''' WageTemplateID. After each removal the scan restarts from the first row, because removing a
    ''' row inside For Each over Rows would break the enumeration. For example, with fields 1, 2 and
    ''' 3 and only field 2 mapped: pass one removes 1, pass two removes 3, and pass three removes
    ''' nothing and ends. The shared table is left untouched. This needs the licence-only mappings
    ''' view.
    ''' </summary>
    Friend Function WageTemplateMapped_P_FileFields(WageTemplateID As Integer) As DataView
        Dim ReturnDataTable As DataTable = MyConverter.P_FileFields.Copy
        Dim RowDeleted As Boolean = True
        While RowDeleted
            RowDeleted = False
            For Each MyRow As NorroDex.tab_P_FileFieldsRow In ReturnDataTable.Rows
                Dim MyMap As Boolean = False
                For Each OtherRow As DataRowView In WageTemplate_P_FileFieldsMappings
                    Dim MyOtherRow As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = OtherRow.Row
                    If MyOtherRow.P_FileFieldID = MyRow.P_FileFieldID And MyOtherRow.WageTemplateID = WageTemplateID Then
                        MyMap = True
                        Exit For
                    End If
                Next
                If Not MyMap Then
                    ReturnDataTable.Rows.Remove(MyRow)
                    ReturnDataTable.AcceptChanges()
                    RowDeleted = True
                    Exit For
                End If
            Next
        End While
        Return New DataView(ReturnDataTable, "", "", DataViewRowState.CurrentRows)
    End Function
    ''' <summary>
    ''' Unlike WageTemplate_P_FileFieldsMappings, this builds a new view on each call and does not
    ''' depend on the licence.
    ''' </summary>
    Friend Function WageTemplateMapped_P_Fields() As DataView
        Return New DataView(MyConverter.StoresWageTemplate_P_FileFieldMappings, "StoreID=" + MyStore.StoreID.ToString, "", DataViewRowState.CurrentRows)
    End Function
    ''' <summary>
    ''' Looks among the other templates for one whose NoCircle range contains RefTemplate's range,
    ''' which is mapped to the coworker's mode of employment, and which maps a P-file field whose
    ''' FieldShortName equals SearchSymbol. For example, for a reference range of 10–20, a template
    ''' with 5–25 qualifies and one with 12–30 does not. The first match in WageTemplates order is
    ''' returned, and Nothing if there is none.
    ''' </summary>
    Friend Function WageTemplateFollows(RefTemplate As NorroDex.tabStoreWageTemplatesRow, CoworkerModeOfEmploymentID As Integer, SearchSymbol As String) As NorroDex.tabStoreWageTemplatesRow

        Dim ReturnWageTemplate As NorroDex.tabStoreWageTemplatesRow = Nothing
        Dim Found_P_FileFieldsMapped As Integer = 0
        ' The mode check at the outer loop runs only when the reference template maps at least one
        ' mode. Inside it, only CoworkerModeOfEmploymentID is compared with the candidate's modes.
        Dim RefModesOfEmployment As DataView = WageTemplateMappedModesOfEmployment(RefTemplate.WageTemplateID)

        For Each TemplateToSearch As DataRowView In WageTemplates
            Dim CurrentTemplate As NorroDex.tabStoreWageTemplatesRow = TemplateToSearch.Row
            If RefTemplate.WageTemplateID <> CurrentTemplate.WageTemplateID Then
                If RefTemplate.NoCircleStart >= CurrentTemplate.NoCircleStart And RefTemplate.NoCircleEnd <= CurrentTemplate.NoCircleEnd Then
                    Dim ModesOfEmployments As DataView = WageTemplateMappedModesOfEmployment(CurrentTemplate.WageTemplateID)
                    Dim RightModeOfEmployment As Boolean = False
                    For Each RefMoe As DataRowView In RefModesOfEmployment
                        Dim RefModeOfEmployment As NorroDex.tabModesOfEmploymentRow = RefMoe.Row
                        For Each DVMoe As DataRowView In ModesOfEmployments
                            Dim ModeOfEmployment As NorroDex.tabModesOfEmploymentRow = DVMoe.Row
                            If CoworkerModeOfEmploymentID = ModeOfEmployment.ModeOfEmploymentID Then
                                RightModeOfEmployment = True
                                Exit For
                            End If
                        Next
                        If RightModeOfEmployment Then
                            Exit For
                        End If
                    Next
                    If RightModeOfEmployment Then
                        ' This rebuilds the pruned copy of the fields table for each qualifying
                        ' candidate.
                        For Each CheckMap As DataRowView In WageTemplateMapped_P_FileFields(CurrentTemplate.WageTemplateID)
                            If CType(CheckMap.Row, NorroDex.tab_P_FileFieldsRow).FieldShortName = SearchSymbol Then
                                ' Only the first hit is kept. The counter runs across all
                                ' candidates and fields, so a second field with SearchSymbol, in
                                ' the same template or in another, throws
                                ' TemplateFollwosExcpetionException.
                                If Found_P_FileFieldsMapped = 0 Then
                                    ReturnWageTemplate = CurrentTemplate
                                End If
                                Found_P_FileFieldsMapped += 1
                                If Found_P_FileFieldsMapped > 1 Then
                                    Throw New TemplateFollwosExcpetionException
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Next
        Return ReturnWageTemplate
    End Function
    ''' <summary>
    ''' Returns True when every mode-of-employment mapping of the template points to a
    ''' ModeOfEmploymentID that exists in the converter's ModesOfEmployment table. A template with
    ''' no mappings also gives True. For example, mappings to IDs 3 and 9, where only 3 exists, give
    ''' False at ID 9.
    ''' </summary>
    Friend Function WageTemplateMappsAllModesOfEmployment(WageTemplateID As Integer) As Boolean
        Dim ReturnValue As Boolean = True
        Dim UnMappedModeOfEmployment As Boolean = False
        ' Built straight from the shared table, so this works without the licence-only view. It is
        ' disposed before returning.
        Dim WageTemplateModesOfEmployment As New DataView(MyConverter.StoresWageTemplateModeOfEmploymentMappings, "StoreID=" + MyStore.StoreID.ToString + " AND WageTemplateID=" + WageTemplateID.ToString, "", DataViewRowState.CurrentRows)
        For Each RowView As DataRowView In WageTemplateModesOfEmployment
            UnMappedModeOfEmployment = True
            For Each MyModeOfEmployment As NorroDex.tabModesOfEmploymentRow In MyConverter.ModesOfEmployment
                Dim MyMap As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = RowView.Row
                If MyModeOfEmployment.ModeOfEmploymentID = MyMap.ModeOfEmploymentID Then
                    UnMappedModeOfEmployment = False
                    Exit For
                End If
            Next
            If UnMappedModeOfEmployment Then
                ReturnValue = False
                Exit For
            End If
        Next
        WageTemplateModesOfEmployment.Dispose()
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Returns the modes of employment mapped to WageTemplateID. It starts from ModesOfEmployment,
    ''' which keeps one mode per code, and prunes the rows the same restart-after-removal way as
    ''' WageTemplateMapped_P_FileFields. It returns Nothing when no modes exist and an empty view
    ''' when none are mapped.
    ''' </summary>
    Friend Function WageTemplateMappedModesOfEmployment(WageTemplateID As Integer) As DataView
        Dim ReturnView As DataView = Nothing
        Dim ReturnTable As New NorroDex.tabModesOfEmploymentDataTable
        If ModesOfEmployment IsNot Nothing Then
            For Each MyMoe As NorroDex.tabModesOfEmploymentRow In ModesOfEmployment
                ' The values are copied into a new typed table, so the later removals leave the
                ' shared table's rows alone.
                ReturnTable.AddtabModesOfEmploymentRow(MyMoe.ModeOfEmploymentID, MyMoe.ModeOfEmploymentCode, MyMoe.ModeOfEmploymentDescription)
            Next
            Dim RemoveRow As Boolean = True
            While RemoveRow
                RemoveRow = False
                For Each iRow As NorroDex.tabModesOfEmploymentRow In ReturnTable.Rows
                    Dim Found As Boolean = False
                    For Each RemoveRow2 As DataRowView In WageTemplateModeOfEmploymentMappings
                        Dim RowToRemove As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = RemoveRow2.Row
                        If iRow.ModeOfEmploymentID = RowToRemove.ModeOfEmploymentID And RowToRemove.WageTemplateID = WageTemplateID Then
                            Found = True
                            Exit For
                        End If
                    Next
                    If Not Found Then
                        ReturnTable.Rows.Remove(iRow)
                        ReturnTable.AcceptChanges()
                        RemoveRow = True
                        Exit For
                    End If
                Next
            End While
            ReturnView = New DataView(ReturnTable, "", "", DataViewRowState.CurrentRows)
        End If

        Return ReturnView
    End Function
    ''' <summary>
    ''' Collects the column mappings whose template has IsAbsenceTime set. Both the mappings and the
    ''' template lookup are reached through MyStore rather than through this instance.
    ''' </summary>
    Private Function WageDataTemplateColumnMappingsAbsenceTime() As List(Of NorroDex.tabStoreWageDataTemplateColumnMappingRow)
        Dim ReturnValue As New List(Of NorroDex.tabStoreWageDataTemplateColumnMappingRow)
        For Each MyDataRowView As DataRowView In MyStore.ToshibaTec.Wage.WageDataTemplateColumnMappings
            Dim MyMapping As NorroDex.tabStoreWageDataTemplateColumnMappingRow = MyDataRowView.Row
            If MyStore.ToshibaTec.Wage.GetWageTemplate(MyMapping.WageTemplateID).IsAbsenceTime Then
                ReturnValue.Add(MyMapping)
            End If
        Next
        Return ReturnValue
    End Function
    Friend ReadOnly Property WageTemplateModeOfEmploymentMappings() As DataView
        Get
            Return MyWagteTemplateModeOfEmploymentMappings
        End Get
    End Property
    Friend ReadOnly Property WagePettyMappings As DataView
        Get
            Return MyWagePettyMappings
        End Get
    End Property
    Friend ReadOnly Property P_File_Data() As DataView
        Get
            Return My_P_FileData
        End Get
    End Property
    Friend ReadOnly Property N_File_Data() As DataView
        Get
            Return My_N_FileData
        End Get
    End Property
    ''' <summary>
    ''' Finds the store's wage table in WageDataSet by GetWageTableName and gives new rows -1 in the
    ''' three ID columns. Any exception (for example, a missing table or column) is swallowed and
    ''' leaves the result Nothing. A failure after the view is created still returns the view.
    ''' </summary>
    Friend ReadOnly Property WageData As DataView
        Get
            Dim ReturnView As DataView = Nothing
            ' It is never assigned, so the Date default is Date's default value, midnight of 1
            ' January 0001.
            Dim ChangeDateDefault As Date
            Try
                Dim MyTable As DataTable = MyConverter.WageDataSet.Tables(GetWageTableName)
                ReturnView = New DataView(MyTable, "StoreID=" + MyStore.StoreID.ToString, "", DataViewRowState.CurrentRows)
                MyTable.Columns("StoreID").DefaultValue = MyStore.StoreID
                MyTable.Columns("WageTemplateID").DefaultValue = -1
                MyTable.Columns("PFileID").DefaultValue = -1
                MyTable.Columns("PersNoImport").DefaultValue = -1
                ' This separate Try lets a missing or incompatible Date column be skipped without
                ' losing the view that was already built.
                Try
                    MyTable.Columns("Date").DefaultValue = ChangeDateDefault
                Catch DefaultEx As Exception
                End Try
            Catch ex As Exception
            End Try
            Return ReturnView
        End Get
    End Property
    ''' <summary>
    ''' Each call returns a new view, which the caller should dispose.
    ''' </summary>
    Friend ReadOnly Property WageDataTemplateColumnMappings As DataView
        Get
            Return New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" + MyStore.StoreID.ToString.Trim, "", DataViewRowState.CurrentRows)
        End Get
    End Property
    ''' <summary>
    ''' This default indexer by template ID returns a new view on each call.
    ''' </summary>
    Default Friend ReadOnly Property WageDataTemplateColumnMapping(WageTemplateID As Integer) As DataView
        Get
            Return New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" + MyStore.StoreID.ToString + " AND WageTemplateID=" + WageTemplateID.ToString.Trim, "", DataViewRowState.CurrentRows)
        End Get
    End Property
    Default Friend ReadOnly Property WageDataTemplateColumnMapping(ColumName As String) As DataView
        Get
            Return New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" + MyStore.StoreID.ToString + " AND ColumnName='" + ColumName + "'", "", DataViewRowState.CurrentRows)
        End Get
    End Property
    ''' <summary>
    ''' Finds the first mapping with ColumnName and returns all mappings of that mapping's template.
    ''' It returns Nothing when the column is not mapped. For example, if ColumnName belongs to
    ''' template 4, every template-4 mapping of the store is returned.
    ''' </summary>
    Friend ReadOnly Property WageDataTemplateColumnMappings(ColumnName As String) As DataView
        Get
            Dim ReturnView As DataView = Nothing
            Using MyView As DataView = WageDataTemplateColumnMapping(ColumnName)
                If MyView.Count > 0 Then
                    Dim MyMapping As NorroDex.tabStoreWageDataTemplateColumnMappingRow = MyView(0).Row
                    ReturnView = New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" + MyStore.StoreID.ToString + " AND WageTemplateID=" + MyMapping.WageTemplateID.ToString, "", DataViewRowState.CurrentRows)
                End If
            End Using
            Return ReturnView
        End Get
    End Property
    ''' <summary>
    ''' Uses the first mapping whose MainColumnName matches the trimmed argument. It then returns
    ''' the ColumnName of the first mapping of the same template that is flagged
    ''' IsSecondFactorColumn. It returns "" when either lookup finds nothing.
    ''' </summary>
    Friend ReadOnly Property WageDataTemplateColumnMappingSecondFactorColumnName(MainColumnName As String) As String
        Get
            Dim ReturnValue As String = ""
            Using MyView As New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" + MyStore.StoreID.ToString + " AND MainColumnName='" + MainColumnName.Trim + "'", "", DataViewRowState.CurrentRows)
                If MyView.Count > 0 Then
                    Dim MyMapping As NorroDex.tabStoreWageDataTemplateColumnMappingRow = MyView(0).Row
                    Using MySecondView As New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" + MyStore.StoreID.ToString + " AND WageTemplateID=" + MyMapping.WageTemplateID.ToString + " AND IsSecondFactorColumn=True", "", DataViewRowState.CurrentRows)
                        If MySecondView.Count > 0 Then
                            Dim MySecondMapping As NorroDex.tabStoreWageDataTemplateColumnMappingRow = MySecondView(0).Row
                            ReturnValue = MySecondMapping.ColumnName
                        End If
                    End Using
                End If
            End Using
            Return ReturnValue
        End Get
    End Property
    Friend ReadOnly Property P_FileFields() As NorroDex.tab_P_FileFieldsDataTable
        Get
            Return MyConverter.P_FileFields
        End Get
    End Property
    Friend ReadOnly Property P_FileFields(OnlyVisible As Boolean, OnlyIncluded As Boolean) As DataView
        Get
            ' With both flags set the filter becomes "IsVisible = True AND Exclude = False". With
            ' neither flag set all fields are shown. Results are sorted by SortOrderID.
            Dim FilterExpression As String = ""
            If OnlyVisible Then
                FilterExpression = "IsVisible = True"
            End If
            If OnlyIncluded Then
                If FilterExpression.Length <> 0 Then
                    FilterExpression = FilterExpression + " AND Exclude = False"
                Else
                    FilterExpression = "Exclude = False"
                End If
            End If
            ' This commits all pending edits on the shared fields table, so every row's state
            ' becomes Unchanged and its earlier edits can no longer be rejected.
            MyConverter.P_FileFields.AcceptChanges()
            Return New DataView(MyConverter.P_FileFields, FilterExpression, "SortOrderID", DataViewRowState.CurrentRows)
        End Get
    End Property
    Friend ReadOnly Property WageTypes() As NorroDex.TabWageTypesDataTable
        Get
            Return MyConverter.WageTypes
        End Get
    End Property
    ''' <summary>
    ''' Keeps the first row for each ModeOfEmploymentCode and then sorts with MoeComparer. For
    ''' example, codes 5, 3, 5 give one row for 5 and one for 3. It returns Nothing rather than an
    ''' empty list when the table has no rows.
    ''' </summary>
    Friend ReadOnly Property ModesOfEmployment As List(Of NorroDex.tabModesOfEmploymentRow)
        Get
            Dim ReturnValue As List(Of NorroDex.tabModesOfEmploymentRow) = Nothing
            Using MyView As New DataView(MyConverter.ModesOfEmployment, "", "", DataViewRowState.CurrentRows)
                If MyView IsNot Nothing AndAlso MyView.Count > 0 Then
                    ReturnValue = New List(Of NorroDex.tabModesOfEmploymentRow)
                    For Each ModeOfEmploymentView As DataRowView In MyView
                        Dim ModeOfEmploymentRow As NorroDex.tabModesOfEmploymentRow = ModeOfEmploymentView.Row
                        Dim PossibleDoublMoeCode As Boolean = True
                        For Each ReturnListRow As NorroDex.tabModesOfEmploymentRow In ReturnValue
                            If ReturnListRow.ModeOfEmploymentCode = ModeOfEmploymentRow.ModeOfEmploymentCode Then
                                PossibleDoublMoeCode = False
                                Exit For
                            End If
                        Next
                        If PossibleDoublMoeCode Then
                            ReturnValue.Add(ModeOfEmploymentRow)
                        End If
                    Next
                End If
            End Using
            If ReturnValue IsNot Nothing Then
                ReturnValue.Sort(New MoeComparer)
            End If
            Return ReturnValue
        End Get
    End Property
    ''' <summary>
    ''' Gives the distinct staff numbers from the P-file view using a linear search per row. Because
    ''' the view is sorted by StaffNumber, rows 12, 12, 30 give the list 12, 30.
    ''' </summary>
    Friend ReadOnly Property CoWorkersNumbers As List(Of Integer)
        Get
            Dim ReturnValue As New List(Of Integer)
            For Each MyRowView As DataRowView In P_File_Data
                Dim MyPfileData As NorroDex.tabStore_P_FileRow = MyRowView.Row
                Dim NumberInList As Boolean = False
                For Each CoworkerNumber As Integer In ReturnValue
                    If CoworkerNumber = MyPfileData.StaffNumber Then
                        NumberInList = True
                        Exit For
                    End If
                Next
                If Not NumberInList Then
                    ReturnValue.Add(MyPfileData.StaffNumber)
                End If
            Next
            Return ReturnValue
        End Get
    End Property
    Friend ReadOnly Property P_FileDataConversionProtocol As DataView
        Get
            Return My_P_FileDataConversionProtocol
        End Get
    End Property
    Friend ReadOnly Property PersNoMappings As DataView
        Get
            Return MyPersNoMappings
        End Get
    End Property
    ''' <summary>
    ''' Converts the properties row's ID to the enum, so it needs the wage licence.
    ''' </summary>
    Friend ReadOnly Property PersNoMappingMode As PersNoMappingModeValues
        Get
            Return WageProperties.PersNoMappingModeID
        End Get
    End Property
    Friend ReadOnly Property PersNoMappingsDeleteBeforeImport As Boolean
        Get
            Return WageProperties.PersMappTableDelete
        End Get
    End Property
    Friend Function GetModeOfEmploymentID(ModeOfEmploymentCode As Integer) As Integer
        Dim ReturnValue As Integer = -1
        Dim ZMode As NorroDex.tabModesOfEmploymentRow = Nothing

        ' Searches the whole table, not the deduplicated ModesOfEmployment list. With duplicate
        ' codes, the first row in table order wins, and -1 means no match.
        ZMode = (From MoDBMoeRow In MyConverter.ModesOfEmployment
               Where MoDBMoeRow.ModeOfEmploymentCode = ModeOfEmploymentCode).FirstOrDefault

        If ZMode IsNot Nothing Then
            ReturnValue = ZMode.ModeOfEmploymentID
        End If

        Return ReturnValue
    End Function
    Friend Function GetModeOfEmploymentDescription(ModeOfEmploymentID As Integer) As String
        Dim ReturnValue As String = ""
        ' An unknown ID returns "".
        Using MyView As New DataView(MyConverter.ModesOfEmployment, "ModeOfEmployMentID=" + ModeOfEmploymentID.ToString, "", DataViewRowState.CurrentRows)
            If MyView.Count > 0 Then
                ReturnValue = CType(MyView(0).Row, NorroDex.tabModesOfEmploymentRow).ModeOfEmploymentDescription
            End If
        End Using
        Return ReturnValue
    End Function
    Friend Function GetWageType(WageTypeID As Integer) As String
        Dim ReturnValue As String = ""
        ' An unknown WageTypeID returns "".
        Using MyView As New DataView(MyConverter.WageTypes, "WageTypeID=" + WageTypeID.ToString, "", DataViewRowState.CurrentRows)
            If MyView.Count > 0 Then
                ReturnValue = CType(MyView(0).Row, NorroDex.TabWageTypesRow).WageType
            End If
        End Using
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Returns True when no other mapping of this store uses PersNoImport, that is, when the
    ''' value is unique. A negative PersNoMappingID is treated as a mapping not yet
    ''' stored, so every mapping is compared. Otherwise the mapping itself is left out, so
    ''' saving it unchanged does not count as a duplicate.
    ''' </summary>
    Friend Function IsPersNoImportUnique(PersNoImport As Integer, PersNoMappingID As Integer) As Boolean
        Dim IsDuplicate As Boolean = False
        Dim MyFilter As String = ""
        If PersNoMappingID >= 0 Then
            MyFilter = "StoreID=" + MyStore.StoreID.ToString.Trim + " AND PersNoMappingID<>" + PersNoMappingID.ToString.Trim + "AND PersNoImport=" + PersNoImport.ToString.Trim
        Else
            MyFilter = "StoreID=" + MyStore.StoreID.ToString.Trim + " AND PersNoImport=" + PersNoImport.ToString.Trim
        End If
        ' CurrentRows leaves out rows that are marked deleted but not yet accepted, so such
        ' mappings are not counted as duplicates.
        Using MyView As New DataView(MyConverter.StoresPersonalMappings, MyFilter, "", DataViewRowState.CurrentRows)
            If MyView.Count >= 1 Then
                IsDuplicate = True
            End If
        End Using
        Return Not IsDuplicate
    End Function


End Class
