Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabGeneralOptionsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDoAutoBackupNull()
            Me(Me.tabletabGeneralOptions.DoAutoBackupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSetFeastHoursAlwaysToFNull() As Boolean
            Return Me.IsNull(Me.tabletabGeneralOptions.SetFeastHoursAlwaysToFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSetFeastHoursAlwaysToFNull()
            Me(Me.tabletabGeneralOptions.SetFeastHoursAlwaysToFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOverTimeTresholdHoursNull() As Boolean
            Return Me.IsNull(Me.tabletabGeneralOptions.OverTimeTresholdHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOverTimeTresholdHoursNull()
            Me(Me.tabletabGeneralOptions.OverTimeTresholdHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUseZalbeViaPaginNoNull() As Boolean
            Return Me.IsNull(Me.tabletabGeneralOptions.UseZalbeViaPaginNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUseZalbeViaPaginNoNull()
            Me(Me.tabletabGeneralOptions.UseZalbeViaPaginNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNextZalbeViaPaginNoNull() As Boolean
            Return Me.IsNull(Me.tabletabGeneralOptions.NextZalbeViaPaginNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNextZalbeViaPaginNoNull()
            Me(Me.tabletabGeneralOptions.NextZalbeViaPaginNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabAccountingSystemsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabAccountingSystems As tabAccountingSystemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabAccountingSystems = CType(Me.Table,tabAccountingSystemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountingSystemID() As Integer
            Get
                Return CType(Me(Me.tabletabAccountingSystems.AccountingSystemIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabAccountingSystems.AccountingSystemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountingSystemName() As String
            Get
                If Me.IsAccountingSystemNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabAccountingSystems.AccountingSystemNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabAccountingSystems.AccountingSystemNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAccountingSystemNameNull() As Boolean
            Return Me.IsNull(Me.tabletabAccountingSystems.AccountingSystemNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAccountingSystemNameNull()
            Me(Me.tabletabAccountingSystems.AccountingSystemNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabWageSystemsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabWageSystems As tabWageSystemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabWageSystems = CType(Me.Table,tabWageSystemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageSystemID() As Integer
            Get
                Return CType(Me(Me.tabletabWageSystems.WageSystemIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabWageSystems.WageSystemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageSystemName() As String
            Get
                If Me.IsWageSystemNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabWageSystems.WageSystemNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabWageSystems.WageSystemNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWageSystemNameNull() As Boolean
            Return Me.IsNull(Me.tabletabWageSystems.WageSystemNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWageSystemNameNull()
            Me(Me.tabletabWageSystems.WageSystemNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabStorePersNoMappingRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStorePersNoMapping As tabStorePersNoMappingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStorePersNoMapping = CType(Me.Table,tabStorePersNoMappingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Return CType(Me(Me.tabletabStorePersNoMapping.StoreIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PersNoImport() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStorePersNoMapping.PersNoImportColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersNoImport' in table 'tabStorePersNoMapping' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.PersNoImportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PersNoExport() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStorePersNoMapping.PersNoExportColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersNoExport' in table 'tabStorePersNoMapping' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.PersNoExportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PersNoMappingID() As Integer
            Get
                Return CType(Me(Me.tabletabStorePersNoMapping.PersNoMappingIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.PersNoMappingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ignore() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStorePersNoMapping.IgnoreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ignore' in table 'tabStorePersNoMapping' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.IgnoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Name() As String
            Get
                If Me.IsNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStorePersNoMapping.NameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FirstName() As String
            Get
                If Me.IsFirstNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStorePersNoMapping.FirstNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AlternateMandateNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStorePersNoMapping.AlternateMandateNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlternateMandateNo' in table 'tabStorePersNoMapping' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStorePersNoMapping.AlternateMandateNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreWageProperties_tabStorePersNoMapping")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreWageProperties_tabStorePersNoMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPersNoImportNull() As Boolean
            Return Me.IsNull(Me.tabletabStorePersNoMapping.PersNoImportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPersNoImportNull()
            Me(Me.tabletabStorePersNoMapping.PersNoImportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPersNoExportNull() As Boolean
            Return Me.IsNull(Me.tabletabStorePersNoMapping.PersNoExportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPersNoExportNull()
            Me(Me.tabletabStorePersNoMapping.PersNoExportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIgnoreNull() As Boolean
            Return Me.IsNull(Me.tabletabStorePersNoMapping.IgnoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIgnoreNull()
            Me(Me.tabletabStorePersNoMapping.IgnoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStorePersNoMapping.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNameNull()
            Me(Me.tabletabStorePersNoMapping.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFirstNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStorePersNoMapping.FirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFirstNameNull()
            Me(Me.tabletabStorePersNoMapping.FirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAlternateMandateNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStorePersNoMapping.AlternateMandateNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAlternateMandateNoNull()
            Me(Me.tabletabStorePersNoMapping.AlternateMandateNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tab_P_FileFieldsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_P_FileFields As tab_P_FileFieldsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletab_P_FileFields = CType(Me.Table,tab_P_FileFieldsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P_FileFieldID() As Integer
            Get
                Return CType(Me(Me.tabletab_P_FileFields.P_FileFieldIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletab_P_FileFields.P_FileFieldIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FieldNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.FieldNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldNo' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.FieldNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FieldName() As String
            Get
                If Me.IsFieldNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_P_FileFields.FieldNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_P_FileFields.FieldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FieldShortName() As String
            Get
                If Me.IsFieldShortNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_P_FileFields.FieldShortNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_P_FileFields.FieldShortNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SortOrderId() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.SortOrderIdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SortOrderId' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.SortOrderIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsVisible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.IsVisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsVisible' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.IsVisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BookTowageField() As String
            Get
                If Me.IsBookTowageFieldNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_P_FileFields.BookTowageFieldColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_P_FileFields.BookTowageFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsFullDay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.IsFullDayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsFullDay' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.IsFullDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P_FileFieldsCombinatedWith() As String
            Get
                If Me.IsP_FileFieldsCombinatedWithNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_P_FileFields.P_FileFieldsCombinatedWithColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_P_FileFields.P_FileFieldsCombinatedWithColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsNeeded() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.IsNeededColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsNeeded' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.IsNeededColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SecondFactorAllowed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.SecondFactorAllowedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondFactorAllowed' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.SecondFactorAllowedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChangeHoursInDaysAllowed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.ChangeHoursInDaysAllowedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeHoursInDaysAllowed' in table 'tab_P_FileFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.ChangeHoursInDaysAllowedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChangeDaysInHoursAllowed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.ChangeDaysInHoursAllowedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeDaysInHoursAllowed' in table 'tab_P_FileFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.ChangeDaysInHoursAllowedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Exclude() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletab_P_FileFields.ExcludeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exclude' in table 'tab_P_FileFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_P_FileFields.ExcludeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
