' Validates and queries one store's personnel-number mappings, wage templates and imported time
' data, and writes conversion protocol entries. Every lookup is scoped to MyStore.StoreID and
' reads tables held by MyConverter, mostly through DataViews built from string filters over
' current rows only. The template helpers walk WageTemplates and, for each template, the P-file
' fields returned by WageTemplateMapped_P_FileFields, matching on FieldShortName.
' HasPettyTemplates and Add_P_FileConversionProtocolMissingFiles build on GetWageTemplates.
' Add_P_FileConversionProtocolMissingFiles reports through Add_P_FileConversionProtocolEntry,
' which adds nothing when an identical entry already exists.
Option Strict Off
Option Explicit On

Imports GarriZa.Converter
Imports GarriZa.Tools


Partial Friend Class ToshibaTecWage

    'Festwerte der Zuordnung Sonderförmulare aus FFWIN

    Friend Function IsPersNoExportUnique(PersNoExport As Integer, PersNoMappingID As Integer) As Boolean

        ' The result starts as not unique and only becomes True when the filtered view finds no
        ' row.
        Dim isUnique As Boolean = False
        Dim Filter As String = ""

        ' A non-negative PersNoMappingID names an existing mapping, so that row is excluded and
        ' cannot collide with its own stored number. A negative ID checks against every row of the
        ' store. For example, store 5, mapping 12 and export 300 give "StoreID=5 AND
        ' PersNoMappingID<>12 AND PersNoExport=300".
        If PersNoMappingID >= 0 Then
            Filter = "StoreID=" & MyStore.StoreID.ToString.Trim _
                    & " AND PersNoMappingID<>" & PersNoMappingID.ToString.Trim _
                    & " AND PersNoExport=" & PersNoExport.ToString.Trim
        Else
            Filter = "StoreID=" & MyStore.StoreID.ToString.Trim _
                    & " AND PersNoExport=" & PersNoExport.ToString.Trim
        End If

        ' Only CurrentRows are counted, so rows deleted but not yet saved do not block reuse of a
        ' number. Any single match makes the number non-unique.
        Using PersNoMappingsView As New DataView(MyConverter.StoresPersonalMappings, Filter, "", DataViewRowState.CurrentRows)
            If PersNoMappingsView.Count = 0 Then
                isUnique = True
            End If
        End Using

        Return isUnique

    End Function

    ''' <summary>
    ''' Checks every row in PersNoMappings and marks each failing row with a column error and a row
    ''' error for display. The result is False if any row fails, and the summary message is shown at
    ''' most once, after the loop.
    ''' </summary>
    Friend Function IsPersNoMappingValid(fShowMsgErr As Boolean) As Boolean

        Dim IsValid As Boolean = True
        Dim ThisPersNoMappingRow As NorroDex.tabStorePersNoMappingRow
        Dim ThisPersNoMappingRowView As DataRowView
        Dim PersNoExport As Integer
        Dim ThisEntryIsValid As Boolean


        'Validierung ob die Admnummer eindeutig vorhanden ist
        For Each ThisPersNoMappingRowView In PersNoMappings
            ' The per-row flag is reset for each row, while IsValid accumulates across all rows
            ' and is never set back to True.
            ThisEntryIsValid = True
            ThisPersNoMappingRow = ThisPersNoMappingRowView.Row
            ' Errors from an earlier validation run are cleared first, so a row that is now
            ' correct loses its old markers.
            ThisPersNoMappingRow.ClearErrors()
            ' A row with a positive export number only gets the inclusive range check and then
            ' jumps past the mode checks. With bounds 1 and 999, 999 passes and 1000 fails.
            If ThisPersNoMappingRow.PersNoExport > 0 Then
                Try
                    PersNoExport = Convert.ToInt32(ThisPersNoMappingRow.PersNoExport)
                    If PersNoExport < MyConverter.WageSystemNoCircleLowerBound Or PersNoExport > MyConverter.WageSystemNoCircleUpperBound Then
                        ThisPersNoMappingRow.SetColumnError("PersNoExport", MyConverter.Messenger.Message(154).Text)
                        ThisPersNoMappingRow.RowError = MyConverter.Messenger.Message(156).Text
                        ThisEntryIsValid = False
                    End If
                Catch ex As Exception
                    ' A failed conversion marks the row invalid without a column error text; the
                    ' row error is still set at the label below.
                    ThisEntryIsValid = False
                    IsValid = False
                End Try
                ' This skips the mode checks, because a row that already has a number does not
                ' need one assigned.
                GoTo EntryHasBeenChecked
            End If
            ' This point is reached only when PersNoExport is zero or negative. Such a row is
            ' flagged in each listed mode unless it is marked Ignore, and the message depends on
            ' the mode. Modes that are not listed leave the row valid.
            If Not ThisPersNoMappingRow.Ignore Then
                Select Case PersNoMappingMode
                    Case PersNoMappingModeValues.PersNoMappAlways
                        ThisPersNoMappingRow.SetColumnError("PersNoExport", MyConverter.Messenger.Message(172).Text)
                        ThisEntryIsValid = False
                    Case PersNoMappingModeValues.PersNoMappNever
                        ' The message text is filled with the allowed range, for example "1 bis
                        ' 999" for bounds 1 and 999.
                        ThisPersNoMappingRow.SetColumnError("PersNoExport", MyConverter.Messenger.Message(161).Text(MyConverter.WageSystemNoCircleLowerBound.ToString & " bis " & MyConverter.WageSystemNoCircleUpperBound.ToString))
                        ThisEntryIsValid = False
                    Case PersNoMappingModeValues.PersNoMappWhenStoreNo
                        ThisPersNoMappingRow.SetColumnError("PersNoExport", MyConverter.Messenger.Message(172).Text)
                        ThisEntryIsValid = False

                    Case PersNoMappingModeValues.PersNoAutoMappLast3, PersNoMappingModeValues.PersNoAutoMappLast4, PersNoMappingModeValues.PersNoAutoMappLast5
                        ThisPersNoMappingRow.SetColumnError("PersNoExport", MyConverter.Messenger.Message(162).Text)
                        ThisEntryIsValid = False

                End Select
            End If
' Both paths meet here. An out-of-range row already received message 156 above, and setting it
' again changes nothing.
EntryHasBeenChecked:
            If Not ThisEntryIsValid Then
                ThisPersNoMappingRow.RowError = MyConverter.Messenger.Message(156).Text
                IsValid = False
            End If
        Next
        ' The summary message is optional, so callers can validate silently before deciding what
        ' to show.
        If Not IsValid Then
            If fShowMsgErr Then
                MyConverter.Messenger.Message(160).Show()
            End If
        End If
        Return IsValid
    End Function

    Friend ReadOnly Property HasMasterDataWithRemarks() As Boolean
        Get
            ' The row-state conditions come first and AndAlso stops early, so the fields of
            ' deleted rows, which would throw when read, are never accessed. The property is True
            ' when at least one N-file row of this store has non-blank Remarks.
            Return Aggregate StoreNFileRow In MyConverter.Stores_N_Files
                   Where StoreNFileRow.RowState <> DataRowState.Deleted _
                    AndAlso StoreNFileRow.RowState <> DataRowState.Detached _
                    AndAlso StoreNFileRow.StoreID = MyStore.StoreID _
                    AndAlso StoreNFileRow.Remarks.Trim.Length > 0 Into Any()
        End Get
    End Property

    Friend ReadOnly Property HasWageData() As Boolean
        Get
            Dim hasData As Boolean = False
            ' Any exception while reading WageData is swallowed and reported as no data.
            Try
                If Me.WageData IsNot Nothing AndAlso Me.WageData.Count > 0 Then
                    hasData = True
                End If
            Catch ex As Exception

            End Try
            Return hasData
        End Get
    End Property

    ''' <summary>
    ''' Reports, for the three petty field short names, whether templates exist and whether wage or
    ''' advance templates lack a mapping. HasPettyTemplate is True if any of the three kinds has at
    ''' least one template.
    ''' </summary>
    Friend Function HasPettyTemplates() As HasPettyTemplatesResult
        Dim result As New HasPettyTemplatesResult
        result.HasUnmappedWageTemplate = False
        result.HasUnmappedWageAdvanceTemplate = False
        result.HasCashDiffTemplate = False
        result.HasPettyTemplate = False
        Dim wageFieldsTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = GetWageTemplates(P_FileFieldDescrPettyWage)
        If wageFieldsTemplates IsNot Nothing AndAlso
            wageFieldsTemplates.Count > 0 Then
            ' The flag is first assumed unmapped and is cleared only if a mapped row exists.
            result.HasUnmappedWageTemplate = True
            ' The mapping check is store-wide and not per template: one current row with
            ' IsWageMapped=True clears the flag for all petty-wage templates.
            Using filteredWageDetails As New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" & MyStore.StoreID.ToString & " AND IsWageMapped=True", "", DataViewRowState.CurrentRows)
                If filteredWageDetails IsNot Nothing AndAlso filteredWageDetails.Count > 0 Then
                    result.HasUnmappedWageTemplate = False
                End If
            End Using
            result.HasPettyTemplate = True
        End If
        Dim wageAdvanceTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = GetWageTemplates(P_FileFieldDescrPettyAdvance)
        If wageAdvanceTemplates IsNot Nothing AndAlso
            wageAdvanceTemplates.Count > 0 Then
            ' This follows the same rule as the wage case above, but uses IsWageAdvanceMapped.
            Using filteredWageAdvanceDetails As New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" & MyStore.StoreID.ToString & " AND IsWageAdvanceMapped=True", "", DataViewRowState.CurrentRows)
                result.HasUnmappedWageAdvanceTemplate = True
                If filteredWageAdvanceDetails IsNot Nothing AndAlso filteredWageAdvanceDetails.Count > 0 Then
                    result.HasUnmappedWageAdvanceTemplate = False
                End If
            End Using
            result.HasPettyTemplate = True
        End If
        Dim cashDiffTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = GetWageTemplates(P_FileFieldDescrPettyCashDiff)
        If cashDiffTemplates IsNot Nothing AndAlso
            cashDiffTemplates.Count > 0 Then
            ' Cash-difference templates are only counted; no mapping is checked for them.
            result.HasCashDiffTemplate = True
            result.HasPettyTemplate = True
        End If
        Return result
    End Function

    ''' <summary>
    ''' Returns True for the first template in MyWageTemplates whose trimmed BSNo equals BsNo, whose
    ''' LANo matches and which has NeedDate set. If BsNo is blank and LANo is not positive, no
    ''' search is made and the result is False.
    ''' </summary>
    Friend Function TemplateNeedsDate(BsNo As String, LANo As Integer) As Boolean
        Dim result As Boolean = False
        If BsNo.Trim.Length > 0 Or LANo > 0 Then
            If MyWageTemplates IsNot Nothing Then
                For Each wageTemplateRowView As DataRowView In MyWageTemplates
                    Dim wageTemplateRow As NorroDex.tabStoreWageTemplatesRow = wageTemplateRowView.Row
                    If wageTemplateRow.BSNo.Trim = BsNo And wageTemplateRow.LANo = LANo Then
                        If wageTemplateRow.NeedDate Then
                            result = True
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
        Return result
    End Function

    Friend ReadOnly Property Has_P_FileData As Boolean
        Get
            Dim myReturn As Boolean = False
            ' The property is True when the P_File_Data view has at least one row; Has_N_FileData
            ' below does the same for N_File_Data.
            If P_File_Data.Count > 0 Then
                myReturn = True
            End If
            Return myReturn
        End Get
    End Property

    Friend ReadOnly Property Has_N_FileData As Boolean
        Get
            Dim myReturn As Boolean = False
            If N_File_Data.Count > 0 Then
                myReturn = True
            End If
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' Looks up a template by its primary key and returns Nothing when it is unknown or belongs to
    ''' another store, so callers cannot tell those two cases apart.
    ''' </summary>
    Friend Function GetWageTemplate(WageTemplateID As Integer) As NorroDex.tabStoreWageTemplatesRow

        Dim currentWageTemplate As NorroDex.tabStoreWageTemplatesRow
        currentWageTemplate = Nothing
        currentWageTemplate = MyConverter.StoresWageTemplates.FindByWageTemplateID(WageTemplateID)
        If currentWageTemplate IsNot Nothing Then
            If currentWageTemplate.StoreID <> MyStore.StoreID Then
                currentWageTemplate = Nothing
            End If
        End If
        Return currentWageTemplate

    End Function

    ''' <summary>
    ''' The result is written to the function name and is always a new list, possibly empty, never
    ''' Nothing. Templates keep the order of the WageTemplates view.
    ''' </summary>
    Friend Function GetWageTemplates(FieldShortName As String) As List(Of NorroDex.tabStoreWageTemplatesRow)

        GetWageTemplates = New List(Of NorroDex.tabStoreWageTemplatesRow)
        Dim CurrentTemplateView As DataView
        For Each WageTemplateRowView As DataRowView In WageTemplates
            Dim WageTemplateRow As NorroDex.tabStoreWageTemplatesRow = WageTemplateRowView.Row
            CurrentTemplateView = WageTemplateMapped_P_FileFields(WageTemplateRow.WageTemplateID)
            For Each CurrentFieldRowView As DataRowView In CurrentTemplateView
                Dim CurrentFieldRow As NorroDex.tab_P_FileFieldsRow = CurrentFieldRowView.Row
                ' A template is added once for each matching mapped field, so a template mapping
                ' the same short name twice appears twice.
                If CurrentFieldRow.FieldShortName = FieldShortName Then
                    GetWageTemplates.Add(WageTemplateRow)
                End If
            Next
        Next
    End Function

    Friend ReadOnly Property WageTemplatesNeedEntryDate() As Boolean
        Get
            Dim myReturn As Boolean = False
            For Each CurrentRowView As DataRowView In WageTemplates
                Dim CurrentRow As NorroDex.tabStoreWageTemplatesRow = CurrentRowView.Row
                ' The property is True as soon as one template's ValidFromEntryDate differs from
                ' its type's default value.
                If CurrentRow.ValidFromEntryDate <> Nothing Then
                    myReturn = True
                    Exit For
                End If
            Next
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' Collects templates mapped to the presence-days field, with one entry per matching field, in
    ''' WageTemplates order.
    ''' </summary>
    Friend ReadOnly Property GetPrecenceDayTemplates() As List(Of NorroDex.tabStoreWageTemplatesRow)
        Get
            Dim myReturn As New List(Of NorroDex.tabStoreWageTemplatesRow)
            Dim myWageTemplates As DataView
            myWageTemplates = WageTemplates
            For Each myWageTemplateView As DataRowView In myWageTemplates
                Dim myWageTemplate As NorroDex.tabStoreWageTemplatesRow
                myWageTemplate = myWageTemplateView.Row
                Dim Template_P_FileFields As DataView
                Template_P_FileFields = WageTemplateMapped_P_FileFields(myWageTemplate.WageTemplateID)
                For Each Template_P_FileFieldView As DataRowView In Template_P_FileFields
                    Dim Template_P_FileField As NorroDex.tab_P_FileFieldsRow
                    Template_P_FileField = Template_P_FileFieldView.Row
                    If Template_P_FileField.FieldShortName = P_FileFieldPresenceDays.ToString Then
                        myReturn.Add(myWageTemplate)
                    End If
                Next
            Next
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' This walks the templates exactly as the presence-days property does, but matches the
    ''' payroll-days field.
    ''' </summary>
    Friend ReadOnly Property GetPayrollDayTemplates() As List(Of NorroDex.tabStoreWageTemplatesRow)
        Get
            Dim myReturn As New List(Of NorroDex.tabStoreWageTemplatesRow)
            Dim myWageTemplates As DataView
            myWageTemplates = WageTemplates
            For Each myWageTemplateView As DataRowView In myWageTemplates
                Dim myWageTemplate As NorroDex.tabStoreWageTemplatesRow
                myWageTemplate = myWageTemplateView.Row
                Dim Template_P_FileFields As DataView
                Template_P_FileFields = WageTemplateMapped_P_FileFields(myWageTemplate.WageTemplateID)
                For Each Template_P_FileFieldView As DataRowView In Template_P_FileFields
                    Dim Template_P_FileField As NorroDex.tab_P_FileFieldsRow
                    Template_P_FileField = Template_P_FileFieldView.Row
                    If Template_P_FileField.FieldShortName = P_FileFieldPayrollDays.ToString Then
                        myReturn.Add(myWageTemplate)
                    End If
                Next
            Next
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' This walks the templates exactly as the presence-days property does, but matches the
    ''' overtime-hours field.
    ''' </summary>
    Friend ReadOnly Property GetOvertTimeHoursTemplates() As List(Of NorroDex.tabStoreWageTemplatesRow)
        Get
            Dim myReturn As New List(Of NorroDex.tabStoreWageTemplatesRow)
            Dim myWageTemplates As DataView
            myWageTemplates = WageTemplates
            For Each myWageTemplateView As DataRowView In myWageTemplates
                Dim myWageTemplate As NorroDex.tabStoreWageTemplatesRow
                myWageTemplate = myWageTemplateView.Row
                Dim Template_P_FileFields As DataView
                Template_P_FileFields = WageTemplateMapped_P_FileFields(myWageTemplate.WageTemplateID)
                For Each Template_P_FileFieldView As DataRowView In Template_P_FileFields
                    Dim Template_P_FileField As NorroDex.tab_P_FileFieldsRow
                    Template_P_FileField = Template_P_FileFieldView.Row
                    If Template_P_FileField.FieldShortName = P_FileFieldOverTimeHours.ToString Then
                        myReturn.Add(myWageTemplate)
                    End If
                Next
            Next
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' A template is included only when its first mapped field qualifies. Once the flag is True it
    ''' is never reset by a later non-qualifying field, only by the night or holiday-advance field
    ''' names. Templates with no mapped fields are excluded.
    ''' </summary>
    Friend ReadOnly Property GetSumableTemplates() As List(Of NorroDex.tabStoreWageTemplatesRow)
        Get
            Dim myReturn As New List(Of NorroDex.tabStoreWageTemplatesRow)
            Dim myWageTemplates As DataView
            myWageTemplates = WageTemplates
            For Each myWageTemplateView As DataRowView In myWageTemplates
                Dim AddThisTemplate As Boolean
                AddThisTemplate = False
                Dim myWageTemplate As NorroDex.tabStoreWageTemplatesRow
                myWageTemplate = myWageTemplateView.Row
                Dim Template_P_FileFields As DataView
                Template_P_FileFields = WageTemplateMapped_P_FileFields(myWageTemplate.WageTemplateID)
                For Each Template_P_FileFieldView As DataRowView In Template_P_FileFields
                    Dim Template_P_FileField As NorroDex.tab_P_FileFieldsRow
                    Template_P_FileField = Template_P_FileFieldView.Row
                    ' A full-day field qualifies only if the template converts days to hours; a
                    ' non-full-day field qualifies if the field allows hours to be changed into
                    ' days. Both operands of And are always evaluated.
                    If Template_P_FileField.IsFullDay And myWageTemplate.ChangeDaysToHours = True Then
                        AddThisTemplate = True
                    End If
                    If Template_P_FileField.IsFullDay = False And Template_P_FileField.ChangeHoursInDaysAllowed Then
                        AddThisTemplate = True
                    End If
                    ' If the first field fails, the loop stops with False. For fields [qualifying,
                    ' non-qualifying] the template is added; for [non-qualifying, qualifying] it
                    ' is not.
                    If Not AddThisTemplate Then
                        Exit For
                    End If
                    ' Either of these field names excludes the template, even when it is the first
                    ' field and it qualified.
                    If Template_P_FileField.FieldShortName = P_FileFieldDescrWorkNight Or Template_P_FileField.FieldShortName = P_FileFieldDescrWorkHolidayAdv Then
                        AddThisTemplate = False
                        Exit For
                    End If
                Next
                If AddThisTemplate Then
                    myReturn.Add(myWageTemplate)
                End If
            Next
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' Sums the hours columns over the whole P_File_Data table, not the view, for this store and
    ''' staff number, and returns working hours minus public-holiday hours minus night hours. For
    ''' example, 40 - 8 - 5 gives 27.
    ''' </summary>
    Friend Function Get_12_6_ControlSum(CoworkerID As Integer) As Decimal

        Dim CalculatedWorkingHours As Decimal

        Dim AllValuesAvailable As Boolean = True

        Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString _
                                & " AND StaffNumber=" & CoworkerID.ToString

        Dim StoredWorkingHours As Decimal = 0
        Try
            ' Compute returns DBNull when no row matches or all values are null. Converting that
            ' to Decimal throws, which lands in the Catch and marks the value as unavailable.
            StoredWorkingHours = Me.P_File_Data.Table.Compute("Sum(WorkingHours)", filter:=Filter)
        Catch ex As Exception
            AllValuesAvailable = False
        End Try

        Dim PublicHolidayHours As Decimal = 0
        Try
            PublicHolidayHours = Me.P_File_Data.Table.Compute("Sum(PublicHolidayHours)", filter:=Filter)
        Catch ex As Exception
            AllValuesAvailable = False
        End Try

        Dim NightTimeHours As Decimal = 0
        Try
            NightTimeHours = Me.P_File_Data.Table.Compute("Sum(NightTimeHours)", filter:=Filter)
        Catch ex As Exception
            AllValuesAvailable = False
        End Try

        ' If any of the three sums failed, the method throws instead of returning a partial
        ' difference, so callers must handle the exception.
        If AllValuesAvailable Then
            CalculatedWorkingHours = StoredWorkingHours - PublicHolidayHours - NightTimeHours
            Return CalculatedWorkingHours
        Else
            Throw New ArgumentNullException("Fehler, mindestens ein Stundenwert konnte nicht ermittelt werden!")
        End If

    End Function

    Friend ReadOnly Property HasUnbooked_P_FileData As Boolean
        Get
            Dim myReturn As Boolean = False
            ' The property is True if any current P-file row of this store has all four booked
            ' counters at zero. A row with any non-zero counter counts as booked.
            Using UnbookedView As New DataView(MyConverter.Stores_P_Files, "StoreID=" & MyStore.StoreID.ToString _
                                               & " AND WorkingHoursBookedCounter=0" _
                                               & " AND NightHoursBookedCounter=0" _
                                               & " AND PublicHolidayHoursBookedCounter=0" _
                                               & " AND DaysBookedCounter=0", "", DataViewRowState.CurrentRows)
                If UnbookedView.Count > 0 Then
                    myReturn = True
                End If
            End Using
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' Adds one protocol row keyed by store, P_FileID, the A, K and L file IDs and MessageID. If a
    ''' current row with the same key already exists, nothing is added, so repeated calls do not
    ''' duplicate an entry.
    ''' </summary>
    Private Sub Add_P_FileConversionProtocolEntry(TableName As String, P_FileID As Integer, PettyCashEntry As ToshibaTecPettyCash.PettyCashEntry, MessageID As Integer, Entry As String)


        Dim myLFileID As Integer = -1
        Dim myKFileID As Integer = -1
        Dim myAFileID As Integer = -1

        ' Without a non-empty petty cash entry, all three file IDs stay -1, which is also the
        ' value the key filter then looks for.
        If Not PettyCashEntry.IsEmpty Then
            myAFileID = PettyCashEntry.AFileID
            myKFileID = PettyCashEntry.KFileID
            myLFileID = PettyCashEntry.LFileID
        End If

        Dim ProtocolEntryFilter As String = "StoreID=" & MyStore.StoreID.ToString _
                                      & " AND P_FileID=" & P_FileID.ToString _
                                      & " AND A_FileID=" & myAFileID.ToString _
                                      & " AND K_FileID=" & myKFileID.ToString _
                                      & " AND L_FileID=" & myLFileID.ToString _
                                      & " AND MessageID=" & MessageID.ToString

        Using Stores_P_File_ConversionProtocolView As New DataView(MyConverter.Stores_P_Files_ConversionProtcols, ProtocolEntryFilter, "", DataViewRowState.CurrentRows)
            If Stores_P_File_ConversionProtocolView.Count = 0 Then
                Dim Stores_P_File_ConversionProtocol As NorroDex.tabStore_P_File_ConversionProtocolDataTable
                Stores_P_File_ConversionProtocol = MyConverter.Stores_P_Files_ConversionProtcols
                Dim Stores_P_File_ConversionProtocolRow As NorroDex.tabStore_P_File_ConversionProtocolRow
                Stores_P_File_ConversionProtocolRow = Stores_P_File_ConversionProtocol.NewtabStore_P_File_ConversionProtocolRow
                Stores_P_File_ConversionProtocolRow.StoreID = MyStore.StoreID
                Stores_P_File_ConversionProtocolRow.P_FileID = P_FileID
                Stores_P_File_ConversionProtocolRow.K_FileID = myKFileID
                Stores_P_File_ConversionProtocolRow.A_FileID = myAFileID
                Stores_P_File_ConversionProtocolRow.L_FileID = myLFileID
                Stores_P_File_ConversionProtocolRow.MessageID = MessageID
                Stores_P_File_ConversionProtocolRow.DataTableName = TableName
                Stores_P_File_ConversionProtocolRow.ProtocolText = Entry
                Stores_P_File_ConversionProtocol.Rows.Add(Stores_P_File_ConversionProtocolRow)
                ' AcceptChanges marks the new row as Unchanged. It also commits every other
                ' pending change in this table, so change-based saving will no longer see them as
                ' added or modified.
                Stores_P_File_ConversionProtocol.AcceptChanges()
                Stores_P_File_ConversionProtocol.Dispose()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Runs only when petty files are needed. The K-file check runs when VersionCompare returns -1
    ''' against "2.8.1", and the L-file and cash-difference checks run when it returns 0 or more.
    ''' Every entry uses P_FileID -1 and no petty cash entry.
    ''' </summary>
    Private Sub Add_P_FileConversionProtocolMissingFiles(WageTableName As String, PettyFilesNeeded As Boolean)

        If PettyFilesNeeded Then
            ' A single missing-file row of the K type for the store is enough to add message
            ' 502545.
            If VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") = -1 Then
                Dim stramtHasKFiles As String = "StoreID=" & MyStore.StoreID.ToString _
                                                & " AND MissingFileType=" & Convert.ToInt32(StoreMissingFileTypeValues.Eintrag_K_File).ToString
                Using CheckAmtKFilesView As New DataView(MyConverter.StoresMissingFiles, stramtHasKFiles, "", DataViewRowState.CurrentRows)
                    If CheckAmtKFilesView.Count > 0 Then
                        Add_P_FileConversionProtocolEntry(WageTableName, -1, Nothing, 502545, MyConverter.Messenger.Message(502545).Text)
                    End If
                End Using
            End If
            If VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then

                Dim amtHasLFiles As Boolean = False
                ' The L-file check is made only if a current mapping has an L-file payment type
                ' other than -1 and is wage- or advance-mapped.
                Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString & " AND L_FilePaymentTypeID<>" & (-1).ToString & " AND (IsWageMapped=True OR IsWageAdvanceMapped=True)"
                Using LFileView As New DataView(MyConverter.StoresWagePettyMappings, Filter, "", DataViewRowState.CurrentRows)
                    If LFileView.Count > 0 Then
                        amtHasLFiles = True
                    End If
                End Using
                If amtHasLFiles Then
                    Dim strAmtHasLFiles As String = "StoreID=" & MyStore.StoreID.ToString _
                                                    & " AND MissingFileType=" & Convert.ToInt32(StoreMissingFileTypeValues.Eintrag_L_File).ToString
                    Using CheckAmtLFilesView As New DataView(MyConverter.StoresMissingFiles, strAmtHasLFiles, "", DataViewRowState.CurrentRows)
                        If CheckAmtLFilesView.Count > 0 Then
                            Add_P_FileConversionProtocolEntry(WageTableName, -1, Nothing, 502546, MyConverter.Messenger.Message(502546).Text)
                        End If
                    End Using
                End If

                Dim amtHasUnassignedPettyMissingFiles As Boolean = False
                Dim CashDiffTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = GetWageTemplates(P_FileFieldDescrPettyCashDiff)
                ' GetWageTemplates always returns a list, so only its count matters here.
                If CashDiffTemplates.Count > 0 Then
                    amtHasUnassignedPettyMissingFiles = True
                End If
                If amtHasUnassignedPettyMissingFiles Then
                    Dim strAmtGotUnassignedMissingFiles As String = "StoreID=" & MyStore.StoreID.ToString _
                                                                    & " AND MissingFileType=" & Convert.ToInt32(StoreMissingFileTypeValues.Eintrag_Handkasse_prüfen).ToString
                    Using CheckGotPettyMissingFilesView As New DataView(MyConverter.StoresMissingFiles, strAmtGotUnassignedMissingFiles, "", DataViewRowState.CurrentRows)
                        Dim MissingFiles As String = ""
                        If CheckGotPettyMissingFilesView IsNot Nothing Then
                            If CheckGotPettyMissingFilesView.Count > 0 Then
                                For Each MissingFileView As DataRowView In CheckGotPettyMissingFilesView
                                    Dim MissingFileRow As NorroDex.tabStoreMissingFilesRow = MissingFileView.Row
                                    ' Entries are joined by line breaks, with none before the
                                    ' first or after the last.
                                    If MissingFiles.Length > 0 Then
                                        MissingFiles &= vbNewLine
                                    End If
                                    MissingFiles &= MissingFileRow.MissingFileName
                                    ' Each name is padded to 20 characters before the date, so a
                                    ' 12-character name gets 8 spaces and the dates line up in a
                                    ' column.
                                    MissingFiles &= Space(20 - (MissingFileRow.MissingFileName.Length))
                                    MissingFiles &= Format(Convert.ToDateTime(MissingFileRow.Day), "dd.MM.yyyy")
                                Next
                            End If
                        End If
                        ' The message is added only when at least one missing file was listed, and
                        ' the list is inserted into its text.
                        If MissingFiles.Length > 0 Then
                            Add_P_FileConversionProtocolEntry(WageTableName, -1, Nothing, 502547, MyConverter.Messenger.Message(502547).Text(MissingFiles))
                        End If
                    End Using
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets every row in WageData for manual input. The identity and personnel columns keep their
    ''' values, Remarks becomes empty, NeedsRework becomes False, Date receives currentDate, and
    ''' every other column is set to 0.
    ''' </summary>
    Friend Sub ClearForManualInput()

        Dim currentDate As Date
        For Each WageDataRowView As DataRowView In WageData
            Dim WageDataRow As DataRow = WageDataRowView.Row
            For Each WageDataColumn As DataColumn In WageDataRow.Table.Columns
                Select Case WageDataColumn.ColumnName
                    Case "WageDataID", "StoreID", "PersNoImport", "AlternateMandateNo", "PersNoExport", "Name"
                        'do nothing
                    Case "Remarks"
                        WageDataRow.Item(WageDataColumn.ColumnName) = ""
                    Case "NeedsRework"
                        WageDataRow.Item(WageDataColumn.ColumnName) = False
                    Case "Date"
                        WageDataRow.Item(WageDataColumn.ColumnName) = currentDate
                    Case Else
                        ' Every column not named above gets 0, so a newly added column is zeroed
                        ' unless it is given its own Case here.
                        WageDataRow.Item(WageDataColumn.ColumnName) = 0
                End Select
            Next
        Next

    End Sub

End Class
