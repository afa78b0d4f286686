' Clears, deletes and copies a store's wage settings, which are held as rows in typed tables
' reached through MyConverter and through filtered DataViews on this class, and answers lookups
' against the P-file field catalogue. ClearData and ClearForSystemChange reset different subsets
' of these rows, Delete removes all of them, and CopyWageTemplates calls ClearData before it
' rebuilds a destination store's templates, petty-cash mappings and properties from a source
' store. Deletions here are mostly followed by AcceptChanges, so they are committed in memory at
' once instead of being left as pending deletes in the DataSet. The lookup helpers return an empty
' value, Nothing or -1 when no field matches.
Imports dekodiUniversal

Partial Friend Class ToshibaTecWage

#Region "Class variables"

#End Region

#Region "Constants"

#End Region


#Region "Class functions"


    ''' <summary>
    ''' Resets the wage state before a new import or export. With OnlyExport = True, only
    ''' export-related data is cleared: the wage data table, the column mappings, the conversion
    ''' protocol, the booked counters, the petty-cash flags and the export log. Without the wage
    ''' licence nothing at all is touched.
    ''' </summary>
    Friend Sub ClearData(ByVal OnlyExport As Boolean)

        If MyConverter.Licence.WageLicence = False Then Exit Sub

        ' Only a full clear leaves manual mode and drops the imported P-file and N-file rows. The
        ' person-number mappings are dropped only when the delete-before-import setting is on.
        If OnlyExport = False Then
            MyWageProperties.IsInManualMode = False
            MyWageProperties.AcceptChanges()

            For Each drv As DataRowView In P_File_Data
                drv.Row.Delete()
            Next
            ' AcceptChanges on the store-wide tables makes the deleted rows leave those tables
            ' now, rather than remaining as deletions to be written later.
            MyConverter.Stores_P_Files.AcceptChanges()

            For Each drv As DataRowView In N_File_Data
                drv.Row.Delete()
            Next
            MyConverter.Stores_N_Files.AcceptChanges()

            If PersNoMappingsDeleteBeforeImport Then
                ClearPersNoMapping()
            End If
        End If

        'remove dataset also from dataset!
        Try
            MyConverter.WageDataSet.Tables.Remove(WageData.Table.TableName)
        Catch ex As Exception

        End Try

        For Each drv As DataRowView In WageDataTemplateColumnMappings
            drv.Row.Delete()

        Next
        WageDataTemplateColumnMappings.Table.AcceptChanges()

        For Each drv As DataRowView In P_FileDataConversionProtocol
            drv.Row.Delete()
        Next
        P_FileDataConversionProtocol.Table.AcceptChanges()

        ' Each P-file row still in view gets its four booked counters set to zero, and the reset
        ' is accepted so the rows are not marked as modified.
        If Not P_File_Data Is Nothing Then
            For Each drv As DataRowView In P_File_Data
                Dim myP_FileData As NorroDex.tabStore_P_FileRow = drv.Row
                myP_FileData.DaysBookedCounter = 0
                myP_FileData.WorkingHoursBookedCounter = 0
                myP_FileData.NightHoursBookedCounter = 0
                myP_FileData.PublicHolidayHoursBookedCounter = 0
            Next
            P_File_Data.Table.AcceptChanges()
        End If

        ' The arguments are passed positionally to ResetFlags, whose parameter meanings are
        ' defined in that method.
        MyStore.ToshibaTec.PettyCash.ResetFlags(False, True)

        ClearExportLog()

    End Sub

    ''' <summary>
    ''' Deletes only the mappings whose Ignore flag is False, so rows marked Ignore survive the
    ''' clear. Nothing is deleted when PersNoMappingsDeleteBeforeImport is off, but AcceptChanges
    ''' still runs on the table.
    ''' </summary>
    Friend Sub ClearPersNoMapping()

        If PersNoMappingsDeleteBeforeImport Then
            For Each drv As DataRowView In PersNoMappings
                Dim myPersNoMapping As NorroDex.tabStorePersNoMappingRow = drv.Row
                If myPersNoMapping.Ignore = False Then drv.Row.Delete()
            Next
        End If

        PersNoMappings.Table.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Blanks the fields of the existing export-log row in place rather than deleting the row, so
    ''' ExportLog keeps pointing at the same row afterwards. It does nothing when there is no
    ''' export-log row.
    ''' </summary>
    Friend Sub ClearExportLog()

        If Not ExportLog Is Nothing Then
            With ExportLog
                .PeriodYear = 0
                .PeriodMonth = 0
                .ExportDate = Nothing
                .ExportedValuesCount = 0
                .ExportFileName = ""
                .ExportIniFileName = ""
            End With
        End If

    End Sub

    ''' <summary>
    ''' Used when the wage system changes. It drops every column mapping, every template field
    ''' mapping, every mode-of-employment mapping and every person-number mapping, including those
    ''' marked Ignore, which ClearPersNoMapping keeps. It also drops the conversion protocol rows,
    ''' clears the export log and removes the wage data table. Wage properties and P-file and N-file
    ''' data are left as they are.
    ''' </summary>
    Friend Sub ClearForSystemChange()

        For Each drv As DataRowView In WageDataTemplateColumnMappings
            Dim myMapping As NorroDex.tabStoreWageDataTemplateColumnMappingRow = drv.Row
            myMapping.Delete()
        Next
        WageDataTemplateColumnMappings.Table.AcceptChanges()

        For Each drv As DataRowView In WageTemplate_P_FileFieldsMappings
            Dim myMapping As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = drv.Row
            myMapping.Delete()

        Next
        WageTemplate_P_FileFieldsMappings.Table.AcceptChanges()

        For Each drv As DataRowView In WageTemplateModeOfEmploymentMappings
            Dim myMapping As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = drv.Row
            myMapping.Delete()

        Next
        WageTemplateModeOfEmploymentMappings.Table.AcceptChanges()

        For Each drv As DataRowView In PersNoMappings
            Dim myMapping As NorroDex.tabStorePersNoMappingRow = drv.Row
            myMapping.Delete()

        Next
        PersNoMappings.Table.AcceptChanges()

        For Each drv As DataRowView In P_FileDataConversionProtocol
            Dim myMapping As NorroDex.tabStore_P_File_ConversionProtocolRow = drv.Row
            myMapping.Delete()

        Next

        ClearExportLog()

        ' The table object itself is removed, with no Try around it, so this step relies on the
        ' WageData check just above.
        If Not WageData Is Nothing Then
            MyConverter.WageDataSet.Tables.Remove(WageData.Table)
            MyConverter.WageDataSet.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Removes every wage-related row for the store: the properties row, all mapping views, the
    ''' P-file and N-file data, the conversion protocol and the export log. Each step is guarded by
    ''' its own Nothing check, so a store with only some of these parts set up is still deleted as
    ''' far as possible.
    ''' </summary>
    Friend Sub Delete()

        Dim mydatatable As String
        If Not WageProperties Is Nothing Then
            ' The table name is captured first, and AcceptChanges is then run on the table of that
            ' name in MyConverter.Dataset, which commits the deletion of the properties row.
            mydatatable = WageProperties.Table.TableName
            WageProperties.Delete()
            MyConverter.Dataset.Tables(mydatatable).AcceptChanges()
        End If

        If Not WageDataTemplateColumnMappings Is Nothing Then
            For Each drv As DataRowView In WageDataTemplateColumnMappings
                Dim myMapping As NorroDex.tabStoreWageDataTemplateColumnMappingRow = drv.Row
                myMapping.Delete()
            Next
            WageDataTemplateColumnMappings.Table.AcceptChanges()
        End If

        If Not WageTemplate_P_FileFieldsMappings Is Nothing Then
            For Each drv As DataRowView In WageTemplate_P_FileFieldsMappings
                Dim myMapping As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = drv.Row
                myMapping.Delete()
            Next
            WageTemplate_P_FileFieldsMappings.Table.AcceptChanges()
        End If

        If Not WageTemplateModeOfEmploymentMappings Is Nothing Then
            For Each drv As DataRowView In WageTemplateModeOfEmploymentMappings
                Dim myMapping As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = drv.Row
                myMapping.Delete()
            Next
            WageTemplateModeOfEmploymentMappings.Table.AcceptChanges()
        End If

        If Not PersNoMappings Is Nothing Then
            For Each drv As DataRowView In PersNoMappings
                Dim myMapping As NorroDex.tabStorePersNoMappingRow = drv.Row
                myMapping.Delete()
            Next
            PersNoMappings.Table.AcceptChanges()
        End If

        If Not P_File_Data Is Nothing Then
            For Each drv As DataRowView In P_File_Data
                Dim myMapping As NorroDex.tabStore_P_FileRow = drv.Row
                myMapping.Delete()
            Next
            P_File_Data.Table.AcceptChanges()
        End If

        If Not N_File_Data Is Nothing Then
            For Each drv As DataRowView In N_File_Data
                Dim myMapping As NorroDex.tabStore_N_FileRow = drv.Row
                myMapping.Delete()
            Next
            N_File_Data.Table.AcceptChanges()
        End If

        If Not P_FileDataConversionProtocol Is Nothing Then
            For Each drv As DataRowView In P_FileDataConversionProtocol
                Dim myMapping As NorroDex.tabStore_P_File_ConversionProtocolRow = drv.Row
                myMapping.Delete()
            Next
            P_FileDataConversionProtocol.Table.AcceptChanges()
        End If

        If Not ExportLog Is Nothing Then
            Dim Mytable As String = ExportLog.Table.TableName
            ExportLog.Delete()
            MyConverter.Dataset.Tables(Mytable).AcceptChanges()
        End If


        ' The wage data table is dropped from WageDataSet entirely rather than emptied.
        If Not WageData Is Nothing Then
            MyConverter.WageDataSet.Tables.Remove(WageData.Table)
            MyConverter.WageDataSet.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Exposes the row held in MyExportLog, which may be Nothing. ClearExportLog and Delete both
    ''' check for that case.
    ''' </summary>
    Friend ReadOnly Property ExportLog As NorroDex.tabStoreWageExportLogRow
        Get
            Return MyExportLog
        End Get
    End Property

    ''' <summary>
    ''' Builds the name of the per-store wage data table as "tab" plus the store number plus
    ''' "WageData", followed by a suffix for one of three recognized wage-system groups. For
    ''' example, store 12 gives "tab12WageData" plus the group suffix. If the store number is zero
    ''' or less, the prefix is empty and only the suffix is returned, and an unrecognized wage
    ''' system gets no suffix.
    ''' </summary>
    Friend Function GetWageTableName() As String

        Dim WageTableName As String = ""

        If MyStore.StoreNo > 0 Then
            WageTableName = "tab" & MyStore.StoreNo.ToString.Trim & "WageData"
        End If

        Select Case MyConverter.WageSystem
            Case "Datev Lohn & Gehalt", "Datev Lodas"
                WageTableName = WageTableName & "Datev"
            Case "SBS-Windows-Lohn"
                WageTableName = WageTableName & "SBS"
            Case "Addison"
                WageTableName = WageTableName & "Addison"
        End Select

        Return WageTableName

    End Function

    ''' <summary>
    ''' Tests for a "Date" column by probing it. The DataColumnCollection indexer returns Nothing
    ''' for an unknown name, so reading ColumnName then throws and the result stays False. A missing
    ''' WageData also throws, and also gives False.
    ''' </summary>
    Friend ReadOnly Property WageDataHasDateColumn() As Boolean
        Get
            Dim HasDateColumn As Boolean = False
            Try
                Dim s As String = WageData.Table.Columns("Date").ColumnName
                HasDateColumn = True
            Catch ex As Exception

            End Try
            Return HasDateColumn
        End Get
    End Property

    ''' <summary>
    ''' Replaces the destination store's wage templates, petty-cash mappings and wage properties
    ''' with copies from the source store, and returns the number of templates copied. UserAbort is
    ''' never set to True here. The order matters: each template is added before its child mappings
    ''' so that the child rows can use its newly generated ID.
    ''' </summary>
    Friend Function CopyWageTemplates(ByVal SourceStoreNo As Integer, _
                                      ByVal DestStoreNo As Integer) As CopyWageTemplatesResult

        Dim myResult As New CopyWageTemplatesResult()
        myResult.CopiesCount = 0
        myResult.UserAbort = False


        Dim CopiesCount As Integer = 0
        Dim SourceStoreID As Integer = MyStore.GetStoreID(SourceStoreNo)
        Dim DestStoreID As Integer = MyStore.GetStoreID(DestStoreNo)

        ' Commits any pending changes to the template table before the copy starts.
        WageTemplates.Table.AcceptChanges()

        'Check FFWin version both Stores must be same
        Dim StoreFFWINVersion As String = MyStore.ToshibaTec.FFWINVersion
        ' Compares the version field of the source store's properties row with the current
        ' store's, and throws before anything is modified if they differ.
        Using myStoreData As New DataView(MyConverter.StoresProperties, "StoreID=" & SourceStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)

            Dim myStoreRow As NorroDex.tabStorePropertiesRow = myStoreData.Item(0).Row
            If myStoreRow.FFWINVersion <> StoreFFWINVersion Then
                Throw New ApplicationException("Stores haben unterschiedliche FFWIN-Versionen! " &
                                               "Kopiervorgang wird abgebrochen.")

            End If

        End Using

        'Clear Wage Data of origin store (maybe different wages?)
        ClearData(OnlyExport:=False)

        'First - remove all templates from destinationstore

        Using myWageTemplates As New DataView(MyConverter.StoresWageTemplates, "StoreID=" & DestStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)
            ' These deletions are not followed by AcceptChanges, so the destination's old
            ' templates and petty mappings stay in the tables as rows marked Deleted.
            For Each drv As DataRowView In myWageTemplates
                drv.Delete()
            Next

        End Using


        Using myPettyMappings As New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" & DestStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)
            For Each drv As DataRowView In myPettyMappings
                drv.Delete()
            Next

        End Using

        'Copy Properties
        Using myDestWageProperties As New DataView(MyConverter.StoresWageProperties, "StoreID=" & DestStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)
            Using mySourceWageProperties As New DataView(MyConverter.StoresWageProperties, "StoreID=" & SourceStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)

                ' Properties are copied only when each store has exactly one properties row. The
                ' Select below copies every column except the key columns, the store ID, the
                ' mandate number and the export path, so the destination keeps its own identity
                ' and output location.
                If mySourceWageProperties.Count = 1 And myDestWageProperties.Count = 1 Then
                    Dim mySourceWageProperty As NorroDex.tabStoreWagePropertiesRow = _
                        mySourceWageProperties.Item(0).Row
                    Dim myDestWageProperty As NorroDex.tabStoreWagePropertiesRow = _
                        myDestWageProperties.Item(0).Row

                    For Each myField As DataColumn In MyConverter.StoresWageProperties.Columns
                        Select Case myField.ColumnName
                            Case "StoreID", "MandateNo", "ExportPath", "StoreWagePropertyID"
                                'Don't assign this value
                            Case Else
                                myDestWageProperty(myField.ColumnName) = mySourceWageProperty(myField.ColumnName)
                        End Select
                    Next

                    myDestWageProperty.AcceptChanges()
                End If

            End Using
        End Using

        'Copy Petty Mappings
        Using myDestPettyCashMapping As New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" & DestStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)
            Using mySourcePettyCashMapping As New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" & SourceStoreID.ToString, _
                                          "", DataViewRowState.CurrentRows)
                ' Sync_L_FilePaymentTypes returns pairs of source and destination payment-type
                ' IDs. Each copied mapping looks up its source payment-type ID in that list. For
                ' example, a source ID of 7 paired with a destination ID of 15 gives a new row
                ' with 15. A source ID with no pair keeps the placeholder value of -1.
                If mySourcePettyCashMapping.Count > 0 Then
                    'Compare L_Files
                    Dim fieldCopyInfoList As List(Of ToshibaTecDataProvider.FieldCopyInfo) =
                        MyStore.ToshibaTec.DataProvider.Sync_L_FilePaymentTypes(SourceStoreID, DestStoreID)

                    'Copy Mappings
                    For Each drv As DataRowView In mySourcePettyCashMapping
                        Dim mySourcePettyMapping As NorroDex.tabStoreWagePettyMappingRow = drv.Row
                        Dim myDestPettyMapping As NorroDex.tabStoreWagePettyMappingRow = MyConverter.StoresWagePettyMappings.NewRow
                        myDestPettyMapping.StoreID = DestStoreID
                        myDestPettyMapping.A_FileRecordTypeID = mySourcePettyMapping.A_FileRecordTypeID
                        myDestPettyMapping.L_FilePaymentTypeID = -1 'Initial no valid value set
                        myDestPettyMapping.IsWageMapped = mySourcePettyMapping.IsWageMapped
                        myDestPettyMapping.IsWageAdvanceMapped = mySourcePettyMapping.IsWageAdvanceMapped
                        myDestPettyMapping.IsWorkWearMapped = mySourcePettyMapping.IsWorkWearMapped

                        'Lohnart umsetzen (neue ID suchen)
                        For Each myFieldCopyInfo As ToshibaTecDataProvider.FieldCopyInfo In fieldCopyInfoList
                            If mySourcePettyMapping.L_FilePaymentTypeID = myFieldCopyInfo.SourceID Then
                                myDestPettyMapping.L_FilePaymentTypeID = myFieldCopyInfo.DestID
                                Exit For
                            End If
                        Next

                        MyConverter.StoresWagePettyMappings.AddtabStoreWagePettyMappingRow(myDestPettyMapping)
                        myDestPettyMapping.AcceptChanges()
                    Next


                End If
            End Using
        End Using

        Using mySourceWageTemplates As New DataView(MyConverter.StoresWageTemplates, "StoreID=" & SourceStoreID.ToString, _
                                         "", DataViewRowState.CurrentRows)

            ' Each source template is duplicated field by field under the destination store ID.
            ' WageTemplateID is not copied, because the table generates it when the row is added.
            For Each drv As DataRowView In mySourceWageTemplates

                'Copy template
                Dim mysourceWageTemplate As NorroDex.tabStoreWageTemplatesRow = drv.Row

                Dim myNewWageTemplate As NorroDex.tabStoreWageTemplatesRow = MyConverter.StoresWageTemplates.NewtabStoreWageTemplatesRow

                myNewWageTemplate.StoreID = MyStore.GetStoreID(DestStoreNo)
                'myNewWageTemplate.WageTemplateID is AutoIncrement (will be created)
                myNewWageTemplate.ShowAs = mysourceWageTemplate.ShowAs
                myNewWageTemplate.NoCircleStart = mysourceWageTemplate.NoCircleStart
                myNewWageTemplate.NoCircleEnd = mysourceWageTemplate.NoCircleEnd
                myNewWageTemplate.CostCenter = mysourceWageTemplate.CostCenter
                myNewWageTemplate.CostUnit = mysourceWageTemplate.CostUnit
                myNewWageTemplate.BSNo = mysourceWageTemplate.BSNo
                myNewWageTemplate.LANo = mysourceWageTemplate.LANo
                myNewWageTemplate.MainFactor = mysourceWageTemplate.MainFactor
                myNewWageTemplate.SecondFactor = mysourceWageTemplate.SecondFactor
                myNewWageTemplate.ModeOfEmploymentInfo = mysourceWageTemplate.ModeOfEmploymentInfo
                myNewWageTemplate.ChangeHoursToDays = mysourceWageTemplate.ChangeHoursToDays
                myNewWageTemplate.ChangeDaysToHours = mysourceWageTemplate.ChangeDaysToHours
                myNewWageTemplate.ChangeSign = mysourceWageTemplate.ChangeSign
                myNewWageTemplate.BookWithoutCostcenter = mysourceWageTemplate.BookWithoutCostcenter
                myNewWageTemplate.SpecialWageExport = mysourceWageTemplate.SpecialWageExport
                myNewWageTemplate.NeedDate = mysourceWageTemplate.NeedDate
                myNewWageTemplate.WageTypeID = mysourceWageTemplate.WageTypeID
                myNewWageTemplate.IsAbsenceTime = mysourceWageTemplate.IsAbsenceTime

                MyConverter.StoresWageTemplates.AddtabStoreWageTemplatesRow(myNewWageTemplate)
                myNewWageTemplate.AcceptChanges()

                ' The generated ID is read after AddtabStoreWageTemplatesRow, because only then
                ' does the new row hold its assigned key. Both child copies below link to this ID.
                Dim newWageTemplateID As Integer = myNewWageTemplate.WageTemplateID

                'Copy wage template field mappings

                Using mySourceWageTemplate_P_FileFieldMappings As New DataView(MyConverter.StoresWageTemplate_P_FileFieldMappings, _
                                                                               "StoreID=" & mysourceWageTemplate.StoreID.ToString & _
                                                                               " AND WageTemplateID=" & mysourceWageTemplate.WageTemplateID.ToString, _
                                                                            "", DataViewRowState.CurrentRows)

                    For Each fieldmappingrowView As DataRowView In mySourceWageTemplate_P_FileFieldMappings
                        Dim mySourceWageTemplate_P_FileFieldMapping As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = fieldmappingrowView.Row

                        'copy fields now
                        Dim myNewWageTemplate_P_FileFieldMapping As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = _
                            MyConverter.StoresWageTemplate_P_FileFieldMappings.NewtabStoreWageTemplate_P_FileFieldsMappingRow()

                        'newfield
                        myNewWageTemplate_P_FileFieldMapping.StoreID = MyStore.GetStoreID(DestStoreNo)
                        myNewWageTemplate_P_FileFieldMapping.WageTemplateID = newWageTemplateID
                        myNewWageTemplate_P_FileFieldMapping.P_FileFieldID = mySourceWageTemplate_P_FileFieldMapping.P_FileFieldID

                        MyConverter.StoresWageTemplate_P_FileFieldMappings.Rows.Add(myNewWageTemplate_P_FileFieldMapping)
                        myNewWageTemplate_P_FileFieldMapping.AcceptChanges()
                    Next
                End Using

                'Copy wage template mode of employment mappings

                Using mySourceWageTemplateModeOfEmploymentMappings As New DataView _
                (MyConverter.StoresWageTemplateModeOfEmploymentMappings, _
                                                                            "StoreID=" & mysourceWageTemplate.StoreID.ToString & _
                                                                            " AND WageTemplateID=" & mysourceWageTemplate.WageTemplateID.ToString, _
                                                                            "", DataViewRowState.CurrentRows)

                    For Each modeRowView As DataRowView In mySourceWageTemplateModeOfEmploymentMappings
                        Dim mySourceWageTemplateModeOfEmploymentMapping As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = modeRowView.Row

                        'copy fields now
                        Dim myNewWageTemplateModeOfEmploymentMapping As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingRow = _
                            MyConverter.StoresWageTemplateModeOfEmploymentMappings.NewRow

                        'newfield
                        myNewWageTemplateModeOfEmploymentMapping.StoreID = MyStore.GetStoreID(DestStoreNo)
                        myNewWageTemplateModeOfEmploymentMapping.WageTemplateID = newWageTemplateID
                        myNewWageTemplateModeOfEmploymentMapping.ModeOfEmploymentID = mySourceWageTemplateModeOfEmploymentMapping.ModeOfEmploymentID

                        'insert row
                        MyConverter.StoresWageTemplateModeOfEmploymentMappings.Rows.Add(myNewWageTemplateModeOfEmploymentMapping)
                    Next
                End Using

                ' CopiesCount counts templates only, not the child mappings copied with them.
                CopiesCount += 1
            Next

            myResult.CopiesCount = CopiesCount

        End Using

        Return myResult

    End Function

#End Region

#Region "Class properties"

    ''' <summary>
    ''' Returns the first catalogue row whose FieldShortName equals the trimmed argument, or Nothing
    ''' if there is no such row. The name is placed directly inside single quotes in the filter
    ''' expression.
    ''' </summary>
    Friend Function Get_P_FileField(ByVal FieldShortName As String) As NorroDex.tab_P_FileFieldsRow

        Dim P_FileFieldRow As NorroDex.tab_P_FileFieldsRow = Nothing

        Using myP_FileFields As New DataView(MyConverter.P_FileFields, "FieldShortName='" & FieldShortName.Trim & "'", _
                  "", DataViewRowState.CurrentRows)

            If myP_FileFields.Count > 0 Then
                P_FileFieldRow = myP_FileFields.Item(0).Row
            End If
        End Using

        Return P_FileFieldRow
    End Function

    ''' <summary>
    ''' Same lookup as Get_P_FileField, but returns the row's FieldName, or an empty string when
    ''' nothing matches.
    ''' </summary>
    Friend Function Get_P_FileFieldName(ByVal FieldShortName As String) As String

        Dim P_FileFieldName As String = ""

        Using myP_FileFields As New DataView(MyConverter.P_FileFields, "FieldShortName='" & FieldShortName.Trim & "'", _
                  "", DataViewRowState.CurrentRows)

            If myP_FileFields.Count > 0 Then
                P_FileFieldName = CType(myP_FileFields.Item(0).Row, NorroDex.tab_P_FileFieldsRow).FieldName
            End If
        End Using

        Return P_FileFieldName
    End Function

    ''' <summary>
    ''' Resolves the short name under which a field is booked. If the matched row has a non-empty
    ''' BookTowageField, that value is returned. Otherwise the row's own FieldShortName is returned.
    ''' For example, a field whose BookTowageField is "X" yields "X", and a field whose
    ''' BookTowageField is empty yields its own short name. An unknown name yields an empty string.
    ''' </summary>
    Friend Function Get_P_FileFieldShortNameRoot(ByVal FieldShortName As String) As String

        Dim P_FileFieldShortNameRoot As String = ""

        Using myLAFields As New DataView(MyConverter.P_FileFields, "FieldShortName='" & FieldShortName.Trim & "'", _
                 "", DataViewRowState.CurrentRows)


            If myLAFields.Count > 0 Then
                Dim mylaField As NorroDex.tab_P_FileFieldsRow = myLAFields.Item(0).Row
                If mylaField.BookTowageField.Length > 0 Then
                    P_FileFieldShortNameRoot = mylaField.BookTowageField
                Else
                    P_FileFieldShortNameRoot = mylaField.FieldShortName
                End If

            End If
        End Using

        Return P_FileFieldShortNameRoot

    End Function

    ''' <summary>
    ''' Reverse lookup by numeric ID. It returns the short name, or an empty string when the ID is
    ''' not in the catalogue.
    ''' </summary>
    Friend Function Get_P_FieldShortName(ByVal P_FileFieldID As Integer) As String

        Dim P_FileFieldShortName As String = ""

        Using myLAFields As New DataView(MyConverter.P_FileFields, "P_FileFieldID=" & P_FileFieldID.ToString.Trim, _
                 "", DataViewRowState.CurrentRows)


            If myLAFields.Count > 0 Then
                P_FileFieldShortName = CType(myLAFields.Item(0).Row, NorroDex.tab_P_FileFieldsRow).FieldShortName
            End If
        End Using

        Return P_FileFieldShortName

    End Function

    ''' <summary>
    ''' Returns -1 when no field has the given short name, so callers can tell "not found" apart
    ''' from a real ID.
    ''' </summary>
    Friend Function Get_P_FileFieldID(ByVal FieldShortName As String) As Integer
        Dim P_FileFieldID As Integer = -1

        Using myP_FileFields As New DataView(MyConverter.P_FileFields, "FieldShortName='" & FieldShortName.Trim & "'", _
                  "", DataViewRowState.CurrentRows)

            If myP_FileFields.Count > 0 Then
                P_FileFieldID = CType(myP_FileFields.Item(0).Row, NorroDex.tab_P_FileFieldsRow).P_FileFieldID
            End If
        End Using

        Return P_FileFieldID
    End Function

    ''' <summary>
    ''' Maps each of the four petty-cash types handled here to the short name held in the matching
    ''' field. Any other enum value returns an empty string.
    ''' </summary>
    Friend Function Get_P_FileFieldFromInternalPettyCashType(ByVal InternalPettyCashType As ToshibaTecPettyCash.PettyCashTypes) As String

        Dim P_FileFieldShortName As String = ""

        Select Case InternalPettyCashType
            Case ToshibaTecPettyCash.PettyCashTypes.Wage
                P_FileFieldShortName = P_FileFieldDescrPettyWage
            Case ToshibaTecPettyCash.PettyCashTypes.Advance
                P_FileFieldShortName = P_FileFieldDescrPettyAdvance
            Case ToshibaTecPettyCash.PettyCashTypes.Difference
                P_FileFieldShortName = P_FileFieldDescrPettyCashDiff
            Case ToshibaTecPettyCash.PettyCashTypes.WorkWear
                P_FileFieldShortName = P_FileFieldDescrPettyWorkWear
        End Select

        Return P_FileFieldShortName

    End Function


    ''' <summary>
    ''' Each read creates a new DataView over the catalogue. Filters or sorts that a caller changes
    ''' on it therefore do not affect other callers, and disposing it is left to the caller.
    ''' </summary>
    Friend ReadOnly Property P_FileFieldsNeeded As DataView
        Get
            Return New DataView(MyConverter.P_FileFields, "IsNeeded=true", "", DataViewRowState.CurrentRows)
        End Get
    End Property

    Friend ReadOnly Property P_FileFieldsSecondFactorAllowed As DataView
        Get
            Return New DataView(MyConverter.P_FileFields, "SecondFactorAllowed=true", "", DataViewRowState.CurrentRows)
        End Get
    End Property

    ''' <summary>
    ''' Collects the fields that may be combined with the given field. It reads the
    ''' semicolon-separated P_FileFieldsCombinatedWith list of each matching row whose list is not
    ''' empty, trims each entry, and looks each entry up by short name. For example, "A; B" yields
    ''' the rows for A and B in that order. Entries with no matching row are skipped, and an entry
    ''' listed twice is added twice.
    ''' </summary>
    Friend Function Get_P_FieldsAllowedCombinations(ByVal FieldShortName As String) As List(Of NorroDex.tab_P_FileFieldsRow)
        Dim myAllowedCombinations As New List(Of NorroDex.tab_P_FileFieldsRow)

        Using myMainLAFields As New DataView(MyConverter.P_FileFields, _
                                             "FieldShortName='" & FieldShortName.Trim & "'" & _
                                              " AND P_FileFieldsCombinatedWith<>''", _
                                              "", DataViewRowState.CurrentRows)

            For Each drv As DataRowView In myMainLAFields
                Dim myLAField As NorroDex.tab_P_FileFieldsRow = drv.Row
                Dim LAFieldsCombinationCollection As String() = _
                    myLAField.P_FileFieldsCombinatedWith.Trim().Split(Convert.ToChar(";"))

                For Each combinationLAFieldName As String In LAFieldsCombinationCollection

                    ' The inner DataView is created once per entry and is not wrapped in Using,
                    ' unlike the outer one.
                    Dim myLAFieldCombination As New DataView(MyConverter.P_FileFields, _
                                             "FieldShortName='" & combinationLAFieldName.Trim & "'", _
                                              "", DataViewRowState.CurrentRows)

                    If myLAFieldCombination.Count > 0 Then
                        myAllowedCombinations.Add(myLAFieldCombination.Item(0).Row)
                    End If

                Next
            Next
        End Using


        Return myAllowedCombinations
    End Function

    ''' <summary>
    ''' Uses the same fresh-view-per-read pattern as the other catalogue filters, here for fields
    ''' that allow converting hours to days.
    ''' </summary>
    Friend ReadOnly Property P_FileFieldsChangeHoursToDaysAllowed As DataView
        Get
            Return New DataView(MyConverter.P_FileFields, "ChangeHoursInDaysAllowed=true", "", DataViewRowState.CurrentRows)
        End Get
    End Property

    ''' <summary>
    ''' An unfiltered, unsorted view of the current rows of the second-factor field table, newly
    ''' created on every read.
    ''' </summary>
    Friend ReadOnly Property WageSecondFactorFields() As DataView
        Get
            Return New DataView(MyConverter.WageSecondFactorFields, "", "", DataViewRowState.CurrentRows)
        End Get
    End Property

#End Region

End Class
