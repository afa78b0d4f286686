' Turns one store's imported cash-register day totals (the D_T file rows) into booking rows, using
' per-store templates that tie a cash field to accounts, tax keys, cost centers and options.
' Setting Store must come first: it binds MyConverter and builds the store-filtered views that
' every other member reads. ConvertCashData checks its preconditions, clears earlier results and
' writes protocol entries. It then creates the per-store accounting table and calls
' BookCashValues, which books each total or its detail entries through WriteAccountingRow, evens
' out cent differences and merges rows. ExportCashAccountingData hands the table to the writer for
' the configured accounting system and fills the export log.
Imports dekodiUniversal

''' <summary>
''' Works on tables owned by MyConverter that hold rows of all stores, so the views and row queries
''' here filter by a StoreID. The Store setter also makes the current StoreID the column default on
''' those tables, so rows added afterwards without an explicit StoreID land in the current store.
''' </summary>
Friend Class ToshibaTecCash

    Private MyConverter As Converter
    Private MyStore As Store
    ''' <summary>
    ''' First properties row of the store, or Nothing if the store has none. GetCashAccountNo,
    ''' GetAccountingDataExportPath, CopyAccountingTemplates and Delete read it without a further
    ''' lookup.
    ''' </summary>
    Private MyCashAccountingProperties As NorroDex.tabStoreCashAccountingPropertiesRow
    ''' <summary>
    ''' Store-filtered views over MyConverter's tables, created once in the Store setter. A DataView
    ''' tracks its table, so rows added or deleted later show up without rebuilding the view.
    ''' </summary>
    Private MyCashAccountingTemplates As DataView = Nothing
    Private MyCashAccountingKeyCodes As DataView = Nothing
    Private MyCashAccountingFields As DataView = Nothing
    Private MyCashAccountingFieldListTable As NorroDex.tabStoreCashAccountingFieldListDataTable = Nothing
    Private MyCashAccountingFieldList As DataView = Nothing
    Private MyMissingFiles As DataView = Nothing
    ''' <summary>
    ''' Sorted by BookingDate and then by Amount descending, which is the order in which
    ''' BookCashValues books the day totals.
    ''' </summary>
    Private My_D_T_FileData As DataView = Nothing
    Private My_D_T_FileDataConversionProtocol As DataView = Nothing
    ''' <summary>
    ''' The store's export log row, or Nothing. ClearExportLog and ExportCashAccountingData write
    ''' into it.
    ''' </summary>
    Private MyExportLog As NorroDex.tabStoreCashAccountingExportLogRow
    ''' <summary>
    ''' Used by ConvertCashData to create the accounting table. BookCashValues writes its rows
    ''' through a separate instance of its own.
    ''' </summary>
    Private MyAccountingConverterBasics As New AccountingConverterBasics
    ''' <summary>
    ''' Declared WithEvents, so MyCashAccountingFieldDataTable_RowChanged runs for every row change
    ''' in the shared fields table, whatever the store. The handler filters by store itself.
    ''' </summary>
    Private WithEvents MyCashAccountingFieldDataTable As NorroDex.tabStoreCashAccountingFieldsDataTable = Nothing
    ''' <summary>
    ''' Gate for that handler. CopyAccountingTemplates switches it off while it adds field rows, so
    ''' those rows get no blank templates.
    ''' </summary>
    Private MyDo_CashAccountingFieldsRowChangedEvents As Boolean = True

    ''' <summary>
    ''' D_T field IDs that GetCoinageAccountingTemplates compares against. A deposit template on
    ''' either of the first two can pull in the templates whose field is the third.
    ''' </summary>
    Friend Const DTDepositTargetFieldID As Integer = 15
    Friend Const DTDepositFieldID As Integer = 21
    Friend Const DTCoinageFieldID As Integer = 1000

    ''' <summary>
    ''' Must be set before any other member is used, because MyConverter, MyStore and every view
    ''' come from here. Setting it again rebinds all views to the new store. The StoreID defaults
    ''' are set on the shared tables, so the store set last decides the default for every user of
    ''' those tables.
    ''' </summary>
    Friend WriteOnly Property Store() As Store
        Set(ByVal value As Store)
            Dim MyStoreID As Integer
            Dim StoreIDString As String

            MyStore = value
            MyConverter = MyStore.Converter

            MyStoreID = MyStore.StoreID
            ' The same ID as trimmed text, for the RowFilter expressions below.
            StoreIDString = MyStore.StoreID.ToString().Trim()

            ' Only the first matching row is kept. If there is none, MyCashAccountingProperties
            ' keeps its earlier value, which is Nothing for a new instance.
            Using AccountingProperties As New DataView(MyConverter.StoresCashAccountingProperties,
                                                       "StoreID=" & StoreIDString,
                                                       "",
                                                       DataViewRowState.CurrentRows)
                If AccountingProperties IsNot Nothing Then
                    If AccountingProperties.Count > 0 Then
                        MyCashAccountingProperties = AccountingProperties.Item(0).Row
                    End If
                End If
            End Using

            ' Assigning the WithEvents field attaches the RowChanged handler to the shared fields
            ' table.
            Me.MyCashAccountingFieldDataTable = MyConverter.StoresCashAccountingFields

            MyCashAccountingKeyCodes = New DataView(MyConverter.StoresCashAccountingKeyCodes,
                                                    "StoreID=" & StoreIDString,
                                                    "",
                                                    DataViewRowState.CurrentRows)
            MyCashAccountingTemplates = New DataView(MyConverter.StoresCashAccountingTemplates,
                                                     "StoreID=" & StoreIDString,
                                                     "",
                                                     DataViewRowState.CurrentRows)
            ' New template rows added to the shared table without an explicit StoreID default to
            ' this store.
            MyConverter.StoresCashAccountingTemplates.StoreIDColumn.DefaultValue = MyStoreID

            My_D_T_FileData = New DataView(MyConverter.Stores_D_T_Files,
                                           "StoreID=" & StoreIDString,
                                           "BookingDate, Amount Desc",
                                           DataViewRowState.CurrentRows)
            MyConverter.Stores_D_T_Files.StoreIDColumn.DefaultValue = MyStoreID

            MyMissingFiles = New DataView(MyConverter.StoresMissingFiles,
                                          "StoreID=" & StoreIDString,
                                          "Day",
                                          DataViewRowState.CurrentRows)
            MyConverter.StoresMissingFiles.StoreIDColumn.DefaultValue = MyStoreID

            ' Also filtered by table name, so this view only holds entries written under the name
            ' GetAccountingTableName returns at this moment. That name needs MyConverter, which is
            ' assigned above, and depends on the accounting system configured now.
            My_D_T_FileDataConversionProtocol = New DataView(MyConverter.Stores_D_T_Files_ConversionProtocols,
                                                             "StoreID=" & StoreIDString & " AND " &
                                                             "DatatableName='" & GetAccountingTableName() & "'",
                                                             "ProtocolID",
                                                             DataViewRowState.CurrentRows)
            MyConverter.Stores_D_T_Files_ConversionProtocols.StoreIDColumn.DefaultValue = MyStoreID

            ' Fields are ordered by D_T field ID, then by L and R payment type ID.
            ' CashAccountingFieldList and GetCashAccountingFieldName iterate in this order.
            MyCashAccountingFields = New DataView(MyConverter.StoresCashAccountingFields,
                                                  "StoreID=" & StoreIDString,
                                                  "D_T_FileFieldID, L_FilePaymentTypeID, R_FilePaymentTypeID",
                                                  DataViewRowState.CurrentRows)
            MyConverter.StoresCashAccountingFields.StoreIDColumn.DefaultValue = MyStoreID

            ' As with the properties row, only the first log row is kept, and a store without one
            ' leaves MyExportLog as it was.
            Using ExportLog As New DataView(MyConverter.StoresCashAccountingExportLogs,
                                            "StoreID=" & StoreIDString,
                                            "",
                                            DataViewRowState.CurrentRows)
                If ExportLog IsNot Nothing Then
                    If ExportLog.Count > 0 Then
                        MyExportLog = ExportLog.Item(0).Row
                    End If
                End If
            End Using
        End Set
    End Property

    ''' <summary>
    ''' Builds a new view on every read over the per-store accounting table in
    ''' CashAccountingDataSet; the table name is taken through MyStore's cash object rather than
    ''' through Me. Each read also calls AcceptChanges on that whole table, which commits pending
    ''' edits and removes rows marked deleted. Every exception is swallowed. If the failure happens
    ''' while the view is being built, Nothing comes back, which is why callers test for Nothing.
    ''' </summary>
    Friend ReadOnly Property CashAccountingData() As DataView
        Get
            Dim ReturnValue As DataView = Nothing

            Try
                ReturnValue = New DataView(MyConverter.CashAccountingDataSet.Tables(MyStore.ToshibaTec.Cash.GetAccountingTableName),
                                           "StoreID=" & MyStore.StoreID.ToString(), "", DataViewRowState.CurrentRows)
                ' Rows added to this table without a StoreID get the current store's ID.
                ReturnValue.Table.Columns("StoreID").DefaultValue = MyStore.StoreID
                ReturnValue.Table.AcceptChanges()
            Catch ex As Exception
            End Try

            Return ReturnValue
        End Get
    End Property
    Friend ReadOnly Property D_T_File_Data() As DataView
        Get
            Return My_D_T_FileData
        End Get
    End Property
    Friend ReadOnly Property MissingFiles() As DataView
        Get
            Return MyMissingFiles
        End Get
    End Property
    Friend ReadOnly Property CashAccountingProperties() As NorroDex.tabStoreCashAccountingPropertiesRow
        Get
            Return MyCashAccountingProperties
        End Get
    End Property
    Friend ReadOnly Property CashAccountingKeyCodes() As DataView
        Get
            Return MyCashAccountingKeyCodes
        End Get
    End Property
    Friend ReadOnly Property CashAccountingTemplates() As DataView
        Get
            Return MyCashAccountingTemplates
        End Get
    End Property
    ''' <summary>
    ''' Default indexer. It looks up a template by ID within the current store only and returns
    ''' Nothing if none matches. The temporary view is disposed in the Finally.
    ''' </summary>
    Default Friend ReadOnly Property CashAccountingTemplate(ByVal CashAccountingTemplateID As Integer) As NorroDex.tabStoreCashAccountingTemplatesRow
        Get
            Dim ReturnValue As NorroDex.tabStoreCashAccountingTemplatesRow = Nothing

            Dim s As String
            Dim CashAccountingTemplateView As DataView

            s = _
                "StoreID=" & MyStore.StoreID.ToString() & " AND " & _
                "CashAccountingTemplateID=" & CashAccountingTemplateID.ToString()
            CashAccountingTemplateView = _
                New DataView(MyConverter.StoresCashAccountingTemplates, _
                             s, "", DataViewRowState.CurrentRows)
            Try
                If CashAccountingTemplateView.Count() > 0 Then
                    ReturnValue = CashAccountingTemplateView.Item(0).Row
                End If

            Finally
                If CashAccountingTemplateView IsNot Nothing Then
                    CashAccountingTemplateView.Dispose()
                End If
            End Try
            Return ReturnValue
        End Get
    End Property
    Friend ReadOnly Property CashAccountingFields() As DataView
        Get
            Return MyCashAccountingFields
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh table on every read, one row per store field, and names each row from
    ''' whichever source ID is non-negative. The checks run in the order D_T, L, R, so a field with
    ''' more than one ID set takes the name and type (0, 1 or 2) of the last one. The D_T lookup is
    ''' used without a Nothing check, so a D_T field ID that is missing from D_T_FileFields throws.
    ''' </summary>
    Friend ReadOnly Property CashAccountingFieldList() As DataView
        Get
            Dim ResultTable As New NorroDex.tabStoreCashAccountingFieldListDataTable()
            Dim FieldName As String
            Dim FieldType As Integer
            Dim D_T_FileField As NorroDex.tab_D_T_FileFieldsRow

            ' Iterates the store's field view, which is sorted by D_T field ID and then by L and R
            ' type.
            For Each FieldView As DataRowView In CashAccountingFields
                Dim Field As NorroDex.tabStoreCashAccountingFieldsRow = FieldView.Row
                FieldName = ""
                FieldType = 0
                If Field.D_T_FileFieldID >= 0 Then
                    D_T_FileField = Me.Get_D_T_FileField(Field.D_T_FileFieldID)
                    FieldName = D_T_FileField.FieldName
                    FieldType = 0
                End If
                If Field.L_FilePaymentTypeID >= 0 Then
                    ' L and R descriptions come from the store's petty cash object and get the
                    ' prefixes "E/A - " and "ZM - ".
                    FieldName = "E/A - " & MyStore.ToshibaTec.PettyCash.Get_L_FilePaymentTypeDescription(Field.L_FilePaymentTypeID)
                    FieldType = 1
                End If
                If Field.R_FilePaymentTypeID >= 0 Then
                    FieldName = "ZM - " & MyStore.ToshibaTec.PettyCash.Get_R_FilePaymentTypeDescription(Field.R_FilePaymentTypeID)
                    FieldType = 2
                End If
                ResultTable.AddtabStoreCashAccountingFieldListRow(MyStore.StoreID,
                                                                  Field.CashAccountingFieldID,
                                                                  FieldName,
                                                                  FieldType)
            Next FieldView

            ResultTable.AcceptChanges()
            ' Changes are accepted first, so the returned view's CurrentRows hold unmodified rows.
            ' The view sorts by SortOrder and then by name.
            Return New DataView(ResultTable, "", "SortOrder, CashAccountingFieldName", DataViewRowState.CurrentRows)
        End Get
    End Property
    Friend ReadOnly Property D_T_FileDataConversionProtocol() As DataView
        Get
            Return My_D_T_FileDataConversionProtocol
        End Get
    End Property
    Friend ReadOnly Property ExportLog() As NorroDex.tabStoreCashAccountingExportLogRow
        Get
            Return MyExportLog
        End Get
    End Property
    Friend ReadOnly Property D_T_FileFields() As NorroDex.tab_D_T_FileFieldsDataTable
        Get
            Return MyConverter.D_T_FileFields
        End Get
    End Property
    ''' <summary>
    ''' True as soon as the store's D_T view holds any row. ConvertCashData refuses to run without
    ''' one.
    ''' </summary>
    Friend ReadOnly Property Has_D_T_FileData() As Boolean
        Get
            Dim ReturnValue As Boolean = False

            If Me.D_T_File_Data.Count() > 0 Then
                ReturnValue = True
            End If
            Return ReturnValue
        End Get
    End Property
    ''' <summary>
    ''' Reads CashAccountingData twice, which builds two views and accepts the table's changes
    ''' twice. Any failure yields False.
    ''' </summary>
    Friend ReadOnly Property HasCashAccountingData() As Boolean
        Get
            Dim ReturnValue As Boolean = False

            Try
                If Me.CashAccountingData IsNot Nothing AndAlso
                   Me.CashAccountingData.Count > 0 Then
                    ReturnValue = True
                End If
            Catch e As Exception

            End Try
            Return ReturnValue
        End Get
    End Property
    ''' <summary>
    ''' True if the store's accounting table holds a row whose Currency is not "EUR". The direct
    ''' path in BookCashValues always writes "EUR", so only detail and L/R bookings, which carry the
    ''' petty entry's currency, can make this True. Any failure yields False.
    ''' </summary>
    Friend ReadOnly Property HasForeignCurrencies() As Boolean
        Get
            Dim ReturnValue As Boolean = False

            Try
                Using CashAccountingData As New DataView(MyConverter.CashAccountingDataSet.Tables(MyStore.ToshibaTec.Cash.GetAccountingTableName),
                                                         "StoreID=" & MyStore.StoreID.ToString() & " AND Currency<>'EUR'",
                                                         "",
                                                         DataViewRowState.CurrentRows)
                    If CashAccountingData IsNot Nothing AndAlso
                       CashAccountingData.Count > 0 Then
                        ReturnValue = True
                    End If
                End Using
            Catch e As Exception

            End Try
            Return ReturnValue
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when no row has that ID, so callers that read members of the result need an
    ''' ID that exists.
    ''' </summary>
    Friend Function Get_D_T_FileField(DTFieldID As Integer) As NorroDex.tab_D_T_FileFieldsRow
        Return MyConverter.D_T_FileFields.FindByD_T_FileFieldID(DTFieldID)
    End Function

    ''' <summary>
    ''' Select returns the matching rows as an array. Indexing (0) throws IndexOutOfRangeException
    ''' when the current store has no field with that ID.
    ''' </summary>
    Friend Function GetCashAccountingFieldDetails(CashAccountingFieldID As Integer) As NorroDex.tabStoreCashAccountingFieldsRow
        Return DirectCast(MyConverter.StoresCashAccountingFields.Select("StoreID=" & MyStore.StoreID.ToString() & " AND " &
                                                                 "CashAccountingFieldID=" & CashAccountingFieldID.ToString(),
                                                                 "", DataViewRowState.CurrentRows), NorroDex.tabStoreCashAccountingFieldsRow())(0)
    End Function

    ''' <summary>
    ''' Replaces the destination store's templates and fields with copies of the source store's,
    ''' after syncing the L and R payment types that the fields point to. Each copied field gets new
    ''' L and R type IDs from the sync maps, or -1 when a source ID has no counterpart. The pairs of
    ''' old and new field IDs are kept so the copied templates point at the new fields. The cash
    ''' account number and the CSV flag are copied from the source properties. A difference in
    ''' FFWINVersion throws, and this method does not catch it.
    ''' </summary>
    Friend Function CopyAccountingTemplates(ByVal SourceStoreNo As Integer, ByVal DestStoreNo As Integer) As CopyAccountingTemplatesResult
        Dim ReturnValue As New CopyAccountingTemplatesResult
        ReturnValue.CopiesCount = 0
        ReturnValue.UserAbort = False
        Dim CopiesCount As Integer = 0

        Dim SourceStoreID As Integer = MyConverter.Store.GetStoreID(SourceStoreNo)
        Dim DestStoreID As Integer = MyConverter.Store.GetStoreID(DestStoreNo)
        Dim L_FilePaymentTypes As New List(Of ToshibaTecDataProvider.FieldCopyInfo)
        Dim R_FilePaymentTypes As New List(Of ToshibaTecDataProvider.FieldCopyInfo)
        Dim CashAccountingFields As New List(Of CashAccountingFieldCopyInfo)

        ' Commits pending template edits first, so the later AcceptChanges calls only finalize
        ' this method's own deletes and adds.
        CashAccountingTemplates.Table.AcceptChanges()
        ' Switches off the RowChanged handler so the field rows added below get no blank
        ' templates; their templates are copied afterwards. The Finally switches the handler back
        ' on.
        MyDo_CashAccountingFieldsRowChangedEvents = False
        Try

            Dim CurrentFFWINVersion As String = MyStore.ToshibaTec.FFWINVersion
            Using SourceStoreProperties As New DataView(MyConverter.StoresProperties,
                                                        "StoreID=" & SourceStoreID.ToString(),
                                                        "",
                                                        DataViewRowState.CurrentRows)
                ' Item(0) throws if the source store has no properties row.
                Dim SourceStoreProps As NorroDex.tabStorePropertiesRow = SourceStoreProperties.Item(0).Row

                ' Compared as plain strings, so any textual difference aborts the copy before
                ' anything is cleared or deleted.
                If SourceStoreProps.FFWINVersion <> CurrentFFWINVersion Then
                    Throw New ApplicationException("Stores haben unterschiedliche FFWIN-Versionen! Kopiervorgang wird abgebrochen!")
                End If
            End Using

            ' Clears the current store's D_T data, missing files, booking flags, accounting table,
            ' protocol and export log before anything is copied.
            ClearData(False)

            ' Only templates are deleted here. The destination fields are deleted further down,
            ' after the payment types have been synced.
            Using DestProps As New DataView(MyConverter.StoresCashAccountingTemplates,
                                            "StoreID=" & DestStoreID.ToString(),
                                            "",
                                            DataViewRowState.CurrentRows)
                ' The view's enumerator works on a snapshot of its rows, so deleting rows inside
                ' the loop does not skip any.
                For Each Rows As DataRowView In DestProps
                    Rows.Delete()
                Next Rows
            End Using

            ' Each sync returns pairs of source and destination payment type IDs, which are used
            ' to translate the copied fields.
            L_FilePaymentTypes =
                MyStore.ToshibaTec.DataProvider.Sync_L_FilePaymentTypes(SourceStoreID,
                                                                        DestStoreID)
            R_FilePaymentTypes =
                MyStore.ToshibaTec.DataProvider.Sync_R_FilePaymentTypes(SourceStoreID,
                                                                        DestStoreID)

            'Doppelte Felder entfernen
            Using DestStoreAccTemplates As New DataView(MyConverter.StoresCashAccountingFields,
                                                        "StoreID=" & DestStoreID.ToString(),
                                                        "",
                                                        DataViewRowState.CurrentRows)
                For Each Rows As DataRowView In DestStoreAccTemplates
                    Rows.Delete()
                Next Rows
            End Using
            Using SourceStoreField As New DataView(MyConverter.StoresCashAccountingFields,
                                                   "StoreID=" & SourceStoreID.ToString(),
                                                   "",
                                                   DataViewRowState.CurrentRows)
                Dim SourceStoreFieldRow As NorroDex.tabStoreCashAccountingFieldsRow
                Dim NewSourceStoreFieldRow As NorroDex.tabStoreCashAccountingFieldsRow
                Dim NewCashAccountingFieldsInfo As CashAccountingFieldCopyInfo
                For Each Rws As DataRowView In SourceStoreField
                    SourceStoreFieldRow = Rws.Row
                    Dim LPositionID As Integer = -1
                    ' Linear search: the first pair whose SourceID matches wins, and -1 stays when
                    ' none matches.
                    If L_FilePaymentTypes.Count > 0 Then
                        For Each Pos As ToshibaTecDataProvider.FieldCopyInfo In L_FilePaymentTypes
                            If Pos.SourceID = SourceStoreFieldRow.L_FilePaymentTypeID Then
                                LPositionID = Pos.DestID
                                Exit For
                            End If
                        Next Pos
                    End If
                    Dim RPositionID As Integer = -1
                    If R_FilePaymentTypes.Count > 0 Then
                        For Each Pos As ToshibaTecDataProvider.FieldCopyInfo In R_FilePaymentTypes
                            If Pos.SourceID = SourceStoreFieldRow.R_FilePaymentTypeID Then
                                RPositionID = Pos.DestID
                                Exit For
                            End If
                        Next Pos
                    End If
                    ' The copy keeps the A file record type and the D_T field ID and takes the
                    ' translated L and R IDs.
                    NewSourceStoreFieldRow = MyConverter.StoresCashAccountingFields.NewtabStoreCashAccountingFieldsRow()
                    NewSourceStoreFieldRow.StoreID = DestStoreID
                    NewSourceStoreFieldRow.A_FileRecordTypeID = SourceStoreFieldRow.A_FileRecordTypeID
                    NewSourceStoreFieldRow.L_FilePaymentTypeID = LPositionID
                    NewSourceStoreFieldRow.R_FilePaymentTypeID = RPositionID
                    NewSourceStoreFieldRow.D_T_FileFieldID = SourceStoreFieldRow.D_T_FileFieldID
                    MyConverter.StoresCashAccountingFields.AddtabStoreCashAccountingFieldsRow(NewSourceStoreFieldRow)
                    NewCashAccountingFieldsInfo = Nothing
                    ' NewCashAccountingFieldsInfo is a structure, so setting it to Nothing clears
                    ' both IDs, and Add stores a copy. DestID is read after the row has been
                    ' added, so it holds the ID of the new row.
                    NewCashAccountingFieldsInfo.SourceID = SourceStoreFieldRow.CashAccountingFieldID
                    NewCashAccountingFieldsInfo.DestID = NewSourceStoreFieldRow.CashAccountingFieldID
                    CashAccountingFields.Add(NewCashAccountingFieldsInfo)
                Next
            End Using
            ' Commits the field deletes and adds together.
            MyConverter.StoresCashAccountingFields.AcceptChanges()
            'Kontonummer etc. kopieren

            Using SourceProperties As New DataView(MyConverter.StoresCashAccountingProperties,
                                                   "StoreID=" & SourceStoreID.ToString(),
                                                   "",
                                                   DataViewRowState.CurrentRows)
                Dim SourceRow As NorroDex.tabStoreCashAccountingPropertiesRow
                Dim DestRow As NorroDex.tabStoreCashAccountingPropertiesRow


                ' Item(0) throws if the source store has no properties row. The values go into the
                ' current store's properties row and are accepted at once.
                SourceRow = SourceProperties.Item(0).Row
                DestRow = MyStore.ToshibaTec.Cash.CashAccountingProperties
                DestRow.CashAccountNo = SourceRow.CashAccountNo
                DestRow.UseDatevCSVFile = SourceRow.UseDatevCSVFile
                DestRow.AcceptChanges()
            End Using


            Using SourceTemplates As New DataView(MyConverter.StoresCashAccountingTemplates,
                                                  "StoreID=" & SourceStoreID.ToString(),
                                                  "",
                                                  DataViewRowState.CurrentRows)
                Dim SourceTemplateRow As NorroDex.tabStoreCashAccountingTemplatesRow
                Dim NewTemplateRow As NorroDex.tabStoreCashAccountingTemplatesRow
                Dim LookupCashFieldID As Integer

                For Each Drv As DataRowView In SourceTemplates
                    SourceTemplateRow = Drv.Row
                    ' -1 stays when the source template's field was not among the copied fields.
                    LookupCashFieldID = -1
                    For Each CashAccountingField As CashAccountingFieldCopyInfo In CashAccountingFields
                        If CashAccountingField.SourceID = SourceTemplateRow.CashAccountingFieldID Then
                            LookupCashFieldID = CashAccountingField.DestID
                        End If
                    Next CashAccountingField

                    NewTemplateRow = MyConverter.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()
                    NewTemplateRow.StoreID = DestStoreID
                    NewTemplateRow.CashAccountingFieldID = LookupCashFieldID
                    NewTemplateRow.TaxCodeContraAccount = SourceTemplateRow.TaxCodeContraAccount
                    NewTemplateRow.TaxKeyContraAccount = SourceTemplateRow.TaxKeyContraAccount
                    NewTemplateRow.ContraAccount = SourceTemplateRow.ContraAccount
                    NewTemplateRow.TaxKeyAccount = SourceTemplateRow.TaxKeyAccount
                    NewTemplateRow.Account = SourceTemplateRow.Account
                    NewTemplateRow.DocNo1 = SourceTemplateRow.DocNo1
                    NewTemplateRow.CostCenter = SourceTemplateRow.CostCenter
                    NewTemplateRow.CostUnit = SourceTemplateRow.CostUnit
                    NewTemplateRow.Text = SourceTemplateRow.Text
                    NewTemplateRow.KeyWords = SourceTemplateRow.KeyWords
                    NewTemplateRow.ChangeSign = SourceTemplateRow.ChangeSign
                    NewTemplateRow.Round510 = SourceTemplateRow.Round510
                    NewTemplateRow.CompressToMonth = SourceTemplateRow.CompressToMonth
                    NewTemplateRow.CompressToDay = SourceTemplateRow.CompressToDay
                    NewTemplateRow.ShowDetailPositions = SourceTemplateRow.ShowDetailPositions
                    NewTemplateRow.BookWithoutCostCenter = SourceTemplateRow.BookWithoutCostCenter
                    NewTemplateRow.ValueCorrectionFactor = SourceTemplateRow.ValueCorrectionFactor
                    ' Each template is accepted as soon as it is added, so it is not a pending
                    ' change. CopiesCount counts these templates.
                    MyConverter.StoresCashAccountingTemplates.AddtabStoreCashAccountingTemplatesRow(NewTemplateRow)
                    MyConverter.StoresCashAccountingTemplates.AcceptChanges()
                    CopiesCount += 1
                Next Drv
                ReturnValue.CopiesCount = CopiesCount
            End Using

            MyConverter.StoresCashAccountingTemplates.AcceptChanges()

            'Listen löschen
            L_FilePaymentTypes.Clear()
            R_FilePaymentTypes.Clear()
            CashAccountingFields.Clear()

        Finally
            ' Runs on every exit, including exceptions, so the flag is always switched back on.
            MyDo_CashAccountingFieldsRowChangedEvents = True
        End Try

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Deletes the key-code rows whose StoreID is the current store's. It then adds a copy of each
    ''' source-store key code under the ID that DestStoreNo resolves to and returns the number of
    ''' copies. The final AcceptChanges commits the deletes and adds together.
    ''' </summary>
    Friend Function CopyCashAccountingKeyCodes(ByVal SourceStoreNo As Integer, ByVal DestStoreNo As Integer) As Integer
        Dim ReturnValue As Integer = 0

        ' Commits pending key-code edits first, so only this method's changes are finalized at the
        ' end.
        CashAccountingKeyCodes.Table.AcceptChanges()
        Dim DestStoreAccKeyCodes As New DataView(MyConverter.StoresCashAccountingKeyCodes, _
                                                "StoreID=" & MyStore.StoreID.ToString(), _
                                                "", DataViewRowState.CurrentRows)

        Try
            'Ziel-Store-Kassenkontierungen löschen.
            For Each Rows As DataRowView In DestStoreAccKeyCodes
                Rows.Delete()
            Next Rows

        Finally
            If DestStoreAccKeyCodes IsNot Nothing Then
                DestStoreAccKeyCodes.Dispose()
            End If
        End Try

        'Jetzt kopieren:
        Using SourceStoreAccKeyCodes As New DataView(MyConverter.StoresCashAccountingKeyCodes, _
                                                "StoreID=" & MyConverter.Store.GetStoreID(SourceStoreNo).ToString(), _
                                                "", DataViewRowState.CurrentRows)
            Dim SourceAccKeyCodeRow As NorroDex.tabStoreCashAccountingKeyCodesRow
            Dim NewDestAccKeyCodeRow As NorroDex.tabStoreCashAccountingKeyCodesRow

            For Each Rws As DataRowView In SourceStoreAccKeyCodes
                SourceAccKeyCodeRow = Rws.Row
                NewDestAccKeyCodeRow = MyConverter.StoresCashAccountingKeyCodes.NewtabStoreCashAccountingKeyCodesRow()
                ' GetStoreID is called once for every copied row.
                NewDestAccKeyCodeRow.StoreID = MyConverter.Store.GetStoreID(DestStoreNo)
                NewDestAccKeyCodeRow.KeyCapture = SourceAccKeyCodeRow.KeyCapture
                NewDestAccKeyCodeRow.TaxKeyAccount = SourceAccKeyCodeRow.TaxKeyAccount
                NewDestAccKeyCodeRow.Account = SourceAccKeyCodeRow.Account
                NewDestAccKeyCodeRow.Remarks = SourceAccKeyCodeRow.Remarks
                MyConverter.StoresCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(NewDestAccKeyCodeRow)
                ReturnValue += 1
            Next Rws
        End Using

        MyConverter.StoresCashAccountingKeyCodes.AcceptChanges()

        Return ReturnValue

    End Function


    ''' <summary>
    ''' Adds one protocol line for TableName and accepts it at once. D_T_FileID is -1 for lines that
    ''' belong to no single D_T row. My_D_T_FileDataConversionProtocol finds the entries by StoreID
    ''' and table name and sorts them by ProtocolID.
    ''' </summary>
    Private Sub Add_D_T_FileConversionProtocolEntry(ByVal TableName As String, ByVal D_T_FileID As Integer, ByVal Entry As String)
        Dim NewProtocolEntry As NorroDex.tabStore_D_T_File_ConversionProtocolRow

        NewProtocolEntry = MyConverter.Stores_D_T_Files_ConversionProtocols.NewtabStore_D_T_File_ConversionProtocolRow()
        NewProtocolEntry.StoreID = MyStore.StoreID
        NewProtocolEntry.DataTableName = TableName
        NewProtocolEntry.D_T_FileID = D_T_FileID
        NewProtocolEntry.ProtocolText = Entry

        MyConverter.Stores_D_T_Files_ConversionProtocols.AddtabStore_D_T_File_ConversionProtocolRow(NewProtocolEntry)
        NewProtocolEntry.AcceptChanges()

    End Sub


    ''' <summary>
    ''' Writes protocol lines about missing source files. First comes one line per missing file of
    ''' the Petty or Coupons type: the file name padded to 20 characters plus its day as dd.MM.yyyy,
    ''' passed into message 292. Then, depending on how FFWINVersion compares with "2.8.1", single
    ''' lines follow for missing previous-period coupon files or for missing L and R files, each
    ''' with the current period text.
    ''' </summary>
    Private Sub Add_D_T_FileConversionProtocolMissingFiles(ByVal CashAccountingTableName As String)
        Dim s As String = _
            "StoreID=" & MyStore.StoreID.ToString() & " AND " & _
            "(MissingFileType=" & Convert.ToInt32(DataProviding.MissingFileType.Petty).ToString() & " OR " & _
            " MissingFileType=" & Convert.ToInt32(DataProviding.MissingFileType.Coupons).ToString() & ")"


        ' The filter takes two missing-file types at once, Petty or Coupons.
        Using MissingFiles As New DataView(MyConverter.StoresMissingFiles, _
                                     s, "", DataViewRowState.CurrentRows)
            Dim FileName As String
            Dim BookingDate As Date
            Dim sDate As String
            Dim FilesList As String

            If MissingFiles IsNot Nothing Then
                If MissingFiles.Count > 0 Then
                    FilesList = ""
                    For Each Rws As DataRowView In MissingFiles
                        Dim MissingFile As NorroDex.tabStoreMissingFilesRow

                        MissingFile = Rws.Row
                        If FilesList.Length() = 0 Then
                            FilesList = FilesList & ControlChars.CrLf
                        End If
                        FileName = MissingFile.MissingFileName
                        ' Space throws for a negative count, so this step needs file names of at
                        ' most 20 characters.
                        FileName = FileName & Space(20 - FileName.Length)
                        ' Day goes through Convert.ToDateTime and is written as dd.MM.yyyy right
                        ' after the padded name.
                        BookingDate = Convert.ToDateTime(MissingFile.Day)
                        sDate = Format(BookingDate, "dd.MM.yyyy")
                        FileName = FileName & sDate
                        If FileName.Length > 0 Then
                            Add_D_T_FileConversionProtocolEntry(CashAccountingTableName, -1, MyConverter.Messenger.Message(292).Text(FileName))
                        End If
                    Next Rws
                End If
            End If
        End Using

        'Ab hier alle Meldungen, die nicht wie 292 in einem Sturm durchlaufen werden.
        Dim FoundAccountingAccountsForDetailPositions As Boolean = False
        'Erst die Meldungen, die nur bis FFWIN 2.81 durchlaufen werden, in dieser Version aber noch Fehler produzieren können, wenn es
        'doch noch gefundene Buchungskonten gibt, die aber nicht von Files aufgelöste Positionen beinhalten.
        If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") = -1 Then
            ' In this branch, the previous-period line is written only when some template asks for
            ' detail positions.
            For Each Drv As DataRowView In MyCashAccountingTemplates
                Dim AccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow

                AccountingTemplate = Drv.Row
                If AccountingTemplate.ShowDetailPositions Then
                    FoundAccountingAccountsForDetailPositions = True
                    Exit For
                End If
            Next Drv
            If FoundAccountingAccountsForDetailPositions Then
                s = "StoreID=" & MyStore.StoreID.ToString() & " AND " & _
                    "MissingFileType=" & Convert.ToInt32(DataProviding.MissingFileType.PreviousPeriodCoupons).ToString()
                Using MissingPreviousPeriodCoupons As New DataView(MyConverter.StoresMissingFiles, _
                                             s, "", DataViewRowState.CurrentRows)

                    If MissingPreviousPeriodCoupons.Count > 0 Then
                        Add_D_T_FileConversionProtocolEntry(CashAccountingTableName, _
                                                            -1, _
                                                            MyConverter.Messenger.Message(502445).Text(MyStore.CurrentPeriodText))
                    End If
                End Using
            End If
        End If

        'Jetzt die Meldungen ab FFWIN 2.81 od. 2.82, die sogar dann gemeldet würden, wenn keine Buchungskonten definiert wären.
        If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then

            Dim HasEntry_LFile As Boolean = True
            Dim HasEntry_RFile As Boolean = True

            For Each drv As DataRowView In MyCashAccountingTemplates
                Dim AccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow
                Dim AccountingField As NorroDex.tabStoreCashAccountingFieldsRow
                AccountingTemplate = drv.Row
                AccountingField = MyConverter.StoresCashAccountingFields.FindByCashAccountingFieldID(AccountingTemplate.CashAccountingFieldID)
                If AccountingField.L_FilePaymentTypeID <> -1 Then
                    HasEntry_LFile = True
                End If

                If AccountingField.R_FilePaymentTypeID <> -1 Then
                    HasEntry_RFile = True
                End If
            Next

            If HasEntry_LFile Then
                s = "StoreID=" & MyStore.StoreID.ToString() & " AND " & _
                    "MissingFileType=" & Convert.ToInt32(DataProviding.MissingFileType.L_File).ToString()

                ' A single line covers all missing L files of the store, however many rows there
                ' are.
                Using MissingL_Files As New DataView(MyConverter.StoresMissingFiles, _
                                                     s, "", DataViewRowState.CurrentRows)
                    If MissingL_Files.Count > 0 Then
                        Add_D_T_FileConversionProtocolEntry(CashAccountingTableName, _
                                                            -1, MyConverter.Messenger.Message(502548).Text(MyStore.CurrentPeriodText))
                    End If


                End Using
            End If

            If HasEntry_RFile Then
                s = "StoreID=" & MyStore.StoreID.ToString() & " AND " & _
                    "MissingFileType=" & Convert.ToInt32(DataProviding.MissingFileType.R_File).ToString()
                Using MissingR_Files As New DataView(MyConverter.StoresMissingFiles, _
                                                     s, "", DataViewRowState.CurrentRows)
                    If MissingR_Files.Count > 0 Then
                        Add_D_T_FileConversionProtocolEntry(CashAccountingTableName, _
                                                            -1, MyConverter.Messenger.Message(502549).Text(MyStore.CurrentPeriodText))
                    End If


                End Using
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns 0 when every account fits, 370 when the cash account plus the prolongation is longer
    ''' than the impersonal account length, and 372 when a template's account or contra account plus
    ''' the prolongation is. The check runs only for the accounting system that ConvertCashData also
    ''' checks for an impersonal account length; every other system gets 0. Either parameter can be
    ''' "-1" or -1 to use the store's own setting. Example: cash account 1000, prolongation "00" and
    ''' length 5 give 4 + 2 = 6 &gt; 5, so 370.
    ''' </summary>
    Friend Function AreCashAccountsInRange(ByVal AccountProlongation As String,
                                           ByVal ImpersonalAccountsLength As Integer) As Integer

        Dim ReturnValue As Integer

        'Erst mal nur für DATEV !!!
        If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
            Dim AccountProlongationLength As Integer
            Dim ImpersonalAccountsLengthToUse As Integer
            Dim FullCashAccountLength As Integer
            If AccountProlongation = "-1" Then
                AccountProlongationLength = MyStore.AccountingProperties.AccountProlongation.ToString().Trim().Length
            Else
                AccountProlongationLength = AccountProlongation.Trim().Length
            End If
            If ImpersonalAccountsLength = -1 Then
                ImpersonalAccountsLengthToUse = MyStore.AccountingProperties.ImpersonalAccountsLength
            Else
                ImpersonalAccountsLengthToUse = ImpersonalAccountsLength
            End If
            ' The cash account's digit count plus the prolongation length gives the full length.
            FullCashAccountLength = Me.GetCashAccountNo(False).ToString().Trim().Length + AccountProlongationLength
            If FullCashAccountLength > ImpersonalAccountsLengthToUse Then
                ReturnValue = 370
            Else
                Dim Contraaccount As String
                Dim Account As String

                For Each rwV As DataRowView In Me.CashAccountingTemplates
                    Dim rw As NorroDex.tabStoreCashAccountingTemplatesRow = rwV.Row
                    Contraaccount = rw.ContraAccount.ToString().Trim()
                    Account = rw.Account.ToString().Trim()
                    ' The first template that is too long ends the loop.
                    If Contraaccount.Length + AccountProlongationLength > ImpersonalAccountsLengthToUse Then
                        ReturnValue = 372
                        Exit For
                    End If
                    If Account.Length + AccountProlongationLength > ImpersonalAccountsLengthToUse Then
                        ReturnValue = 372
                        Exit For
                    End If
                Next rwV

            End If
        End If
        Return ReturnValue

    End Function

    ''' <summary>
    ''' Returns the store's cash account number. 0 means none is set, and message 293 is shown when
    ''' fShowErrorMsg is True. CashAccountingProperties must not be Nothing.
    ''' </summary>
    Friend Function GetCashAccountNo(ByVal fShowErrorMsg As Boolean) As Integer

        Dim ReturnValue As Integer

        ReturnValue = Me.CashAccountingProperties.CashAccountNo

        If ReturnValue = 0 Then
            If fShowErrorMsg Then
                MyStore.Converter.Messenger.Message(293).Show()
            End If
        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' An account or contra account of 0 on the template stands for the store's cash account. The
    ''' prolongation string is then appended to the digits and parsed back. For example, account
    ''' 4100 with prolongation "0" gives 41000, and contra account 0 with cash account 1000 gives
    ''' 10000. An empty prolongation leaves the numbers unchanged. Non-digits make the parse throw,
    ''' and a result beyond the Integer range throws an OverflowException.
    ''' </summary>
    Private Function GetBookingAccounts(
                ByVal drTemplate As NorroDex.tabStoreCashAccountingTemplatesRow,
                ByVal CashAccountNo As Integer,
                ByVal AccountProlongation As String) As GetBookingAccountsResult

        Dim ReturnValue As New GetBookingAccountsResult

        ReturnValue.Account = drTemplate.Account
        ReturnValue.Contraaccount = drTemplate.ContraAccount

        If drTemplate.ContraAccount = 0 Then
            ReturnValue.Contraaccount = CashAccountNo
        End If

        If drTemplate.Account = 0 Then
            ReturnValue.Account = CashAccountNo
        End If

        ReturnValue.Contraaccount = Convert.ToInt32(ReturnValue.Contraaccount.ToString().Trim() & AccountProlongation)
        ReturnValue.Account = Convert.ToInt32(ReturnValue.Account.ToString() & AccountProlongation)

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Returns the store's export path if one is set, otherwise the general account export path. An
    ''' empty result means there is no usable directory; message 381, 382 or 383 is shown when
    ''' fShowMsgError is True. A store path that is set but does not exist does not fall back to the
    ''' general path.
    ''' </summary>
    Friend Function GetAccountingDataExportPath(ByVal fShowMsgError As Boolean) As String
        Dim ReturnValue As String = ""
        Dim AccountingDataExportPath As String = ""
        Dim GeneralAccountRootExportPath As String = ""
        Dim cashAccountingProperties As NorroDex.tabStoreCashAccountingPropertiesRow = Me.CashAccountingProperties
        Dim generalProperties As NorroDex.tabGeneralOptionsRow

        ' A store path made only of spaces counts as not set.
        If cashAccountingProperties.ExportPath.Trim().Length = 0 Then
            generalProperties = MyConverter.GeneralProperties
            If generalProperties.GeneralAccountExportPath.Length = 0 Then
                If fShowMsgError Then
                    MyConverter.Messenger.Message(381).Show()
                End If
            Else
                GeneralAccountRootExportPath = Files.PathAdjust(generalProperties.GeneralAccountExportPath)
                If Not System.IO.Directory.Exists(GeneralAccountRootExportPath) Then
                    If fShowMsgError Then
                        MyConverter.Messenger.Message(382).Show(GeneralAccountRootExportPath)
                    End If
                Else
                    ReturnValue = GeneralAccountRootExportPath
                End If
            End If
        Else
            AccountingDataExportPath = Files.PathAdjust(cashAccountingProperties.ExportPath)
            If Not System.IO.Directory.Exists(AccountingDataExportPath) Then
                If fShowMsgError Then
                    MyConverter.Messenger.Message(383).Show(AccountingDataExportPath)
                End If
            Else
                ReturnValue = AccountingDataExportPath
            End If
        End If
        Return ReturnValue

    End Function


    ''' <summary>
    ''' Finds the field in the store's field view and names it like CashAccountingFieldList but
    ''' without prefixes. The name comes from the D_T field name, then the L or R payment type
    ''' description, each later one overwriting the earlier. Returns "" when the ID is not a field
    ''' of this store or no lookup matches.
    ''' </summary>
    Friend Function GetCashAccountingFieldName(ByVal CashAccountingFieldID As Integer) As String
        Dim ReturnValue As String = ""

        For Each FieldView As DataRowView In Me.CashAccountingFields
            Dim CashAccountingField As NorroDex.tabStoreCashAccountingFieldsRow = FieldView.Row
            If CashAccountingField.CashAccountingFieldID = CashAccountingFieldID Then
                If CashAccountingField.D_T_FileFieldID >= 0 Then
                    For Each DTField As NorroDex.tab_D_T_FileFieldsRow In Me.D_T_FileFields
                        If DTField.D_T_FileFieldID = CashAccountingField.D_T_FileFieldID Then
                            ReturnValue = DTField.FieldName
                        End If
                    Next DTField
                End If
                If CashAccountingField.L_FilePaymentTypeID >= 0 Then
                    For Each LFieldView As DataRowView In MyStore.ToshibaTec.PettyCash.L_FilePaymentTypes
                        Dim LField As NorroDex.tabStore_L_FilePaymentTypesRow = LFieldView.Row
                        If LField.L_FilePaymentTypeID = CashAccountingField.L_FilePaymentTypeID Then
                            ReturnValue = LField.PaymentTypeDescription
                        End If
                    Next LFieldView
                End If
                If CashAccountingField.R_FilePaymentTypeID >= 0 Then
                    For Each RFieldView As DataRowView In MyStore.ToshibaTec.PettyCash.R_FilePaymentTypes
                        Dim RField As NorroDex.tabStore_R_FilePaymentTypesRow = RFieldView.Row
                        If RField.R_FilePaymentTypeID = CashAccountingField.R_FilePaymentTypeID Then
                            ReturnValue = RField.PaymentTypeDescription
                        End If
                    Next RFieldView
                End If
                Exit For
            End If
        Next FieldView

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Decides which template options a field allows. A D_T field takes CanKeyWords and
    ''' CanShowDetailPositions from its D_T field row; an L field allows keywords but no detail
    ''' positions; an R field allows neither. Later checks overwrite earlier ones. Both lookups are
    ''' used without a Nothing check, so the IDs must exist. Only the two flags of the result are
    ''' filled in.
    ''' </summary>
    Friend Function GetCashAccountingFieldConversionProperties(ByVal CashAccountingFieldID As Integer) As GetCashAccountingFieldConversionPropertiesResult
        Dim ReturnValue As New GetCashAccountingFieldConversionPropertiesResult
        Dim Field As NorroDex.tabStoreCashAccountingFieldsRow

        ReturnValue.CanShowDetailPositions = False
        ReturnValue.CanKeywords = False

        Field = MyConverter.StoresCashAccountingFields.FindByCashAccountingFieldID(CashAccountingFieldID)
        If Field.D_T_FileFieldID <> -1 Then
            Dim DTField As NorroDex.tab_D_T_FileFieldsRow = MyConverter.D_T_FileFields.FindByD_T_FileFieldID(Field.D_T_FileFieldID)
            ReturnValue.CanKeywords = DTField.CanKeyWords
            ReturnValue.CanShowDetailPositions = DTField.CanShowDetailPositions
        End If
        If Field.L_FilePaymentTypeID <> -1 Then
            ReturnValue.CanKeywords = True
            ReturnValue.CanShowDetailPositions = False
        End If
        If Field.R_FilePaymentTypeID <> -1 Then
            ReturnValue.CanKeywords = False
            ReturnValue.CanShowDetailPositions = False
        End If

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Shows the flag columns by default.
    ''' </summary>
    Friend Function D_T_File_DataToString(ByVal drTFile As NorroDex.tabStore_D_T_FileRow) As String
        Return Me.D_T_File_DataToString(drTFile, True)
    End Function

    ''' <summary>
    ''' Builds a header plus one fixed-column record line for protocol messages. The line holds the
    ''' date as dd.MM.yy, the amount as 0.00 from column 14 and the D_T field name from column 24.
    ''' With ShowFlags it adds booked Ja/Nein at column 70 and solved Ja/Nein at column 80, and the
    ''' file name starts at column 93. Append with a negative count throws, so each part must end
    ''' before the next column starts.
    ''' </summary>
    Friend Function D_T_File_DataToString(ByVal drTFile As NorroDex.tabStore_D_T_FileRow, _
                                          ByVal ShowFlags As Boolean) As String
        Dim ReturnValue As String = ""
        Dim RecordString As New System.Text.StringBuilder
        Dim DTField As NorroDex.tab_D_T_FileFieldsRow

        If ShowFlags Then
            ReturnValue = _
                "                                                                              aufgelöst" & ControlChars.CrLf & _
                "                                                                    gebucht      in   " & ControlChars.CrLf & _
                "Buchungstag  Betrag     Kassenfeld                                   Fibu     Einzelpos.     Datei"
        Else
            ReturnValue = _
                "Buchungstag  Betrag     Kassenfeld                                                           Datei"
        End If


        RecordString.Append(Format(drTFile.BookingDate, "dd.MM.yy"))
        RecordString.Append(Convert.ToChar(" "), 14 - RecordString.Length())
        RecordString.Append(Format(drTFile.Amount, "0.00"))
        RecordString.Append(Convert.ToChar(" "), 24 - RecordString.Length())
        ' The D_T field must exist, because its name is read without a Nothing check.
        DTField = Me.Get_D_T_FileField(drTFile.D_T_FileFieldID)
        RecordString.Append(DTField.FieldName)
        RecordString.Append(Convert.ToChar(" "), 70 - RecordString.Length())
        If ShowFlags Then
            If drTFile.IsBooked Then
                RecordString.Append("Ja")
            Else
                RecordString.Append("Nein")
            End If
            RecordString.Append(Convert.ToChar(" "), 80 - RecordString.Length())
        End If
        If ShowFlags Then
            If drTFile.IsSolvedToDetails Then
                RecordString.Append("Ja")
            Else
                RecordString.Append("Nein")
            End If
        End If
        RecordString.Append(Convert.ToChar(" "), 93 - RecordString.Length())
        RecordString.Append(drTFile.FileName)

        ReturnValue = ReturnValue & ControlChars.CrLf & RecordString.ToString()

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Resets the conversion results of the current store. With OnlyExport False it first deletes
    ''' the store's D_T rows and missing-file rows. In both cases it then clears booking flags on
    ''' the remaining D_T rows, drops the per-store accounting table, resets petty cash flags,
    ''' deletes this table's protocol entries and clears the export log. ConvertCashData calls it
    ''' with True before each new conversion, so imported data stays and only the results go.
    ''' </summary>
    Friend Sub ClearData(ByVal OnlyExport As Boolean)

        If Not OnlyExport Then
            If Me.D_T_File_Data IsNot Nothing Then
                For Each DTRow As DataRowView In Me.D_T_File_Data
                    DTRow.Row.Delete()
                Next DTRow
                Me.D_T_File_Data.Table.AcceptChanges()
            End If

            If Me.MissingFiles IsNot Nothing Then
                For Each Missing As DataRowView In Me.MissingFiles
                    Missing.Row.Delete()
                Next Missing
                MyConverter.StoresMissingFiles.AcceptChanges()
            End If

        End If

        ' Failures in this block are ignored, so the later steps still run.
        Try
            For Each DTRowView As DataRowView In Me.D_T_File_Data
                Dim AccTemplate As NorroDex.tabStore_D_T_FileRow = DTRowView.Row
                AccTemplate.IsBooked = False
                AccTemplate.IsSolvedToDetails = False
                AccTemplate.AccountingDataID = -1
            Next DTRowView
            Me.D_T_File_Data.Table.AcceptChanges()
        Catch ex As Exception

        End Try

        Try
            ' If CashAccountingData is Nothing, the resulting exception is swallowed, so a missing
            ' table is not treated as an error.
            MyConverter.CashAccountingDataSet.Tables.Remove(Me.CashAccountingData.Table.TableName)
        Catch ex As Exception

        End Try

        ' Only touched when the petty cash object exists and has data.
        If MyStore.ToshibaTec.PettyCash IsNot Nothing Then
            If MyStore.ToshibaTec.PettyCash.HasData Then
                MyStore.ToshibaTec.PettyCash.ResetFlags(True, False)
            End If
        End If

        ' Deletes only the protocol entries under the table name captured when Store was set.
        For Each Drv As DataRowView In D_T_FileDataConversionProtocol
            Dim Row As NorroDex.tabStore_D_T_File_ConversionProtocolRow

            Row = Drv.Row
            Row.Delete()
        Next Drv
        D_T_FileDataConversionProtocol.Table.AcceptChanges()

        Me.ClearExportLog()

    End Sub

    ''' <summary>
    ''' Templates, export log, protocol entries and D_T rows are deleted. MyConverter.Dataset is
    ''' then accepted as a whole, which commits pending changes in every table of that dataset, not
    ''' just these. Store fields and key codes stay.
    ''' </summary>
    Friend Sub ClearForSystemChange()

        'Löscht alle Daten bis auf die gemappten Daten, wenn das Buchhaltungssystem umgestellt wird.

        'Buchungskonten etc. 
        For Each TemplateRow As DataRowView In CashAccountingTemplates
            Dim AccTemplate As NorroDex.tabStoreCashAccountingTemplatesRow = TemplateRow.Row

            AccTemplate.Delete()
        Next TemplateRow
        CashAccountingTemplates.Table.AcceptChanges()

        Me.ClearExportLog()
        For Each ConversionProtocolRow As DataRowView In D_T_FileDataConversionProtocol
            Dim ConversionProtocol As NorroDex.tabStore_D_T_File_ConversionProtocolRow = ConversionProtocolRow.Row

            ConversionProtocol.Delete()
        Next ConversionProtocolRow

        For Each DtFile As DataRowView In D_T_File_Data
            Dim AccTemplate As NorroDex.tabStore_D_T_FileRow = DtFile.Row

            AccTemplate.Delete()
        Next DtFile
        D_T_File_Data.Table.AcceptChanges()
        MyConverter.Dataset.AcceptChanges()

        ' Skipped when CashAccountingData is Nothing. The table is removed by object, not by name.
        If Me.CashAccountingData IsNot Nothing Then
            MyConverter.CashAccountingDataSet.Tables.Remove(Me.CashAccountingData.Table)
            MyConverter.CashAccountingDataSet.AcceptChanges()
        End If


    End Sub

    ''' <summary>
    ''' Removes the rows this instance holds for the store: properties, templates, export log,
    ''' protocol entries and D_T data, and then drops the accounting table. The protocol deletes are
    ''' committed only by the dataset-wide AcceptChanges that follows, which also commits pending
    ''' changes in all other tables of MyConverter.Dataset. Store fields, key codes and missing
    ''' files are not touched.
    ''' </summary>
    Friend Sub Delete()
        If Me.CashAccountingProperties IsNot Nothing Then
            Me.CashAccountingProperties.Delete()
            Me.CashAccountingProperties.Table.AcceptChanges()
        End If
        If Me.CashAccountingTemplates IsNot Nothing Then
            For Each CashAccountingTemplate As DataRowView In Me.CashAccountingTemplates
                CashAccountingTemplate.Row.Delete()
            Next CashAccountingTemplate
            Me.CashAccountingTemplates.Table.AcceptChanges()
        End If

        If Me.ExportLog IsNot Nothing Then
            Me.ExportLog.Delete()
            Me.ExportLog.Table.AcceptChanges()
        End If

        If Me.D_T_FileDataConversionProtocol IsNot Nothing Then
            For Each Prot As DataRowView In Me.D_T_FileDataConversionProtocol
                Prot.Row.Delete()
            Next Prot
        End If

        If Me.D_T_File_Data IsNot Nothing Then
            For Each DTrow As DataRowView In Me.D_T_File_Data
                DTrow.Row.Delete()
            Next DTrow
            Me.D_T_File_Data.Table.AcceptChanges()
        End If

        If MyConverter IsNot Nothing Then
            MyConverter.Dataset.AcceptChanges()
        End If


        If Me.CashAccountingData IsNot Nothing Then
            MyConverter.CashAccountingDataSet.Tables.Remove(Me.CashAccountingData.Table)
            MyConverter.CashAccountingDataSet.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Resets the log row to empty values, with ExportDate set to Date's default value, and accepts
    ''' the change at once so it is not a pending edit. Does nothing when the store has no log row.
    ''' </summary>
    Friend Sub ClearExportLog()
        Dim Dummy As Date

        If Me.ExportLog IsNot Nothing Then
            With Me.ExportLog
                .PeriodMonth = 0
                .PeriodYear = 0
                .ExportFileName = ""
                .ExportIniFileName = ""
                .ExportedBookingsCount = 0
                .ExportDate = Dummy
            End With
            Me.ExportLog.AcceptChanges()
            Me.ExportLog.Table.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Name of the per-store table in CashAccountingDataSet: "tab", the store number and
    ''' "CashAccountingData", plus a suffix for two of the accounting systems. Store 7 under a
    ''' system without a suffix gives "tab7CashAccountingData". A store number of 0 or less gives
    ''' "".
    ''' </summary>
    Friend Function GetAccountingTableName() As String
        Dim ReturnValue As String = ""

        If MyStore.StoreNo > 0 Then
            ReturnValue = "tab" & MyStore.StoreNo.ToString().Trim() & "CashAccountingData"
            Select Case MyConverter.AccountingSystem
                Case "Datev Kanzlei-Rewe"
                    ReturnValue = ReturnValue & "Datev"
                Case "SBW-Rewe 32"
                    ReturnValue = ReturnValue & "SBS"

            End Select
        End If

        Return ReturnValue
    End Function


    ''' <summary>
    ''' Returns False at the first failed precondition: the period must be set, D_T data and at
    ''' least one template must exist, and for one system the impersonal account length must be
    ''' valid. Only then are old results cleared, the header line written and missing files
    ''' reported. Next the accounting table is created, filled by BookCashValues and sorted, and a
    ''' closing line is chosen by whether BookCashValues reported protocol entries. An exception
    ''' from table creation onward clears the results again, shows message 307 and returns False.
    ''' </summary>
    Friend Function ConvertCashData(ByVal fShowErrMsg As Boolean) As Boolean
        Dim ReturnValue As Boolean = True
        Dim CashAccountingTableName As String

        CashAccountingTableName = Me.GetAccountingTableName()

        If (MyStore.CurrentPeriodYear = 0 Or MyStore.CurrentPeriodMonth = 0) Then
            ReturnValue = False
            If fShowErrMsg Then
                MyConverter.Messenger.Message(145).Show()
            End If
            ReturnValue = False
        End If

        If ReturnValue Then
            If Not Me.Has_D_T_FileData Then
                ReturnValue = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(290).Show(MyStore.CurrentPeriodText)
                End If
                ReturnValue = False
            End If
        End If

        If ReturnValue Then
            If Me.CashAccountingTemplates.Count = 0 Then
                ReturnValue = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(291).Show(MyStore.CurrentPeriodText)
                End If
                ReturnValue = False
            End If
        End If

        If ReturnValue Then
            If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                ' A negative length stops the conversion. GetImpersonalAccountLength receives
                ' fShowErrMsg.
                Dim ImpLength As Integer = MyStore.GetImpersonalAccountLength(fShowErrMsg)
                If ImpLength < 0 Then
                    ReturnValue = False
                End If
            End If
        End If

        If ReturnValue Then
            ' Must come before the header line, because ClearData deletes this table's protocol
            ' entries.
            Me.ClearData(True)
        End If

        If ReturnValue Then
            'Kopfzeile Konvertierung
            Dim Event_tabStoreToshibaTecImportLogRow As NorroDex.tabStoreToshibaTecImportLogRow
            Dim ProtHeaderString As String

            ' The import log row must exist. Its ImportDate goes into the header together with the
            ' current time.
            Event_tabStoreToshibaTecImportLogRow = MyStore.ToshibaTec.DataProvider.ImportLog
            ProtHeaderString = _
                MyConverter.Messenger.Message(359).Text(MyStore.StoreNo.ToString, _
                                                MyStore.CurrentPeriodText, _
                                                Event_tabStoreToshibaTecImportLogRow.ImportDate.ToString(),
                                                Now().ToString().Trim())
            Me.Add_D_T_FileConversionProtocolEntry(CashAccountingTableName, _
                                                   -1, _
                                                   ProtHeaderString)

        End If

        If ReturnValue Then
            Me.Add_D_T_FileConversionProtocolMissingFiles(CashAccountingTableName)


            'Und jetzt erst mal alle Positionstabellen durchlaufen und ein Kassendata-Image anlegen
            Try
                ' The table must exist before BookCashValues runs, because WriteAccountingRow
                ' reads it through CashAccountingData.
                MyAccountingConverterBasics.Store = MyStore
                MyAccountingConverterBasics.CreateAccountingTable(MyConverter.CashAccountingDataSet, Me.GetAccountingTableName())
                Dim ProtEntriesCount As Integer

                ProtEntriesCount = Me.BookCashValues()

                ' Runs after booking, rounding correction and compression, so it orders the final
                ' rows.
                Me.SortAccountingData()

                Dim DetailText As String = ""
                If ProtEntriesCount = 0 Then
                    DetailText = MyConverter.Messenger.Message(388).Text()
                Else
                    DetailText = MyConverter.Messenger.Message(389).Text()
                End If
                Me.Add_D_T_FileConversionProtocolEntry(CashAccountingTableName, _
                                                       -1, _
                                                       DetailText)
            Catch ex As Exception
                ' ClearData also deletes the protocol lines written above, including the header,
                ' and drops the partly filled table.
                Me.ClearData(True)
                MyConverter.Messenger.Message(307).Show(ex.Message & ControlChars.CrLf & ex.StackTrace)
                ReturnValue = False
            End Try

        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Outcome of Book_A_File. NeedsSolving is set when every matching template asks for detail
    ''' positions, Solved when the detail entries were written. ProtEntries is the number of
    ''' protocol lines added.
    ''' </summary>
    Private Structure Book_A_FileResult
        Public NeedsSolving As Boolean
        Public Solved As Boolean
        Public ProtEntries As Integer
    End Structure

    ''' <summary>
    ''' Books every non-zero D_T total of the store through its matching templates. Before
    ''' FFWINVersion "2.8.1" it first tries Book_A_File, and a total whose detail entries were
    ''' written is not booked again. Otherwise each template whose Account and ContraAccount are not
    ''' -1 writes one row in "EUR", possibly followed by coinage rows. From "2.8.1" on,
    ''' Book_L_R_File books the L and R entries afterwards. Rounding correction and compression run
    ''' last, in that order. Returns the number of protocol lines that Book_A_File added.
    ''' </summary>
    Friend Function BookCashValues() As Integer

        Dim ReturnValue As Integer = 0
        Dim CashDataView As DataView
        Dim DTFileLastBookingID As Integer
        Dim AccConvBasic As AccountingConverterBasics
        Dim FillAccountingDocNoWithDate As Boolean

        ' The same view as D_T_File_Data, so totals come in BookingDate order with the larger
        ' amounts first.
        CashDataView = MyStore.ToshibaTec.Cash.D_T_File_Data
        DTFileLastBookingID = -1
        AccConvBasic = New AccountingConverterBasics
        ' Read once per run and used for every booking.
        FillAccountingDocNoWithDate = MyConverter.GeneralProperties.FillAccountingDocumentNoWithDate

        'Noch einige Variablen mehr:
        Dim DefaultCostCenter As String = ""
        Dim DefaultCostUnit As String = ""

        ' Store defaults for cost center and unit, used when a template leaves them blank. Invalid
        ' results leave them empty.
        If MyStore.HasCostCenter Then
            Dim costCenterResult As Store.GetCostCenterResult = MyStore.GetCostCenter(False)
            Dim costUnitResult As Store.GetCostUnitResult = MyStore.GetCostUnit(False)

            If costCenterResult.IsValid Then
                DefaultCostCenter = costCenterResult.CostCenter
            End If

            If costUnitResult.IsValid Then
                DefaultCostUnit = costUnitResult.CostUnit
            End If
        End If

        ' The prolongation and the cash account are read once and reused for every booking in this
        ' run.
        Dim AccountProlongation As String = MyStore.GetAccountProlongation()
        Dim CashAccountNo As Integer = GetCashAccountNo(False)

        For Each CashValue As DataRowView In CashDataView
            Dim CashData As NorroDex.tabStore_D_T_FileRow

            Dim fBook As Boolean = True

            CashData = CashValue.Row
            ' CDec keeps the amount exact through the sign change, the factor and Round510.
            Dim DecimalValue As Decimal = CDec(CashData.Amount)


            ' Zero totals are skipped entirely: no template is consulted and the row keeps the
            ' flags that ClearData left.
            If DecimalValue <> 0 Then

                'Erstmal die passenden Buchungsvorlagen füllen
                Dim MatchingTemplates As List(Of NorroDex.tabStoreCashAccountingTemplatesRow)

                ' Templates with keywords come first in this list.
                MatchingTemplates = Me.GetMatchingAccountingTemplate(CashData)

                'Jetzt sehen, ob wenn Buchungskonten definiert sind und auf Einzelpositionen aufgelöst werden soll.
                If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") = -1 Then
                    Dim fAufEinzelPos As Book_A_FileResult

                    fAufEinzelPos = Me.Book_A_File(AccConvBasic, MatchingTemplates, CashData, CashAccountNo, AccountProlongation, DefaultCostCenter, DefaultCostUnit)
                    ReturnValue += fAufEinzelPos.ProtEntries

                    ' A total that needs detail positions but could not be solved, because entries
                    ' were missing or did not add up, falls through and is booked normally.
                    If fAufEinzelPos.NeedsSolving And fAufEinzelPos.Solved Then
                        fBook = False
                    End If
                End If

                If fBook Then
                    For Each AccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow In MatchingTemplates
                        ' -1 on either account keeps the template out of the booking. 0 still
                        ' books, with GetBookingAccounts using the cash account.
                        If AccountingTemplate.Account <> -1 AndAlso _
                           AccountingTemplate.ContraAccount <> -1 Then

                            Dim BookingAmount As Decimal
                            Dim TaxKeyContraAccount As String
                            Dim TaxKeyAccount As String
                            Dim DocNo1 As String
                            Dim CostCenter As String
                            Dim CostUnit As String
                            Dim BookingText As String

                            ' Applies the sign change, the value correction factor and Round510.
                            BookingAmount = Me.GetBookingAmount(DecimalValue, AccountingTemplate)

                            Dim BookingAccounts As GetBookingAccountsResult
                            BookingAccounts = GetBookingAccounts(AccountingTemplate, CashAccountNo, AccountProlongation)
                            Dim Account As Integer = BookingAccounts.Account
                            Dim Contraaccount As Integer = BookingAccounts.Contraaccount

                            ' #TAG# and #DATEI# in the template text become the booking date and
                            ' the D_T row's file name.
                            BookingText = Me.FitBookingText(AccountingTemplate.Text, _
                                                            CashData.BookingDate, CashData.FileName)


                            TaxKeyContraAccount = AccountingTemplate.TaxKeyContraAccount
                            TaxKeyAccount = AccountingTemplate.TaxKeyAccount

                            DocNo1 = ""

                            ' With the general option set, the document number is the booking date
                            ' as yyMMdd and the template's DocNo1 placeholder is ignored.
                            ' Otherwise GetDocNo1 resolves the placeholder, and an unknown
                            ' placeholder leaves the number empty.
                            If FillAccountingDocNoWithDate Then
                                DocNo1 = Format(CashData.BookingDate, "yyMMdd")
                            Else
                                DocNo1 = Me.GetDocNo1(AccountingTemplate.DocNo1, CashData.BookingDate, "")
                            End If

                            ' This system gets the date as yyMMdd whenever the document number
                            ' would otherwise be empty.
                            If MyConverter.AccountingSystem = "Sage Office Line" Then
                                If DocNo1.Trim.Length = 0 Then
                                    DocNo1 = Format(CashData.BookingDate, "yyMMdd")
                                End If
                            End If

                            CostCenter = ""
                            CostUnit = ""
                            ' A template with BookWithoutCostCenter books both values empty;
                            ' otherwise the template's own values win over the store defaults.
                            If Not AccountingTemplate.BookWithoutCostCenter Then
                                If AccountingTemplate.CostCenter.Trim.Length = 0 Then
                                    CostCenter = DefaultCostCenter
                                Else
                                    CostCenter = AccountingTemplate.CostCenter.Trim
                                End If

                                If AccountingTemplate.CostUnit.Trim.Length = 0 Then
                                    CostUnit = DefaultCostUnit
                                Else
                                    CostUnit = AccountingTemplate.CostUnit.Trim
                                End If
                            End If

                            ' With CompressToMonth the amount is added to an existing row of the
                            ' same template instead. Either way the returned ID goes into the D_T
                            ' row, so when several templates match, the row keeps the last one's
                            ' ID.
                            DTFileLastBookingID = Me.WriteAccountingRow(AccConvBasic, _
                                                                        AccountingTemplate.CashAccountingTemplateID, AccountingTemplate.CompressToMonth, _
                                                                        BookingAmount, _
                                                                        "EUR", CashData.BookingDate, _
                                                                        AccountingTemplate.TaxCodeContraAccount, TaxKeyContraAccount, Contraaccount, _
                                                                       TaxKeyAccount, _
                                                                       Account, DocNo1, _
                                                                       "", CostCenter, CostUnit, _
                                                                       BookingText, CashData.D_T_FileID, -1, _
                                                                       -1, -1)

                            ' The D_T row is accepted at once, so its flags are not pending
                            ' changes.
                            CashData.IsBooked = True
                            CashData.IsSolvedToDetails = False
                            CashData.AccountingDataID = DTFileLastBookingID

                            CashData.AcceptChanges()

                            Dim Coinage() As NorroDex.tabStoreCashAccountingTemplatesRow = Nothing

                            ' Coinage rows follow only deposit bookings that
                            ' GetCoinageAccountingTemplates accepts. For all others the array is
                            ' empty.
                            Coinage = Me.GetCoinageAccountingTemplates(AccountingTemplate)

                            If Coinage IsNot Nothing AndAlso Coinage.Length > 0 Then
                                For Each AccountingCoinageTemplate As NorroDex.tabStoreCashAccountingTemplatesRow In Coinage
                                    Dim CoinageAccounts As GetBookingAccountsResult
                                    CoinageAccounts = GetBookingAccounts(AccountingCoinageTemplate, CashAccountNo, AccountProlongation)
                                    Dim MyCoinageBookingAmount As Decimal
                                    Dim CoinageAccount As Integer = CoinageAccounts.Account
                                    Dim CoinageContraaccount As Integer = CoinageAccounts.Contraaccount
                                    Dim CoinagetaxkeyContraaccount As String
                                    Dim CoinagetaxkeyAccount As String

                                    ' The amount is the raw cash amount minus the rounded booking
                                    ' amount without its sign change. For example, cash 123.45
                                    ' booked with Round510 as 120.00 or -120.00 leaves 3.45.
                                    MyCoinageBookingAmount = Convert.ToDecimal(CashData.Amount) + If(AccountingTemplate.ChangeSign, 1D, -1D) * Convert.ToDecimal(BookingAmount)
                                    ' CoinageAccount is 0 only when both the template account and
                                    ' the cash account are 0 and the prolongation adds no non-zero
                                    ' digit, because GetBookingAccounts replaces a template 0 with
                                    ' the cash account.
                                    If CoinageAccount <> 0 Then
                                        If AccountingCoinageTemplate.ChangeSign Then
                                            MyCoinageBookingAmount = MyCoinageBookingAmount * -1
                                        End If
                                        BookingText = Me.FitBookingText(AccountingCoinageTemplate.Text, _
                                                            CashData.BookingDate, CashData.FileName)
                                        CoinagetaxkeyContraaccount = AccountingCoinageTemplate.TaxKeyContraAccount
                                        CoinagetaxkeyAccount = AccountingCoinageTemplate.TaxKeyAccount

                                        ' Coinage rows reuse the deposit's document number, cost
                                        ' center and cost unit. The returned ID is not kept.
                                        Me.WriteAccountingRow(AccConvBasic, _
                                                               AccountingCoinageTemplate.CashAccountingTemplateID, AccountingCoinageTemplate.CompressToMonth, _
                                                               MyCoinageBookingAmount, _
                                                               "EUR", CashData.BookingDate, _
                                                               AccountingCoinageTemplate.TaxCodeContraAccount, CoinagetaxkeyContraaccount,
                                                               CoinageContraaccount, _
                                                               CoinagetaxkeyAccount, _
                                                               CoinageAccount, DocNo1, _
                                                               "", CostCenter, CostUnit, _
                                                               BookingText, CashData.D_T_FileID, -1, _
                                                               -1, -1)

                                    End If

                                Next AccountingCoinageTemplate
                            End If
                        End If
                    Next AccountingTemplate
                End If

            End If

        Next CashValue

        ' L and R entries are booked once per conversion, independent of the D_T rows.
        If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then
            Me.Book_L_R_File(AccConvBasic, CashAccountNo, DefaultCostCenter, DefaultCostUnit, AccountProlongation, FillAccountingDocNoWithDate)
        End If

        ' Rounding correction needs the uncompressed rows to find each day's bookings. Compression
        ' then merges them and resets their source IDs.
        Me.CorrectRoundingDifferences()
        Me.CompressBookings()

        CashAccountingData.Table.AcceptChanges()

        Return ReturnValue

    End Function

    ''' <summary>
    ''' One detail booking collected by Book_A_File before anything is written. PettySolver keeps
    ''' the source entry for its currency, its A file ID and the duplicate check.
    ''' </summary>
    Private Structure BookingSet
        Public AccountingID As Integer
        Public CashAccountingTemplateID As Integer
        Public Amount As Double
        Public Bookingdate As Date
        Public TaxCodeContraAccount As String
        Public TaxKeyContraAccount As String
        Public ContraAccount As Integer
        Public TaxKeyAccount As String
        Public Account As Integer
        Public DocNo1 As String
        Public DocNo2 As String
        Public CostCenter As String
        Public CostUnit As String
        Public BookingText As String
        Public PettySolver As PCSolver
    End Structure

    'Gibt True zurück, wenn eine Solvierung lösbar ist.
    'Wenn es keine Positionen gibt, dann ist lösbar = false.
    Private Function Book_A_File(ByVal MyAccountingConvBasic As AccountingConverterBasics,
                                 ByVal MatchingTemplates As List(Of NorroDex.tabStoreCashAccountingTemplatesRow),
                                 ByVal drDTFile As NorroDex.tabStore_D_T_FileRow,
                                 ByVal CashAccountNo As Integer,
                                 ByVal AccountProlongation As String,
                                 ByVal CostCenter As String,
                                 ByVal CostUnit As String) As Book_A_FileResult
        ' Tries to book a D_T total as its detail entries. This is only attempted when templates
        ' match and every one of them has ShowDetailPositions; otherwise NeedsSolving stays False
        ' and the caller books the total. Entries come from Solve_D_T_Row_To_A_FileValues for each
        ' template, and zero amounts are dropped. An entry with the same A, L and R file IDs is
        ' taken once, from the first template that returns it. Nothing is written unless the entry
        ' amounts, rounded to cents, equal the total; then each entry becomes one row.
        Dim ReturnValue As New Book_A_FileResult

        ReturnValue.NeedsSolving = False
        ReturnValue.Solved = False
        ReturnValue.ProtEntries = 0

        Dim SolvedBookings As New List(Of BookingSet)

        Dim CashValue As Double = drDTFile.Amount
        Dim SolvedValue As Double = 0
        Dim fBook As Boolean = True


        If MatchingTemplates.Count = 0 Then
            fBook = False
        End If

        If fBook Then
            'Hier die Prüfung auf die Auflösungsmöglichkeit auf Einzelpositionen der zugehörigen Buchungsvorlagen.
            For Each MatchingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow In MatchingTemplates
                If MatchingTemplate.ShowDetailPositions = False Then
                    fBook = False
                    Exit For
                End If
            Next MatchingTemplate
        End If


        If fBook Then
            ReturnValue.NeedsSolving = True

            'Erstmal alles zusammentragen.
            For Each AccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow In MatchingTemplates
                If AccountingTemplate.Account <> -1 AndAlso _
                   AccountingTemplate.ContraAccount <> -1 Then
                    Dim PettySolver As List(Of PCSolver)

                    ' Only entries of the D_T row's booking date are returned.
                    PettySolver = Solve_D_T_Row_To_A_FileValues(drDTFile, AccountingTemplate)

                    If PettySolver.Count > 0 Then
                        For Each Solver As PCSolver In PettySolver
                            If Solver.PettyCashEntry.Amount <> 0 Then
                                Dim Account As Integer = Solver.drTemplate.Account
                                Dim Contraaccount As Integer = Solver.drTemplate.ContraAccount

                                If Solver.drTemplate.ContraAccount = 0 Then
                                    Contraaccount = CashAccountNo
                                End If

                                If Solver.drTemplate.Account = 0 Then
                                    Account = CashAccountNo
                                End If
                                ' Same account rule as GetBookingAccounts: 0 means the cash
                                ' account, and then the prolongation is appended.
                                Contraaccount = Convert.ToInt32(Contraaccount.ToString().Trim() & AccountProlongation)
                                Account = Convert.ToInt32(Account.ToString() & AccountProlongation)

                                Dim DocNo1 As String
                                Dim DocNo2 As String
                                Dim CurrCostCenter As String
                                Dim CurrCostUnit As String
                                Dim drPetty As ToshibaTecPettyCash.PettyCashEntry
                                drPetty = Solver.PettyCashEntry
                                ' A numeric document number loses its leading zeros, so "00042"
                                ' becomes "42"; anything that does not parse stays as it is. The
                                ' template's DocNo1 placeholder can then replace it.
                                Dim tmpDocNo As String = drPetty.DocNo
                                Try
                                    tmpDocNo = Convert.ToInt32(drPetty.DocNo).ToString()
                                Catch ex As Exception

                                End Try
                                DocNo1 = tmpDocNo
                                DocNo1 = Me.GetDocNo1(AccountingTemplate.DocNo1, drDTFile.BookingDate, DocNo1)
                                DocNo2 = ""
                                CurrCostCenter = ""
                                CurrCostUnit = ""
                                ' Unlike the direct booking path, the template's cost center and
                                ' unit are only applied when the store has a default cost center
                                ' or unit.
                                If CostCenter <> "" Or CostUnit <> "" Then
                                    If Not Solver.drTemplate.BookWithoutCostCenter Then
                                        If Solver.drTemplate.CostCenter.Trim.Length = 0 Then
                                            CurrCostCenter = CostCenter
                                        Else
                                            CurrCostCenter = Solver.drTemplate.CostCenter.Trim
                                        End If
                                        If Solver.drTemplate.CostUnit.Trim.Length = 0 Then
                                            CurrCostUnit = CostUnit
                                        Else
                                            CurrCostUnit = Solver.drTemplate.CostUnit.Trim
                                        End If
                                    End If
                                End If


                                Dim ValueFound As Boolean = False
                                ' Duplicate check across all templates of this total: the first
                                ' template that returned an entry books it.
                                For Each Booking As BookingSet In SolvedBookings
                                    If Booking.PettySolver.PettyCashEntry.AFileID = Solver.PettyCashEntry.AFileID And _
                                       Booking.PettySolver.PettyCashEntry.LFileID = Solver.PettyCashEntry.LFileID And _
                                       Booking.PettySolver.PettyCashEntry.RFileID = Solver.PettyCashEntry.RFileID Then
                                        ValueFound = True
                                        Exit For
                                    End If
                                Next Booking

                                If Not ValueFound Then
                                    Dim Buchung As New BookingSet

                                    Buchung.CashAccountingTemplateID = Solver.drTemplate.CashAccountingTemplateID
                                    'Vorzeichen berücksichtigen
                                    Buchung.Amount = Convert.ToDouble(Me.GetBookingAmount(Solver.PettyCashEntry.Amount, Solver.drTemplate))
                                    Buchung.Bookingdate = drDTFile.BookingDate
                                    ' The tax code is trimmed and upper-cased only on this detail
                                    ' path.
                                    Buchung.TaxCodeContraAccount = Solver.drTemplate.TaxCodeContraAccount.Trim().ToUpper()
                                    Buchung.TaxKeyContraAccount = Solver.drTemplate.TaxKeyContraAccount
                                    Buchung.ContraAccount = Contraaccount
                                    Buchung.TaxKeyAccount = Solver.drTemplate.TaxKeyAccount
                                    Buchung.Account = Account
                                    Buchung.DocNo1 = DocNo1
                                    Buchung.DocNo2 = DocNo2
                                    Buchung.CostCenter = CurrCostCenter
                                    Buchung.CostUnit = CurrCostUnit
                                    ' The detail booking text comes from GetPettyBookingText, not
                                    ' from the template text.
                                    Buchung.BookingText = Me.GetPettyBookingText(Solver.PettyCashEntry)
                                    Buchung.PettySolver = Solver
                                    SolvedBookings.Add(Buchung)

                                    ' Adds the raw entry amount, before sign change and value
                                    ' correction, and rounds to cents after each addition.
                                    SolvedValue = Math.Round(SolvedValue + Convert.ToDouble(Solver.PettyCashEntry.Amount), 2)
                                End If
                            End If

                        Next Solver
                        PettySolver.Clear()
                        PettySolver = Nothing
                    End If
                End If
            Next AccountingTemplate

            If SolvedBookings.Count = 0 Then
                'Keine Auflistung und damit auch keine Lösung möglich.
                Add_D_T_FileConversionProtocolEntry(GetAccountingTableName(),
                                                    drDTFile.D_T_FileID,
                                                    MyConverter.Messenger.Message(294).Text(MyStore.ToshibaTec.Cash.D_T_File_DataToString(drDTFile, False)))
                ' Counted into ProtEntries, which BookCashValues sums and ConvertCashData uses to
                ' choose the closing line.
                ReturnValue.ProtEntries += 1
                fBook = False
            End If

            If SolvedBookings.Count > 0 Then
                ' Exact comparison after rounding to cents. Example: a total of 100.00 with
                ' entries of 60.00 and 40.00 sums to 100.00 and is written as two rows. Entries of
                ' 60.00 and 30.00 sum to 90.00, so a mismatch line is added and the caller books
                ' 100.00 through the templates instead.
                If CashValue <> SolvedValue Then
                    Add_D_T_FileConversionProtocolEntry(GetAccountingTableName(),
                                                        drDTFile.D_T_FileID,
                                                        MyConverter.Messenger.Message(295).Text(Format(CashValue, "0.00"), Format(SolvedValue, "0.00"), MyStore.ToshibaTec.Cash.D_T_File_DataToString(drDTFile, False)))
                    ReturnValue.ProtEntries += 1
                    fBook = False

                End If
            End If

        End If

        If fBook Then
            'Physische Schreibung
            For Each Buchung As BookingSet In SolvedBookings
                Dim LastBookingID As Integer = -1

                ' Detail rows are never compressed to the month. They carry the entry's currency
                ' and A file ID.
                LastBookingID = Me.WriteAccountingRow(MyAccountingConvBasic,
                                                      Buchung.CashAccountingTemplateID, False,
                                                      Buchung.Amount,
                                                      Buchung.PettySolver.PettyCashEntry.Currency, Buchung.Bookingdate,
                                                      Buchung.TaxCodeContraAccount,
                                                      Buchung.TaxKeyContraAccount,
                                                      Buchung.ContraAccount,
                                                      Buchung.TaxKeyAccount,
                                                      Buchung.Account,
                                                      Buchung.DocNo1, Buchung.DocNo2, Buchung.CostCenter,
                                                      Buchung.CostUnit,
                                                      Buchung.BookingText,
                                                      drDTFile.D_T_FileID,
                                                      Buchung.PettySolver.PettyCashEntry.AFileID,
                                                      -1, -1)
                ' Marks the A file entry as booked under the new row's ID. The D_T row is updated
                ' on every pass, so it ends up with the last entry's ID.
                MyStore.ToshibaTec.PettyCash.SetFlags(Buchung.PettySolver.PettyCashEntry.AFileID,
                                                      -1, -1, -1,
                                                      LastBookingID, True, False, -1)
                drDTFile.IsBooked = True
                drDTFile.IsSolvedToDetails = True
                drDTFile.AccountingDataID = LastBookingID
                drDTFile.AcceptChanges()
            Next Buchung

            ReturnValue.Solved = True

        End If

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Books L and R file entries straight from the petty cash data, one row per entry, for every
    ''' template whose accounts are not -1. Entries with amount 0, entries already booked and, when
    ''' the template has keywords, entries whose two texts do not match are skipped. The booking
    ''' text is the template text with placeholders filled, followed by the entry texts and
    ''' shortened by ReworkBookingText. Each currency other than "EUR" is collected once and
    ''' reported in a single protocol line at the end.
    ''' </summary>
    Private Sub Book_L_R_File(ByVal MyAccountingConvBasic As AccountingConverterBasics, _
                                     ByVal CashAccountNo As Integer, _
                                     ByVal CostCenter As String, ByVal CostUnit As String, _
                                     ByVal AccountProlongation As String, _
                                     ByVal FillAccDocNoDate As Boolean)

        Dim CurrenciesFound As New List(Of String)

        ' Same version test as in the caller, so nothing is booked for older versions even if this
        ' is called directly.
        If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then
            'Neue Programmversion, neue Optionen.
            MyCashAccountingTemplates.Sort = "KeyWords DESC"
            ' The descending KeyWords sort set just above puts templates with keywords before
            ' those with an empty keyword line, so they are processed first. The sort is set on
            ' the shared template view and is reset after the loop.
            For Each CashAccountingTemplate As DataRowView In MyCashAccountingTemplates
                Dim Template As NorroDex.tabStoreCashAccountingTemplatesRow
                Template = CashAccountingTemplate.Row

                If Template.Account <> -1 AndAlso _
                    Template.ContraAccount <> -1 Then

                    'Jetzt brauchen wir erst mal die L- bzw. R-File Daten
                    Dim PettyEntriesArray As List(Of ToshibaTecPettyCash.PettyCashEntry)
                    ' Unlike Solve_D_T_Row_To_A_FileValues, no booking date is passed here.
                    PettyEntriesArray = MyStore.ToshibaTec.PettyCash.GetData(Template)

                    If PettyEntriesArray IsNot Nothing Then
                        If PettyEntriesArray.Count > 0 Then
                            For Each PettyEntry As ToshibaTecPettyCash.PettyCashEntry In PettyEntriesArray
                                Dim fBookPositionAccount As Boolean = True

                                If PettyEntry.Amount = 0 Then
                                    fBookPositionAccount = False
                                End If

                                If fBookPositionAccount Then
                                    If PettyEntry.IsAccountingBooked Then
                                        fBookPositionAccount = False
                                    End If
                                End If

                                If fBookPositionAccount Then
                                    If Template.KeyWords.Trim.Length > 0 Then
                                        ' The two entry texts joined by a space are checked; the
                                        ' name is not, unlike on the detail path.
                                        If Not Me.AreKeywordsMatching(Template.KeyWords, PettyEntry.BookingText1 & " " & PettyEntry.BookingText2) Then
                                            fBookPositionAccount = False
                                        End If
                                    End If
                                End If

                                If fBookPositionAccount Then
                                    Dim Account As Integer
                                    Dim Contraaccount As Integer
                                    Dim GetAccountsResult As GetBookingAccountsResult

                                    ' Accounts follow the same rule: 0 means the cash account, and
                                    ' the prolongation is appended.
                                    GetAccountsResult = GetBookingAccounts(Template, CashAccountNo, AccountProlongation)
                                    Account = GetAccountsResult.Account
                                    Contraaccount = GetAccountsResult.Contraaccount

                                    Dim AccountingDataID As Integer

                                    Dim DocNo1 As String
                                    Dim CostCenter0 As String
                                    Dim CostUnit0 As String


                                    Dim BookingText As String = Me.GetPettyBookingText(PettyEntry)


                                    'Incentive 30965: Hier wird in der 2.8.1 ausschließlich der Text bei der Buchung der EA- bzw. ZM-Felder in der 
                                    'Fibuimportdatei abgemischt.
                                    BookingText = Me.FitBookingText(Template.Text, _
                                                                    PettyEntry.BookingDate, PettyEntry.FileName)

                                    ' The two entry texts are appended after the filled template
                                    ' text, then the whole is trimmed and shortened.
                                    BookingText = BookingText & " " & PettyEntry.BookingText1 & " " & PettyEntry.BookingText2

                                    BookingText = BookingText.Trim()


                                    BookingText = Me.ReworkBookingText(BookingText)
                                    ' A numeric document number loses its leading zeros; text that
                                    ' does not parse stays trimmed as it is.
                                    DocNo1 = PettyEntry.DocNo.Trim()
                                    Try
                                        DocNo1 = Convert.ToInt32(PettyEntry.DocNo).ToString()
                                    Catch ex As Exception

                                    End Try
                                    ' The template's placeholder can replace the entry's number.
                                    DocNo1 = Me.GetDocNo1(Template.DocNo1, PettyEntry.BookingDate, DocNo1)

                                    If MyConverter.AccountingSystem = "Sage Office Line" Then
                                        If DocNo1.Trim.Length = 0 Then
                                            DocNo1 = Format(PettyEntry.BookingDate, "yyMMdd")
                                        End If
                                    End If


                                    CostCenter0 = ""
                                    CostUnit0 = ""
                                    If Not Template.BookWithoutCostCenter Then
                                        If Template.CostCenter.Trim.Length = 0 Then
                                            CostCenter0 = CostCenter
                                        Else
                                            CostCenter0 = Template.CostCenter.Trim
                                        End If

                                        If Template.CostUnit.Trim.Length = 0 Then
                                            CostUnit0 = CostUnit
                                        Else
                                            CostUnit0 = Template.CostUnit.Trim
                                        End If
                                    End If
                                    ' The sign change is applied to the entry's own Amount before
                                    ' the row is written.
                                    If Template.ChangeSign Then
                                        PettyEntry.Amount = PettyEntry.Amount * -1
                                    End If

                                    ' These rows carry no D_T or A file ID, only the L and R file
                                    ' IDs, and the template's CompressToMonth can merge them.
                                    AccountingDataID = Me.WriteAccountingRow(MyAccountingConvBasic, _
                                                                             Template.CashAccountingTemplateID, Template.CompressToMonth, _
                                                                             Convert.ToDouble(PettyEntry.Amount), _
                                                                             PettyEntry.Currency, PettyEntry.BookingDate, _
                                                                             Template.TaxCodeContraAccount, Template.TaxKeyContraAccount,
                                                                             Contraaccount, _
                                                                             Template.TaxKeyAccount, _
                                                                             Account, DocNo1, _
                                                                             "", CostCenter0, CostUnit0, _
                                                                             BookingText, -1, -1, _
                                                                             PettyEntry.LFileID, PettyEntry.RFileID)

                                    ' Currencies are compared trimmed and upper-cased, so "usd "
                                    ' and "USD" count once.
                                    If PettyEntry.Currency.ToUpper.Trim <> "EUR" Then
                                        Dim fCurrencyFound As Boolean = False
                                        For Each CurrentCurrency As String In CurrenciesFound
                                            If CurrentCurrency = PettyEntry.Currency.ToUpper.Trim Then
                                                fCurrencyFound = True
                                                Exit For
                                            End If
                                        Next CurrentCurrency
                                        If Not fCurrencyFound Then
                                            CurrenciesFound.Add(PettyEntry.Currency.ToUpper.Trim)
                                        End If

                                    End If

                                    ' Flags the entry by its KFileID, LFileID and RFileID as
                                    ' booked under the new row's ID.
                                    MyStore.ToshibaTec.PettyCash.SetFlags(-1, PettyEntry.KFileID, PettyEntry.LFileID, PettyEntry.RFileID, _
                                                                          AccountingDataID, True, False, -1)
                                End If

                            Next PettyEntry

                        End If


                    End If


                End If

            Next CashAccountingTemplate
            ' Restores the view's unsorted order for the other users of MyCashAccountingTemplates.
            MyCashAccountingTemplates.Sort = ""

            If CurrenciesFound.Count > 0 Then
                'Meldung erzeugen
                Dim CurrenciesList As String = ""
                ' The currencies are joined with line breaks for message 502593.
                For Each CurrenyString As String In CurrenciesFound
                    If CurrenciesList.Length > 0 Then
                        CurrenciesList = CurrenciesList & ControlChars.CrLf
                    End If
                    CurrenciesList = CurrenciesList & CurrenyString
                Next CurrenyString
                Me.Add_D_T_FileConversionProtocolEntry(Me.GetAccountingTableName(),
                                                       -1,
                                                       MyConverter.Messenger.Message(502593).Text(CurrenciesList))
            End If
        End If


    End Sub
    ''' <summary>
    ''' Evens out cent differences between a D_T total and the rows booked for it when value
    ''' correction factors split the total over several templates. For each non-zero D_T row, the
    ''' matching templates with a non-zero ValueCorrectionFactor are taken. For each of them, the
    ''' day's rows with that template's booked accounts and contra tax key are collected and summed.
    ''' If there are at least two rows and the sum is off by at most 0.02, the difference is moved
    ''' onto the largest rows in steps of 0.01.
    ''' </summary>
    Private Sub CorrectRoundingDifferences()
        Dim CashAccountingData As DataView = MyStore.ToshibaTec.Cash.D_T_File_Data
        Dim Table As DataTable = Me.CashAccountingData.Table

        For Each Rws As DataRowView In CashAccountingData

            Dim fDiffCorrect As Boolean = True
            Dim Row As NorroDex.tabStore_D_T_FileRow
            Dim Templates As List(Of NorroDex.tabStoreCashAccountingTemplatesRow) = Nothing

            Row = Rws.Row

            ' Zero totals were never booked, so there is nothing to correct.
            If Row.Amount = 0 Then
                fDiffCorrect = False

            End If

            If fDiffCorrect Then
                'Wenn er da ist und ein Buchungskonto vorhanden ist, immer noch passende Buchungen suchen
                'Die Abweichung errechnen.
                Templates = Me.GetMatchingAccountingTemplate(Row)

            End If

            If fDiffCorrect Then
                If Templates Is Nothing OrElse Templates.Count = 0 Then
                    fDiffCorrect = False

                Else
                    ' Templates without a correction factor take no part.
                    Templates = (From t As NorroDex.tabStoreCashAccountingTemplatesRow In Templates Where t.ValueCorrectionFactor <> 0).ToList()
                End If

            End If

            If Templates Is Nothing OrElse Templates.Count = 0 Then
                fDiffCorrect = False
            End If

            If fDiffCorrect Then
                Dim RowList As New List(Of DataRow)
                'Der Sinn der ValueCorrectionFactor ist, dass wenn in einer Buchung mehrere Konten
                'aus verschiedenen Templatebezug bebucht sind (z.B. Zuzahlung und Abholung bei Lohn) die Bildsumme nach 
                'Euro - Letzentstellen abweichen kann. Dazu benötigt man mindestens zwei Konten, die für den Diff korrigiert werden.
                Dim CurrentValueCorrectionAmount As Decimal = New Decimal(0)

                For Each Template As NorroDex.tabStoreCashAccountingTemplatesRow In Templates
                    ' The filter uses the account numbers as booked, with the cash-account
                    ' substitution and prolongation applied. The values 0 are left
                    ' out of the filter.
                    Dim BookedAccounts As GetBookingAccountsResult = GetBookingAccounts(Template, Me.GetCashAccountNo(False), MyStore.GetAccountProlongation())
                    ' Rows written with CompressToMonth carry the last day of the month as their
                    ' date, so they only match totals of that day.
                    Dim filter As String = "Date =" & dekodiUniversal.DateTime.SqlDate(Row.BookingDate, False)
                    If BookedAccounts.Account <> 0 Then
                        filter = filter & " AND Account=" & BookedAccounts.Account.ToString()
                    End If
                    If BookedAccounts.Contraaccount <> 0 Then
                        filter = filter & " AND ContraAccount=" & BookedAccounts.Contraaccount.ToString()
                    End If
                    If Template.TaxKeyContraAccount <> "" Then
                        ' Quotes in the tax key are doubled so the filter expression stays valid.
                        filter = filter & " AND TaxKeyContraAccount='" & Template.TaxKeyContraAccount.Replace("'", "''") & "'"
                    End If

                    Using View As New DataView(Table, filter, "", DataViewRowState.CurrentRows)
                        If View IsNot Nothing AndAlso _
                               View.Count > 0 Then
                            For Each Buchung As DataRowView In View
                                RowList.Add(Buchung.Row)
                                ' Amounts are summed with their stored signs.
                                CurrentValueCorrectionAmount += CDec(Buchung.Row.Item("Amount"))
                            Next Buchung
                        End If
                    End Using
                Next

                ' A single row gives nothing to spread the difference over.
                If RowList.Count > 1 Then
                    'Zwei Templates gebucht
                    If Convert.ToDouble(CurrentValueCorrectionAmount) <> Row.Amount Then
                        Dim Diff As Double
                        Dim DifferenceCorrectionAmount As Double

                        ' Example: a total of 10.01 split over two templates with different
                        ' accounts and factors 0.5 and 0.5 books 5.01 twice, because
                        ' GetBookingAmount rounds 5.005 away from zero. The sum 10.02 gives Diff
                        ' -0.01, so 0.01 is taken off the first of the two rows, leaving 5.00 and
                        ' 5.01.
                        Diff = Math.Round(Row.Amount - Convert.ToDouble(CurrentValueCorrectionAmount), 2)

                        If Math.Abs(Diff) <= 0.02 Then
                            'Chance gegeben.
                            DifferenceCorrectionAmount = 1 / 100
                            If Diff < 0 Then
                                DifferenceCorrectionAmount = DifferenceCorrectionAmount * -1
                            End If
                            ' Largest amounts first, so the correction lands on the biggest rows.
                            RowList = (From r As DataRow In RowList
                                                     Order By CDec(r.Item("Amount")) Descending).ToList()
                            ' Diff is at most 0.02 and each row in a pass takes 0.01, so with at
                            ' least two rows the loop ends within one pass and no row changes by
                            ' more than a cent.
                            Do While Diff <> 0
                                For Each dRow As DataRow In RowList
                                    dRow.Item("Amount") = Math.Round(CDbl(dRow.Item("Amount")) + DifferenceCorrectionAmount, 2)
                                    ' Each change is accepted at once, so the corrected amounts
                                    ' are not pending changes.
                                    dRow.AcceptChanges()
                                    Diff = Math.Round(Diff - DifferenceCorrectionAmount, 2)
                                    If Diff = 0 Then
                                        Exit For
                                    End If
                                Next dRow
                            Loop


                        End If
                    End If
                End If
            End If
        Next Rws

    End Sub

    ''' <summary>
    ''' Merges booking rows that agree in date, account, tax keys, contra account, cost center,
    ''' document numbers, booking text (ignoring case) and currency. The merged row keeps the first
    ''' row's cost unit and loses its source IDs. Only rows of a template with CompressToDay are
    ''' merged, and only with rows of the same template.
    ''' </summary>
    Private Sub CompressBookings()
        ' Holds the IDs of templates with CompressToDay; each ID selects one group of rows to
        ' merge.
        Dim DeleteIDs As New List(Of Integer)

        For Each CashTemplate As DataRowView In MyStore.ToshibaTec.Cash.CashAccountingTemplates
            Dim AccTemplate As NorroDex.tabStoreCashAccountingTemplatesRow = CashTemplate.Row

            If AccTemplate.CompressToDay Then
                DeleteIDs.Add(AccTemplate.CashAccountingTemplateID)
            End If
        Next CashTemplate
        'Gibt es komprimierbaren Buchungen?
        If DeleteIDs.Count > 0 Then
            'Wenn ja, der Reihe nach öffnen.

            For Each DeleteID As Integer In DeleteIDs
                'Erstmal alle Tags nach DeleteID absuchen und in die direkte Lösch Liste aufnehmen.
                Dim RowList As New List(Of DataRow)
                ' Each read of CashAccountingData builds a new view and accepts the table's
                ' changes, which also removes rows deleted during the previous group's pass.
                Using AccountingData As DataView = MyStore.ToshibaTec.Cash.CashAccountingData
                    For Each Drv As DataRowView In AccountingData
                        Dim Row As DataRow = Drv.Row
                        ' Rows already marked CanBeDeleted are left out of the group.
                        If Not Convert.ToBoolean(Row.Item("CanBeDeleted")) AndAlso Convert.ToInt32(Row.Item("AccountingTemplateID")) = DeleteID Then
                            RowList.Add(Row)
                        End If
                    Next Drv
                End Using

                If RowList.Count > 0 Then
                    For A As Integer = 0 To RowList.Count - 1
                        Dim innerRow As DataRow
                        Dim innerRowGegencheckt As DataRow
                        innerRow = RowList.Item(A)
                        'Wenn die Zeile vorher zum Komprimieren angestellt wurde, muss sie gleich übersprungen werden.
                        If Not Convert.ToBoolean(innerRow.Item("CanBeDeleted")) Then


                            ' Every other row of the group is compared with row A. A match adds
                            ' its amount to A and marks it CanBeDeleted, so it is skipped both as
                            ' A and as B afterwards. Example: three rows of one template on one
                            ' day with equal keys and amounts of 10.00, 20.00 and 5.00 leave a
                            ' single row of 35.00.
                            For B As Integer = 0 To RowList.Count - 1
                                If A <> B Then
                                    'Auch bei der Zeile, die gegengeprüft werden soll, muss hier erst mal überprüft werden, ob sie 
                                    'zum Löschen markiert ist, weil sie im vorhergehenden Komprimierungszustand beteiligt war.
                                    innerRowGegencheckt = RowList.Item(B)
                                    If Not Convert.ToBoolean(innerRowGegencheckt.Item("CanBeDeleted")) Then
                                        'Ab jetzt das Differenzial
                                        Dim EqualFlag As Boolean = True
                                        ' Every key named in the summary must match; a mismatch on
                                        ' any one of them ends the checks for this pair.
                                        If Convert.ToDateTime(innerRowGegencheckt.Item("Date")) <> _
                                            Convert.ToDateTime(innerRow.Item("Date")) Then
                                            EqualFlag = False
                                        End If

                                        If EqualFlag Then
                                            If Convert.ToInt32(innerRowGegencheckt.Item("Account")) <> _
                                                Convert.ToInt32(innerRow.Item("Account")) Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("TaxKeyAccount").ToString() <> _
                                                innerRow.Item("TaxKeyAccount").ToString() Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If Convert.ToInt32(innerRowGegencheckt.Item("ContraAccount")) <> _
                                                Convert.ToInt32(innerRow.Item("ContraAccount")) Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("TaxKeyContraAccount").ToString() <> _
                                                innerRow.Item("TaxKeyContraAccount").ToString() Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("Costcenter").ToString() <> _
                                                innerRow.Item("CostCenter").ToString() Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("DocNo1").ToString() <> _
                                                innerRow.Item("DocNo1").ToString() Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("DocNo2").ToString() <> _
                                                innerRow.Item("DocNo2").ToString() Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("BookingText").ToString().Trim().ToUpper() <> _
                                                innerRow.Item("BookingText").ToString().Trim().ToUpper() Then
                                                EqualFlag = False
                                            End If
                                        End If
                                        If EqualFlag Then
                                            If innerRowGegencheckt.Item("Currency").ToString() <> _
                                                innerRow.Item("Currency").ToString() Then
                                                EqualFlag = False
                                            End If
                                        End If

                                        If EqualFlag Then
                                            ' Amounts are added as Double.
                                            innerRow.Item("Amount") = Convert.ToDouble(innerRow.Item("Amount")) + Convert.ToDouble(innerRowGegencheckt.Item("Amount"))
                                            ' The merged row loses its template and source IDs, so
                                            ' it no longer points back to one D_T, A, L or R row.
                                            ' Groups select by AccountingTemplateID, so no later
                                            ' group picks it up.
                                            innerRow.Item("AccountingTemplateID") = -1
                                            innerRow.Item("SplitID") = -1
                                            innerRow.Item("D_T_FileID") = -1
                                            innerRow.Item("A_FileID") = -1
                                            innerRow.Item("L_FileID") = -1
                                            innerRow.Item("R_FileID") = -1
                                            innerRow.Item("IsCompressed") = True
                                            innerRow.AcceptChanges()


                                            innerRowGegencheckt.Item("CanBeDeleted") = True
                                            innerRowGegencheckt.AcceptChanges()
                                        End If
                                    End If
                                End If
                            Next B
                        End If

                    Next A
                    If RowList.Count > 0 Then
                        ' Marked rows are deleted only after all comparisons are done, and the
                        ' final AcceptChanges removes them from the table.
                        For Each RowToDelete As DataRow In RowList
                            If Convert.ToBoolean(RowToDelete.Item("CanBeDeleted")) Then
                                RowToDelete.Delete()
                            End If
                        Next RowToDelete
                    End If
                End If
            Next DeleteID

            MyStore.ToshibaTec.Cash.CashAccountingData.Table.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Builds a text from a petty entry for two of the accounting systems and returns "" for the
    ''' others. The first joins the number, the trimmed name and the two entry texts with ", ". The
    ''' second starts with the number only for Advance, Wage and WorkWear entries and adds the
    ''' untrimmed name and the texts the same way. When its result is longer than 30 characters, it
    ''' is shortened with ReworkBookingText. Example: number 12, an empty name and texts "Benzin"
    ''' and "" give "12, Benzin" in the first system.
    ''' </summary>
    Private Function GetPettyBookingText(ByVal PettyEntry As ToshibaTecPettyCash.PettyCashEntry) As String
        Dim ReturnValue As String = ""

        If MyConverter.AccountingSystem = "SBW-Rewe 32" Then
            ReturnValue = PettyEntry.No.ToString()

            If PettyEntry.Name.Trim().Length > 0 Then
                If ReturnValue.Length > 0 Then
                    ReturnValue = ReturnValue & ", "
                End If
                ReturnValue = ReturnValue & PettyEntry.Name.Trim()
            End If
            Dim TextString As String = PettyEntry.BookingText1 & " " & PettyEntry.BookingText2
            If TextString.Trim.Length > 0 Then
                If ReturnValue.Length > 0 Then
                    ReturnValue = ReturnValue & ", "
                End If
                ReturnValue = ReturnValue & TextString.Trim()
            End If
        End If
        If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
            If PettyEntry.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.Advance Or _
               PettyEntry.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.Wage Or _
               PettyEntry.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.WorkWear Then
                ReturnValue = PettyEntry.No.ToString()
            End If

            If PettyEntry.Name.Trim().Length > 0 Then
                If ReturnValue.Length > 0 Then
                    ReturnValue = ReturnValue & ", "
                End If
                ReturnValue = ReturnValue & PettyEntry.Name
            End If
            Dim TextString As String = PettyEntry.BookingText1 & " " & PettyEntry.BookingText2
            If TextString.Trim.Length > 0 Then
                If ReturnValue.Length > 0 Then
                    ReturnValue = ReturnValue & ", "
                End If
                ReturnValue = ReturnValue & TextString.Trim()
            End If

            ' Only this system shortens long texts here.
            If ReturnValue.Length > 30 Then
                ReturnValue = Me.ReworkBookingText(ReturnValue)
            End If
        End If

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Shortens a booking text word by word. The text is split at spaces into at most 200 parts,
    ''' and each part runs through the replacements in the order listed. The non-empty parts are
    ''' then joined again, each preceded by one space, so a non-empty result starts with a space.
    ''' The replacements go through ReplaceWord and so ignore case.
    ''' </summary>
    Friend Function ReworkBookingText(ByVal CurrText As String) As String

        CurrText.Trim()
        Dim ValueParts() As String
        Dim j As Integer
        ValueParts = CurrText.Split(New Char() {Convert.ToChar(" ")}, 200)
        For j = 0 To ValueParts.Length - 1
            ValueParts(j).ToUpper()
            ' A part holds no space, so a match replaces everything from its start to the end of
            ' the part: "Vorschuss" becomes "Vorsch." and "Kassendifferenz" becomes "K.Diff.".
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Kassendif", "K.Diff.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Safedif", "SafeDiff.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Vorschus", "Vorsch.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Vorschuß", "Vorsch.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Auszahl", "Azlg.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Besprechung", "Bespr.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "oder", "od.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "und", "u.")
            ' An empty replacement removes the whole part, which the join at the end then drops.
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Herr", "")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Frau", "")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Lohn", "")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "auf", "")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "für", "")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Tankstelle", "Tankst")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Benzin", "Benz")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Essenmarken", "EssMrk")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Bürobedarf", "Bürobed")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Parkhaus", "Parkh.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Restaurant", "Rest")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "EC-Karten", "ECKrt.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Belege", "Blg.")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Scheck", "Schk")

            ' Removes a comma and everything after it within the part, so "12,50" becomes "12".
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), ",", "")


            'Reihenfolge unbedingt so lassen, sonst falsche Ersetzung!!!
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Januar", "1")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Jan.", "1")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Februar", "2")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Feb.", "2")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "März", "3")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Mrz.", "3")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "April", "4")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Apr.", "4")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Mai", "5")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Juni", "6")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Jun.", "6")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Juli", "7")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Jul.", "7")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "August", "8")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Aug.", "8")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "September", "9")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Sept.", "9")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Oktober", "10")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Okt.", "10")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "November", "11")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Nov.", "11")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Dezember", "12")
            ValueParts(j) = Me.ReplaceWord(ValueParts(j), "Dez.", "12")
            ValueParts(j) = ValueParts(j).Trim
        Next j

        CurrText = ""
        For Each ValuePart As String In ValueParts
            If ValuePart.Length > 0 Then
                CurrText = CurrText & " " & ValuePart
            End If
        Next ValuePart

        Return CurrText

    End Function


    ''' <summary>
    ''' Replaces, ignoring case, the first occurrence of OldWord and the rest of Text after it with
    ''' NewWord, as used by ReworkBookingText, whose parts hold no spaces. A word that starts with a
    ''' letter only counts when no letter stands before it, so "und" does not match inside "Grund".
    ''' </summary>
    Private Function ReplaceWord(ByVal Text As String, _
                                 ByVal OldWord As String, _
                                 ByVal NewWord As String) As String

        Dim MyOldText As String
        Dim MyOldWord As String
        Dim WordStartPos, WordEndPos As Integer
        Dim j As Integer
        MyOldText = Text.ToUpper()
        MyOldWord = OldWord.ToUpper()
        ' InStr is 1-based and returns 0 when nothing is found. The letter check looks at the
        ' character before the match, at the 0-based index WordStartPos - 2.
        WordStartPos = InStr(MyOldText, MyOldWord)
        ' A word that starts with a letter only matches at the start of a word.
        If WordStartPos > 1 AndAlso Char.IsLetter(MyOldWord, 0) AndAlso Char.IsLetter(MyOldText, WordStartPos - 2) Then WordStartPos = 0
        WordEndPos = -1
        If WordStartPos > 0 Then
            For j = WordStartPos - 1 To MyOldText.Length() - 1
                If MyOldText.Substring(j) = " " Then
                    WordEndPos = j
                    Exit For
                End If
            Next j
            If WordEndPos = -1 Then
                WordEndPos = MyOldText.Length()
            End If
        End If

        If (WordStartPos > 0 And WordEndPos >= WordStartPos) Then
            ' Converts back to a 0-based index for Substring.
            WordStartPos = WordStartPos - 1
            If WordStartPos < 0 Then WordStartPos = 0


            Dim FirstPartLeft, FirstPartRight As String
            FirstPartLeft = Text.Substring(0, WordStartPos)

            FirstPartRight = Text.Substring(WordEndPos, Text.Length() - WordEndPos)

            Text = FirstPartLeft & NewWord & FirstPartRight

        End If
        Return Text
    End Function

    ''' <summary>
    ''' Turns a raw amount into the booked one. The sign change comes first, then the
    ''' ValueCorrectionFactor rounded to cents away from zero (factors 0 and 1 leave the amount as
    ''' it is), then Round510, and finally rounding to three places. Example: 100.00 with ChangeSign
    ''' and factor 0.5 gives -50.00. A zero amount stays 0.
    ''' </summary>
    Private Function GetBookingAmount(ByVal Amount As Decimal, ByVal drTemplate As NorroDex.tabStoreCashAccountingTemplatesRow) As Decimal
        Dim ReturnValue As Decimal

        ReturnValue = Amount

        If Amount <> 0 Then
            If drTemplate.ChangeSign Then
                ReturnValue = ReturnValue * -1
            End If
            If drTemplate.ValueCorrectionFactor <> 0 AndAlso _
               drTemplate.ValueCorrectionFactor <> 1 Then
                ' AwayFromZero turns 5.005 into 5.01 and -5.005 into -5.01.
                ReturnValue = Math.Round(ReturnValue * drTemplate.ValueCorrectionFactor, 2, MidpointRounding.AwayFromZero)
            End If
            If drTemplate.Round510 Then
                ReturnValue = Me.Round510(ReturnValue)
            End If
        End If

        ReturnValue = Math.Round(ReturnValue, 3)

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Collects the store's templates whose field has the D_T row's D_T field ID; L and R templates
    ''' never match. Keywords are not checked here and only affect the order: templates with
    ''' keywords come first, and each group keeps its original order. GetCashAccountingFieldDetails
    ''' throws if a template's field is missing.
    ''' </summary>
    Friend Function GetMatchingAccountingTemplate(ByVal drDTFile As NorroDex.tabStore_D_T_FileRow) As List(Of NorroDex.tabStoreCashAccountingTemplatesRow)
        Dim ReturnValue As New List(Of NorroDex.tabStoreCashAccountingTemplatesRow)

        Dim TemplateView As DataView

        TemplateView = CashAccountingTemplates
        For Each Drv As DataRowView In TemplateView
            Dim drTemplate As NorroDex.tabStoreCashAccountingTemplatesRow
            Dim AccountingFields As NorroDex.tabStoreCashAccountingFieldsRow

            drTemplate = Drv.Row
            AccountingFields = MyStore.ToshibaTec.Cash.GetCashAccountingFieldDetails(drTemplate.CashAccountingFieldID)

            If AccountingFields.D_T_FileFieldID >= 0 Then
                If drDTFile.D_T_FileFieldID = AccountingFields.D_T_FileFieldID Then
                    ReturnValue.Add(drTemplate)
                End If
            End If
        Next Drv

        If ReturnValue.Count > 1 Then
            Dim Sorted As Boolean = True
            ' Each pass swaps at most one keyword-less template standing right before one with
            ' keywords and then starts over. The loop ends when a full pass finds no such pair.
            While Sorted
                Sorted = False
                For j As Integer = 0 To ReturnValue.Count - 2
                    Dim t1 As NorroDex.tabStoreCashAccountingTemplatesRow = ReturnValue(j)
                    Dim t2 As NorroDex.tabStoreCashAccountingTemplatesRow = ReturnValue(j + 1)
                    If t1.KeyWords.Trim().Length = 0 And t2.KeyWords.Trim().Length > 0 Then
                        ReturnValue(j) = t2
                        ReturnValue(j + 1) = t1
                        Sorted = True
                        Exit For
                    End If
                Next j
            End While

        End If


        Return ReturnValue

    End Function

    ''' <summary>
    ''' Returns the templates whose field is the coinage D_T field, but only for a deposit template:
    ''' its field must be DTDepositFieldID or DTDepositTargetFieldID, with Round510 set and
    ''' CompressToMonth off. In every other case the result is an empty array, never Nothing.
    ''' </summary>
    Friend Function GetCoinageAccountingTemplates(ByVal drTemplateDeposit As NorroDex.tabStoreCashAccountingTemplatesRow) As NorroDex.tabStoreCashAccountingTemplatesRow()
        Dim MatchingCoinageTemplate As New List(Of NorroDex.tabStoreCashAccountingTemplatesRow)
        Dim TemplateView As DataView
        Dim DTFileField As NorroDex.tab_D_T_FileFieldsRow = Nothing
        Dim CoinageEntry As Boolean = False
        Dim AccountingFields As NorroDex.tabStoreCashAccountingFieldsRow

        TemplateView = CashAccountingTemplates

        AccountingFields = MyStore.ToshibaTec.Cash.GetCashAccountingFieldDetails(drTemplateDeposit.CashAccountingFieldID)
        If AccountingFields.D_T_FileFieldID <> -1 Then
            DTFileField = Me.Get_D_T_FileField(AccountingFields.D_T_FileFieldID)
            ' And binds more tightly than Or, so this reads as (deposit field and Round510 and not
            ' CompressToMonth) or (target field and the same two conditions).
            If DTFileField.D_T_FileFieldID = DTDepositFieldID And drTemplateDeposit.Round510 And Not drTemplateDeposit.CompressToMonth Or _
                DTFileField.D_T_FileFieldID = DTDepositTargetFieldID And drTemplateDeposit.Round510 And Not drTemplateDeposit.CompressToMonth Then
                CoinageEntry = True
            End If
        End If

        If CoinageEntry Then
            'Es gibt Münzen
            For Each Drv As DataRowView In TemplateView
                Dim drTemplate As NorroDex.tabStoreCashAccountingTemplatesRow
                drTemplate = Drv.Row
                AccountingFields = MyStore.ToshibaTec.Cash.GetCashAccountingFieldDetails(drTemplate.CashAccountingFieldID)
                DTFileField = Me.Get_D_T_FileField(AccountingFields.D_T_FileFieldID)
                ' AndAlso tests the field ID first, so DTFileField is not read for templates
                ' without a D_T field.
                If AccountingFields.D_T_FileFieldID <> -1 AndAlso DTFileField.D_T_FileFieldID = DTCoinageFieldID Then
                    MatchingCoinageTemplate.Add(drTemplate)
                End If
            Next Drv
        End If

        ' An upper bound of -1 gives a zero-length array when nothing matched.
        Dim DefaultCoinage(MatchingCoinageTemplate.Count - 1) As NorroDex.tabStoreCashAccountingTemplatesRow

        For j As Integer = 0 To MatchingCoinageTemplate.Count - 1
            DefaultCoinage(j) = MatchingCoinageTemplate.Item(j)
        Next j
        Return DefaultCoinage
    End Function

    ''' <summary>
    ''' Returns False as soon as one template has both Account and ContraAccount at 0, and True when
    ''' there are no templates.
    ''' </summary>
    Friend Function AreTemplatesAccountsComplete() As Boolean
        Dim ReturnValue As Boolean = True

        If Me.CashAccountingTemplates IsNot Nothing And Me.CashAccountingTemplates.Count > 0 Then
            For Each TemplateRow As DataRowView In Me.CashAccountingTemplates
                Dim TemplateDR As NorroDex.tabStoreCashAccountingTemplatesRow
                TemplateDR = TemplateRow.Row
                If TemplateDR.Account = 0 And TemplateDR.ContraAccount = 0 Then
                    ReturnValue = False
                    Exit For
                End If
            Next TemplateRow
        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' KeyWordLine holds keys separated by semicolons. The test ignores case and is True when any
    ''' key matches. A plain key must equal one space-separated word of the text, while a key longer
    ''' than two characters and wrapped in % on both ends matches anywhere in the text. An empty
    ''' keyword line matches everything. Example: "BENZIN;%TANK%" matches "Diesel Tankstelle"
    ''' through the second key.
    ''' </summary>
    Private Function AreKeywordsMatching(ByVal KeyWordLine As String, ByVal BookingText As String) As Boolean
        Dim ReturnValue As Boolean = True

        If KeyWordLine.Trim.Length > 0 Then
            KeyWordLine = KeyWordLine.Trim.ToUpper()
            BookingText = BookingText.Trim.ToUpper()
            Dim KeyWords() As String
            Dim BookingTextWords() As String

            KeyWords = KeyWordLine.Split(Convert.ToChar(";"))
            BookingTextWords = BookingText.Split(Convert.ToChar(" "))
            If KeyWords.Length > 0 Then
                ReturnValue = False
                For Each Key As String In KeyWords
                    ' An empty key, as after a trailing semicolon, equals an empty word, and the
                    ' split yields one for an empty text or for double spaces.
                    Key = Key.Trim
                    Dim SrchMode As Boolean = True
                    If Key.Length > 2 AndAlso _
                       (Key.Substring(0, 1) = "%" And _
                        Key.Substring(Key.Length - 1, 1) = "%") Then
                        SrchMode = False
                        ' The % signs are stripped and the rest is searched for in the whole text.
                        Key = Key.Substring(1, Key.Length - 2)
                    End If

                    For Each Word As String In BookingTextWords
                        If SrchMode Then
                            If Word = Key Then
                                ReturnValue = True
                                Exit For
                            End If
                        Else
                            If InStr(BookingText, Key) > 0 Then
                                ReturnValue = True
                                Exit For
                            End If
                        End If
                    Next Word
                    If ReturnValue Then
                        Exit For
                    End If
                Next Key
            End If
        End If
        Return ReturnValue

    End Function

    ''' <summary>
    ''' Asks the petty cash object for the template's entries on the D_T row's booking date and
    ''' pairs each kept entry with the template. With keywords set, an entry is kept only if its
    ''' texts plus its name match. An entry with no text and no name is kept without a check.
    ''' Returns an empty list when nothing is found.
    ''' </summary>
    Private Function Solve_D_T_Row_To_A_FileValues(ByVal drCashData As NorroDex.tabStore_D_T_FileRow, ByVal drTemplate As NorroDex.tabStoreCashAccountingTemplatesRow) As List(Of PCSolver)
        'Liefert die Daten zum Schlüssel zurück, die solvierbar sind, ansonsten leere Liste

        Dim ReturnValueList As New List(Of PCSolver)
        Dim PettyArray As List(Of ToshibaTecPettyCash.PettyCashEntry)
        PettyArray = MyStore.ToshibaTec.PettyCash.GetData(drTemplate, drCashData.BookingDate)

        If PettyArray IsNot Nothing Then
            If PettyArray.Count > 0 Then
                For Each PettyEntry As ToshibaTecPettyCash.PettyCashEntry In PettyArray
                    Dim fPositionsEntry As Boolean = True

                    If drTemplate.KeyWords.Trim.Length > 0 Then
                        Dim BookingText As String
                        BookingText = PettyEntry.BookingText1.Trim() & " " & PettyEntry.BookingText2
                        BookingText = BookingText.Trim
                        ' When text and name are both empty, the entry is kept without a keyword
                        ' check.
                        If (BookingText + PettyEntry.Name).Trim.Length > 0 Then
                            fPositionsEntry = False
                            If Me.AreKeywordsMatching(drTemplate.KeyWords, BookingText & " " & PettyEntry.Name) Then
                                fPositionsEntry = True
                            End If
                        End If
                    End If

                    If fPositionsEntry Then

                        Dim AddStruct As PCSolver

                        AddStruct.PettyCashEntry = PettyEntry
                        AddStruct.drTemplate = drTemplate
                        ReturnValueList.Add(AddStruct)
                    End If

                Next PettyEntry
                PettyArray.Clear()
                PettyArray = Nothing
            End If
        End If

        Return ReturnValueList

    End Function

    ''' <summary>
    ''' Pairs a petty cash entry with the template that returned it.
    ''' </summary>
    Private Structure PCSolver
        Public PettyCashEntry As ToshibaTecPettyCash.PettyCashEntry
        Public drTemplate As NorroDex.tabStoreCashAccountingTemplatesRow
    End Structure


    'Gibt die ID der geschriebenen Buchung zurück, sonst -1.
    Private Function WriteAccountingRow(ByVal AccConvBasic As AccountingConverterBasics, _
                                        ByVal TemplateID As Integer, ByVal fCompress As Boolean, _
                                        ByVal Amount As Double, ByVal Currency As String, ByVal BookingDate As Date, _
                                        ByVal TaxCodeContraAccount As String, ByVal TaxKeyContraAccount As String, _
                                        ByVal ContraAccount As Integer, _
                                        ByVal TaxKeyAccount As String, ByVal Account As Integer, _
                                        ByVal DocNo1 As String, ByVal DocNo2 As String, _
                                        ByVal CostCenter As String, _
                                        ByVal CostUnit As String, _
                                        ByVal BookingText As String, _
                                        ByVal D_T_FileID As Integer, _
                                        ByVal A_FileID As Integer, _
                                        ByVal L_FileID As Integer, _
                                        ByVal R_FileID As Integer _
                                        ) As Integer
        ' Writes or merges one booking row and returns its AccountingDataID. With fCompress, the
        ' first existing row of the same template gets the amount added, whatever its date or
        ' accounts. Only when no such row exists is a new one added, dated the last second of the
        ' current period's last day, for example day 29 for February in a leap year. Without
        ' fCompress every call adds a row with BookingDate. Each write is accepted at once.
        Dim LastBookingID As Integer = -1

        Dim AccountingDataTable As DataTable = Me.CashAccountingData.Table
        Dim fNormalRow As Boolean = False

        If fCompress Then
            fNormalRow = True
            Dim CashAccountingData As DataView = Me.CashAccountingData

            For Each Row As DataRowView In CashAccountingData
                Dim DataRow As DataRow = Row.Row

                ' Only the template ID decides the merge; the existing row keeps its date and
                ' accounts.
                If Convert.ToInt32(DataRow.Item("AccountingTemplateID")) = TemplateID Then
                    DataRow.Item("Amount") = Convert.ToDouble(Convert.ToDecimal(DataRow.Item("Amount"))) + Amount
                    DataRow.AcceptChanges()
                    LastBookingID = Convert.ToInt32(DataRow.Item("AccountingDataID"))
                    AccountingDataTable.AcceptChanges()
                    fNormalRow = False
                    Exit For
                End If
            Next Row
        Else
            fNormalRow = True
        End If

        If fNormalRow Then
            'Wenn zum ersten Mal gebucht wird, hier mit dem Buchdatum arbeiten, sonst Monatsletzter.
            Dim MyDate As Date
            If fCompress Then
                ' The date text "dd.MM.yyyy 23:59:59" is parsed with the current culture, which
                ' must accept that layout.
                MyDate = Convert.ToDateTime(Format(Date.DaysInMonth(MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth), "00") & _
                                            "." & _
                                            Format(MyStore.CurrentPeriodMonth, "00") & _
                                            "." & _
                                            Format(MyStore.CurrentPeriodYear, "0000") & " 23:59:59")
            Else
                MyDate = BookingDate
            End If
            LastBookingID = AccConvBasic.AddToshibaCashRow(AccountingDataTable, _
                                                           MyStore.StoreID, TemplateID, MyDate, _
                                                           Amount, _
                                                           Currency, TaxCodeContraAccount, TaxKeyContraAccount, ContraAccount, _
                                                           TaxKeyAccount, Account, _
                                                           CostCenter, CostUnit, _
                                                           DocNo1, _
                                                           DocNo2, _
                                                           BookingText, _
                                                           D_T_FileID, _
                                                           A_FileID, _
                                                           L_FileID, _
                                                           R_FileID
                                                           )
            AccountingDataTable.AcceptChanges()
        End If

        Return LastBookingID

    End Function

    ''' <summary>
    ''' Fills the first #TAG# with the day as dd.MM.yyyy and the first #DATEI# with the file name.
    ''' Both are found regardless of case, and any further occurrences stay. The #DATEI# search runs
    ''' on the text after the #TAG# replacement.
    ''' </summary>
    Private Function FitBookingText( _
                        ByVal TemplateText As String, _
                        ByVal Day As Date, ByVal DFileName As String) As String
        'und hier wird der Buchungstext auch mit #TAG# und #Datei# umgeschrieben
        Dim ReturnValue, TempText As String

        ReturnValue = TemplateText
        TempText = TemplateText.Trim().ToUpper()

        Dim DayPosition As Integer = TempText.IndexOf("#TAG#")
        Dim DateiPosition As Integer
        If DayPosition >= 0 Then
            Dim TagEndPosition As Integer
            TagEndPosition = DayPosition + 5
            ReturnValue = TemplateText.Substring(0, DayPosition) & _
                          Format(Day, "dd.MM.yyyy") & _
                          TemplateText.Substring(TagEndPosition, TemplateText.Length - TagEndPosition)
        End If
        DateiPosition = ReturnValue.ToUpper().IndexOf("#DATEI#")
        If DateiPosition >= 0 Then
            Dim DateiEndPosition As Integer
            DateiEndPosition = DateiPosition + 7
            ReturnValue = ReturnValue.Substring(0, DateiPosition) & _
                          DFileName & _
                          ReturnValue.Substring(DateiEndPosition, ReturnValue.Length - DateiEndPosition)
        End If


        Return ReturnValue

    End Function

    ''' <summary>
    ''' Reorders the accounting table physically. The store's rows are selected sorted by Date,
    ''' DocNo1 and Amount descending and copied into an empty clone. The table is then cleared and
    ''' the rows are imported back in that order. Afterwards the table holds only this store's rows,
    ''' sorted and all accepted.
    ''' </summary>
    Private Sub SortAccountingData()
        Dim AccTable As DataTable
        Dim AccTable2 As DataTable
        Dim Rows() As DataRow
        Dim Row As DataRow

        AccTable = CashAccountingData.Table
        ' The order of this Select decides the final row order.
        Rows = AccTable.Select("StoreID=" & MyStore.StoreID.ToString(), "Date,  DocNo1, Amount DESC")
        AccTable2 = CashAccountingData.Table.Clone()

        For Each Row In Rows
            AccTable2.ImportRow(Row)
        Next Row

        AccTable2.AcceptChanges()
        'AccTable2 jetzt sortieren
        Me.CashAccountingData.Table.Clear()

        For Each Row In AccTable2.Rows
            CashAccountingData.Table.ImportRow(Row)
        Next Row

        CashAccountingData.Table.AcceptChanges()
        AccTable2.Dispose()

    End Sub

    ''' <summary>
    ''' Truncates to a multiple of 10 and adds 5 when more than 5 was cut off, keeping the sign. The
    ''' integer part comes from cutting the string form of Amount / 10 at the comma. When there is
    ''' no comma, as for 120 divided into 12, the Substring call throws, is caught, and the whole
    ''' string is used. Examples: 123.45 gives 12,345, then 12 and 120, with 3.45 cut off; 127 gives
    ''' 120 plus 5, so 125; -127 gives -125; 0 gives 0.
    ''' </summary>
    Private Function Round510(ByVal Amount As Decimal) As Decimal

        Dim CashAmount, CashAmount2, RoundedValue As Decimal

        If Amount <> 0 Then
            CashAmount = Amount / 10
            Dim text_int As String = CashAmount.ToString()
            Try
                Dim Position As Integer = text_int.IndexOf(",")

                If Position <> 0 Then text_int = text_int.Substring(0, Position)
            Catch ex As Exception

            End Try
            CashAmount2 = Convert.ToDecimal(text_int) * 10
            ' More than 5 cut off means the value lies above the 5-step, so 5 is added, or taken
            ' off for negative amounts.
            If Math.Abs(Amount - CashAmount2) > 5 Then
                'Chance gegeben
                If Amount > 0 Then
                    RoundedValue = CashAmount2 + 5
                Else
                    RoundedValue = CashAmount2 - 5
                End If
            Else
                RoundedValue = CashAmount2
            End If
        End If
        Return RoundedValue


    End Function

    ''' <summary>
    ''' Resolves a template document-number placeholder. "#-b#" gives "". "#d#", "#da#", "#dd#" and
    ''' "#ddd#" format DocDate as ddMMyy, yyMMdd, ddMM and ddMMyyyy, and the same codes with 1 use
    ''' the next day. Any other text, including an empty one, returns CurrentDocNo unchanged. The
    ''' template text is trimmed before matching.
    ''' </summary>
    Private Function GetDocNo1(ByVal TemplateDocNo1 As String, ByVal DocDate As Date, ByVal CurrentDocNo As String) As String
        Dim ReturnValue As String

        ReturnValue = CurrentDocNo
        Select Case TemplateDocNo1.Trim()
            Case "#-b#"
                ReturnValue = ""
            Case "#d#"
                ReturnValue = Format(DocDate, "ddMMyy")
            Case "#da#"
                ReturnValue = Format(DocDate, "yyMMdd")
            Case "#dd#"
                ReturnValue = Format(DocDate, "ddMM")
            Case "#ddd#"
                ReturnValue = Format(DocDate, "ddMMyyyy")
            Case "#d1#"
                ReturnValue = Format(DocDate.AddDays(1), "ddMMyy")
            Case "#da1#"
                ReturnValue = Format(DocDate.AddDays(1), "yyMMdd")
            Case "#dd1#"
                ReturnValue = Format(DocDate.AddDays(1), "ddMM")
            Case "#ddd1#"
                ReturnValue = Format(DocDate.AddDays(1), "ddMMyyyy")
            Case ""
        End Select

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Writes the store's accounting table to a file for the configured accounting system and
    ''' records the file name, time and count in the export log. It stops with False at the first
    ''' missing prerequisite: data, a mandate number, for one system also an adviser number and an
    ''' impersonal account length, a valid cost center, and an export directory. Any exception,
    ''' including an unsupported system or a missing export log row, shows message 384 and returns
    ''' False.
    ''' </summary>
    Friend Function ExportCashAccountingData(ByVal fShowErrMsg As Boolean) As Boolean
        Dim ReturnValue As Boolean = True
        Dim MandateNo As Integer = 0
        Dim DatevReweBeraterNo As Integer = 0
        Dim DataExportPath As String = ""
        Dim CostCenterCircle As Integer = 0
        Dim MustAdopt As Boolean = False

        Try
            ' Rebinds MyStore to the converter's current store without going through Store, so the
            ' views built there stay as they are.
            MyStore = MyConverter.Store
            Dim AccountingExportConverter As New AccountingExportConverter(MyConverter)
            If Me.CashAccountingData Is Nothing OrElse Me.CashAccountingData.Count = 0 Then
                ReturnValue = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(380).Show()
                End If
            End If
            If ReturnValue Then
                ' A mandate number of 0 stops the export.
                MandateNo = MyStore.GetMandateNo(fShowErrMsg)
                If MandateNo = 0 Then ReturnValue = False
            End If

            If ReturnValue Then
                If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                    DatevReweBeraterNo = MyConverter.GetDatevBeraterNo(fShowErrMsg)
                    If DatevReweBeraterNo = 0 Then ReturnValue = False
                End If
            End If

            If ReturnValue Then
                If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                    If MyStore.GetImpersonalAccountLength(fShowErrMsg) < 0 Then
                        ReturnValue = False
                    End If
                End If
            End If

            'Kostenstellen Circle testen, weil sich daran der Pfad zu dem Ordner orientiert
            If ReturnValue Then
                Dim CostCenterResult As Store.GetCostCenterResult = MyStore.GetCostCenter(fShowErrMsg)
                If Not CostCenterResult.IsValid Then
                    ReturnValue = False
                Else
                    CostCenterCircle = CostCenterResult.CostCenterCircle
                End If

            End If

            If ReturnValue Then
                'Daten Export Pfad muss richtig sein
                DataExportPath = Me.GetAccountingDataExportPath(fShowErrMsg)
                ' An empty path means GetAccountingDataExportPath found no directory.
                If DataExportPath = "" Then
                    ReturnValue = False
                End If
            End If

            If ReturnValue Then
                Dim Entries As Integer = 0
                Dim CashAccountingFileName As String = ""
                Dim DatasetCashAccountingData As DataView = Me.CashAccountingData
                Select Case MyConverter.AccountingSystem
                    Case "Datev Kanzlei-Rewe"
                        'Hier den ausgewählten Export nehmen.

                        If Not MyStore.ToshibaTec.Cash.CashAccountingProperties.UseDatevCSVFile Then
                            ' Without the CSV flag in the cash accounting properties, the export
                            ' format ID picks one of two writers. With an ID other than 1 or 2 no
                            ' file is written, and the log gets an empty name and a count of 0.
                            If MyConverter.GeneralProperties.AccountingExportFormatID = 2 Then
                                Dim Writereturn As AccountingExportConverter.CreateDatevReweFileResult

                                Writereturn =
                                    AccountingExportConverter.CreateDatevReweFilePV(DatasetCashAccountingData,
                                                                                    DataExportPath,
                                                                                    MandateNo,
                                                                                    DatevReweBeraterNo,
                                                                                    MyStore.AccountingProperties.ImpersonalAccountsLength,
                                                                                    MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth,
                                                                                    MyStore.AccountingProperties.FinancialYearBeginMonth)
                                Entries = Writereturn.WriteCounter
                                CashAccountingFileName = Writereturn.CreatedFileName
                            End If

                            If MyConverter.GeneralProperties.AccountingExportFormatID = 1 Then
                                Dim Writereturn As AccountingExportConverter.CreateDatevReweFileResult
                                Writereturn =
                                    AccountingExportConverter.CreateDatevReweFileCSV(DatasetCashAccountingData,
                                                                                     DataExportPath,
                                                                                     MandateNo,
                                                                                     DatevReweBeraterNo,
                                                                                     MyStore.AccountingProperties.ImpersonalAccountsLength,
                                                                                     MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth,
                                                                                     MyStore.StoreNo,
                                                                                     MyStore.AccountingProperties.FinancialYearBeginMonth,
                                                                                     "Tec-Kasse")
                                Entries = Writereturn.WriteCounter
                                CashAccountingFileName = Writereturn.CreatedFileName
                            End If
                        End If

                        ' With the flag set, a ledger file is written instead, using the mandate
                        ' number from the store's accounting properties and MustAdopt False.
                        If MyStore.ToshibaTec.Cash.CashAccountingProperties.UseDatevCSVFile Then
                            Dim WriteReturnValueLedger As AccountingExportConverter.CreateDatevCashLedgerFileResult

                            WriteReturnValueLedger =
                                AccountingExportConverter.CreateCashLedgerFile(DatasetCashAccountingData,
                                                                               DataExportPath,
                                                                               MyStore.AccountingProperties.MandateNo,
                                                                               MustAdopt,
                                                                               MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth,
                                                                               MyStore.StoreNo)
                            Entries = WriteReturnValueLedger.WriteCounter
                            CashAccountingFileName = WriteReturnValueLedger.CreatedFileName
                        End If
                    Case "SBW-Rewe 32"
                        Dim WriteReturnValue As AccountingExportConverter.CreateSBSFileResult

                        WriteReturnValue = AccountingExportConverter.CreateSBSFile(DatasetCashAccountingData,
                                                                           Converter.AccountingDataTypes.CashData,
                                                                           Nothing,
                                                                           DataExportPath,
                                                                           MandateNo,
                                                                           MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth,
                                                                           MyStore.AccountingProperties.FinancialYearBeginMonth,
                                                                           CostCenterCircle)
                        Entries = WriteReturnValue.WriteCounter
                        CashAccountingFileName = WriteReturnValue.CreatedFileName
                    Case "Sage Office Line"
                        Dim WriteReturnValue As AccountingExportConverter.CreateSageFileResult

                        WriteReturnValue = AccountingExportConverter.CreateSageFile(DatasetCashAccountingData,
                                                                           Converter.AccountingDataTypes.CashData,
                                                                           DataExportPath,
                                                                           MandateNo)
                        Entries = WriteReturnValue.WriteCounter
                        CashAccountingFileName = WriteReturnValue.CreatedFileName
                    ' The Catch below turns this into message 384 and a False result.
                    Case Else
                        Throw New ApplicationException("Export wurde für nicht unterstütztes Finanzbuchhaltungssystem angefordert!")
                End Select

                ' The log is cleared first, so every field not set below ends up empty.
                Me.ClearExportLog()


                ' BeginEdit and EndEdit group the four assignments, and the two AcceptChanges
                ' calls commit them at once.
                With Me.ExportLog
                    .BeginEdit()
                    .ExportFileName = CashAccountingFileName
                    .ExportDate = Now()
                    .ExportedBookingsCount = Entries
                    .EndEdit()
                End With
                Me.ExportLog.AcceptChanges()
                Me.ExportLog.Table.AcceptChanges()
            End If
        Catch ex As Exception
            ReturnValue = False
            MyConverter.Messenger.Message(384).Show(ex.Message & ControlChars.CrLf & ex.StackTrace)
        End Try

        Return ReturnValue

    End Function

    Friend Structure GetMappedUnmapped_L_FielFieldsResult
        Public Mapped_L_FileFields As List(Of Integer)
        Public UnMapped_L_FileFields As List(Of Integer)
        Public UnMapped_CashAccountingFields As List(Of Integer)
    End Structure

    ''' <summary>
    ''' Mapped lists the L payment type IDs used by the store's templates, possibly with repeats.
    ''' The two unmapped lists hold, index by index, each store field with an L type that no
    ''' template uses and that type's ID. SyncCashAccountingTemplatesTo_L_FileFields creates
    ''' templates for them.
    ''' </summary>
    Friend Function GetMappedUnmapped_L_FielFields() As GetMappedUnmapped_L_FielFieldsResult
        Dim arrMapped_L_FileFiels As New List(Of Integer)
        Dim arrUnMapped_L_FileFields As New List(Of Integer)
        Dim arrUnMapped_CashAccountingFields As New List(Of Integer)
        Dim ReturnValue As New GetMappedUnmapped_L_FielFieldsResult

        ReturnValue.Mapped_L_FileFields = arrMapped_L_FileFiels
        ReturnValue.UnMapped_L_FileFields = arrUnMapped_L_FileFields
        ReturnValue.UnMapped_CashAccountingFields = arrUnMapped_CashAccountingFields

        For Each CashRow As DataRowView In CashAccountingTemplates
            Dim CashTemplate As NorroDex.tabStoreCashAccountingTemplatesRow
            Dim FieldRow As NorroDex.tabStoreCashAccountingFieldsRow

            CashTemplate = CashRow.Row
            FieldRow = MyConverter.StoresCashAccountingFields.FindByCashAccountingFieldID(CashTemplate.CashAccountingFieldID)
            ' The template's field must exist, since the lookup result is read without a check.
            If FieldRow.L_FilePaymentTypeID <> -1 Then
                arrMapped_L_FileFiels.Add(FieldRow.L_FilePaymentTypeID)
            End If
        Next CashRow

        For Each CashRow As DataRowView In CashAccountingFields
            Dim Row As NorroDex.tabStoreCashAccountingFieldsRow
            Row = CashRow.Row
            If Row.L_FilePaymentTypeID <> -1 Then
                Dim flag As Boolean = True
                For Each FieldID As Integer In arrMapped_L_FileFiels
                    If Row.L_FilePaymentTypeID = FieldID Then
                        flag = False
                        Exit For
                    End If
                Next FieldID

                ' Each unmapped field appears once, with its field ID and L type at the same
                ' index.
                If flag Then
                    arrUnMapped_CashAccountingFields.Add(Row.CashAccountingFieldID)
                    arrUnMapped_L_FileFields.Add(Row.L_FilePaymentTypeID)
                End If
            End If
        Next
        Return ReturnValue

    End Function

    Friend Structure GetMappedUnmapped_R_FielFieldsResult
        Public Mapped_R_FileFields As List(Of Integer)
        Public UnMapped_R_FileFields As List(Of Integer)
        Public UnMapped_CashAccountingFields As List(Of Integer)
    End Structure


    ''' <summary>
    ''' Same as the L variant, for R payment types.
    ''' </summary>
    Friend Function GetMappedUnmapped_R_FielFields() As GetMappedUnmapped_R_FielFieldsResult
        Dim arrMapped_R_FileFiels As New List(Of Integer)
        Dim arrUnMapped_R_FileFields As New List(Of Integer)
        Dim arrUnMapped_CashAccountingFields As New List(Of Integer)
        Dim ReturnValue As New GetMappedUnmapped_R_FielFieldsResult

        ReturnValue.Mapped_R_FileFields = arrMapped_R_FileFiels
        ReturnValue.UnMapped_R_FileFields = arrUnMapped_R_FileFields
        ReturnValue.UnMapped_CashAccountingFields = arrUnMapped_CashAccountingFields

        For Each CashRow As DataRowView In CashAccountingTemplates
            Dim CashTemplate As NorroDex.tabStoreCashAccountingTemplatesRow
            Dim FieldRow As NorroDex.tabStoreCashAccountingFieldsRow

            CashTemplate = CashRow.Row
            FieldRow = MyConverter.StoresCashAccountingFields.FindByCashAccountingFieldID(CashTemplate.CashAccountingFieldID)
            If FieldRow.R_FilePaymentTypeID <> -1 Then
                arrMapped_R_FileFiels.Add(FieldRow.R_FilePaymentTypeID)
            End If
        Next CashRow

        For Each CashRow As DataRowView In CashAccountingFields
            Dim Row As NorroDex.tabStoreCashAccountingFieldsRow
            Row = CashRow.Row
            If Row.R_FilePaymentTypeID <> -1 Then
                Dim flag As Boolean = True
                For Each FieldID As Integer In arrMapped_R_FileFiels
                    If Row.R_FilePaymentTypeID = FieldID Then
                        flag = False
                        Exit For
                    End If
                Next FieldID

                If flag Then
                    arrUnMapped_CashAccountingFields.Add(Row.CashAccountingFieldID)
                    arrUnMapped_R_FileFields.Add(Row.R_FilePaymentTypeID)
                End If
            End If
        Next
        Return ReturnValue

    End Function


    ''' <summary>
    ''' Adds one template for every L field that no template covers, with accounts 0 and empty
    ''' texts, accepts each at once and returns how many were added. Columns not set here keep their
    ''' defaults.
    ''' </summary>
    Friend Function SyncCashAccountingTemplatesTo_L_FileFields() As Integer
        Dim ReturnValue As Integer = 0

        'Find mapped Fields
        Dim MyFields As GetMappedUnmapped_L_FielFieldsResult = Me.GetMappedUnmapped_L_FielFields()

        If MyFields.UnMapped_CashAccountingFields.Count > 0 Then
            For Each AccountingField As Integer In MyFields.UnMapped_CashAccountingFields
                Dim NewRow As NorroDex.tabStoreCashAccountingTemplatesRow
                NewRow = MyConverter.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()
                NewRow.StoreID = MyStore.StoreID
                NewRow.CashAccountingFieldID = AccountingField
                NewRow.TaxKeyContraAccount = ""
                NewRow.ContraAccount = 0
                NewRow.TaxKeyAccount = ""
                NewRow.CostCenter = ""
                NewRow.Text = ""
                NewRow.ChangeSign = False
                NewRow.Round510 = False
                NewRow.CompressToMonth = False
                NewRow.Account = 0
                NewRow.KeyWords = ""
                MyConverter.StoresCashAccountingTemplates.AddtabStoreCashAccountingTemplatesRow(NewRow)
                NewRow.AcceptChanges()

                ReturnValue += 1
            Next AccountingField
        End If
        Return ReturnValue

    End Function

    ''' <summary>
    ''' Same as the L variant, for R fields.
    ''' </summary>
    Friend Function SyncCashAccountingTemplatesTo_R_FileFields() As Integer
        Dim ReturnValue As Integer = 0

        'Find mapped Fields
        Dim MyFields As GetMappedUnmapped_R_FielFieldsResult = Me.GetMappedUnmapped_R_FielFields()

        If MyFields.UnMapped_CashAccountingFields.Count > 0 Then
            For Each AccountingField As Integer In MyFields.UnMapped_CashAccountingFields
                Dim NewRow As NorroDex.tabStoreCashAccountingTemplatesRow
                NewRow = MyConverter.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()
                NewRow.StoreID = MyStore.StoreID
                NewRow.CashAccountingFieldID = AccountingField
                NewRow.TaxKeyContraAccount = ""
                NewRow.ContraAccount = 0
                NewRow.TaxKeyAccount = ""
                NewRow.CostCenter = ""
                NewRow.Text = ""
                NewRow.ChangeSign = False
                NewRow.Round510 = False
                NewRow.CompressToMonth = False
                NewRow.Account = 0
                NewRow.KeyWords = ""
                MyConverter.StoresCashAccountingTemplates.AddtabStoreCashAccountingTemplatesRow(NewRow)
                NewRow.AcceptChanges()
                ReturnValue += 1
            Next AccountingField
        End If
        Return ReturnValue

    End Function

    ''' <summary>
    ''' Creates a blank template when a field row is added to the shared fields table. This happens
    ''' only if the gate field is on, the row belongs to this store, it has an L or R payment type
    ''' and no template of this store refers to it yet. D_T fields get no template this way, and
    ''' changes other than Add are ignored.
    ''' </summary>
    Private Sub MyCashAccountingFieldDataTable_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles MyCashAccountingFieldDataTable.RowChanged
        Dim CreateAccountingTemplateRow As Boolean = True
        Dim AccountingField As NorroDex.tabStoreCashAccountingFieldsRow = Nothing

        If Not MyDo_CashAccountingFieldsRowChangedEvents Then
            CreateAccountingTemplateRow = False
        End If

        If CreateAccountingTemplateRow Then
            If Not e.Action = DataRowAction.Add Then
                CreateAccountingTemplateRow = False
            End If
        End If

        If CreateAccountingTemplateRow Then
            AccountingField = e.Row
            If AccountingField.L_FilePaymentTypeID = -1 And _
               AccountingField.R_FilePaymentTypeID = -1 Then
                CreateAccountingTemplateRow = False
            End If
            If AccountingField.StoreID <> Me.MyStore.StoreID Then
                CreateAccountingTemplateRow = False
            End If
        End If

        If CreateAccountingTemplateRow Then
            ' Because of this existence check, the handler creates at most one template per field.
            Using TemplateView As New DataView(MyConverter.StoresCashAccountingTemplates, _
                                               "StoreID= " & Me.MyStore.StoreID.ToString() & " AND " & _
                                               "CashAccountingFieldID=" & AccountingField.CashAccountingFieldID.ToString(), _
                                               "", DataViewRowState.CurrentRows)
                If TemplateView IsNot Nothing Then
                    If TemplateView.Count > 0 Then
                        CreateAccountingTemplateRow = False
                    End If
                End If
            End Using
        End If

        If CreateAccountingTemplateRow Then
            Dim Template As NorroDex.tabStoreCashAccountingTemplatesRow = MyConverter.StoresCashAccountingTemplates.NewtabStoreCashAccountingTemplatesRow()

            Template.StoreID = Me.MyStore.StoreID
            Template.CashAccountingFieldID = AccountingField.CashAccountingFieldID
            Template.TaxKeyContraAccount = ""
            Template.ContraAccount = 0
            Template.TaxKeyAccount = ""
            Template.Account = 0
            Template.CostCenter = ""
            Template.ChangeSign = False
            Template.Round510 = False
            Template.ShowDetailPositions = False
            Template.CompressToMonth = False
            Template.BookWithoutCostCenter = False
            ' Added through Rows.Add and accepted at once, so it does not count as a pending
            ' change.
            MyConverter.StoresCashAccountingTemplates.Rows.Add(Template)
            Template.AcceptChanges()

        End If
    End Sub


    Friend Enum DT_FileSolvableFieldIDs
        PettyCashDayID = 10
        WageDayID = 11
        WageAdvanceDayID = 12
        CouponsDayID = 13
    End Enum

    ''' <summary>
    ''' Result of CopyAccountingTemplates; CopiesCount is the number of copied templates.
    ''' </summary>
    Friend Structure CopyAccountingTemplatesResult
        Public CopiesCount As Integer
        Public UserAbort As Boolean
    End Structure

    ''' <summary>
    ''' Account numbers as booked, after GetBookingAccounts has substituted the cash account and
    ''' appended the prolongation.
    ''' </summary>
    Private Structure GetBookingAccountsResult
        Public Account As Integer
        Public Contraaccount As Integer
    End Structure

    Friend Structure GetCashAccountingFieldConversionPropertiesResult
        Public CashAccountingFieldID As Integer
        Public D_T_FileFieldID As Integer
        Public A_FileRecordTypeID As Integer
        Public L_FileFieldID As Integer
        Public R_FileFieldID As Integer
        Public CanKeywords As Boolean
        Public CanShowDetailPositions As Boolean
    End Structure

    ''' <summary>
    ''' Maps a source store's field ID to the ID of its copy in the destination store.
    ''' </summary>
    Private Structure CashAccountingFieldCopyInfo
        Public SourceID As Integer
        Public DestID As Integer
    End Structure

End Class
