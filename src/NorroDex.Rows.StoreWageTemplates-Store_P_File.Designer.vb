Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreWageTemplatesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsShowAsNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.ShowAsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetShowAsNull()
            Me(Me.tabletabStoreWageTemplates.ShowAsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNeedDateNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.NeedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNeedDateNull()
            Me(Me.tabletabStoreWageTemplates.NeedDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChangeDaysToHoursNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.ChangeDaysToHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChangeDaysToHoursNull()
            Me(Me.tabletabStoreWageTemplates.ChangeDaysToHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBookNeverNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.BookNeverColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBookNeverNull()
            Me(Me.tabletabStoreWageTemplates.BookNeverColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWageTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.WageTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWageTypeIDNull()
            Me(Me.tabletabStoreWageTemplates.WageTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIsAbsenceTimeNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.IsAbsenceTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIsAbsenceTimeNull()
            Me(Me.tabletabStoreWageTemplates.IsAbsenceTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBookWithoutCostcenterNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.BookWithoutCostcenterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBookWithoutCostcenterNull()
            Me(Me.tabletabStoreWageTemplates.BookWithoutCostcenterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostCenterNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.CostCenterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostCenterNull()
            Me(Me.tabletabStoreWageTemplates.CostCenterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostUnitNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.CostUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostUnitNull()
            Me(Me.tabletabStoreWageTemplates.CostUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSpecialWageExportNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.SpecialWageExportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSpecialWageExportNull()
            Me(Me.tabletabStoreWageTemplates.SpecialWageExportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNotIn12_6Null() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.NotIn12_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNotIn12_6Null()
            Me(Me.tabletabStoreWageTemplates.NotIn12_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageDataTemplateColumnMappingRows() As tabStoreWageDataTemplateColumnMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping") Is Nothing) Then
                Return New tabStoreWageDataTemplateColumnMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping")),tabStoreWageDataTemplateColumnMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageTemplatesModeOfEmploymentMappingRows() As tabStoreWageTemplatesModeOfEmploymentMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMa"& _ 
                    "pping") Is Nothing) Then
                Return New tabStoreWageTemplatesModeOfEmploymentMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMa"& _ 
                            "pping")),tabStoreWageTemplatesModeOfEmploymentMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageTemplate_P_FileFieldsMappingRows() As tabStoreWageTemplate_P_FileFieldsMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMappin"& _ 
                    "g") Is Nothing) Then
                Return New tabStoreWageTemplate_P_FileFieldsMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMappin"& _ 
                            "g")),tabStoreWageTemplate_P_FileFieldsMappingRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabPersNoMappingModesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabPersNoMappingModes As tabPersNoMappingModesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabPersNoMappingModes = CType(Me.Table,tabPersNoMappingModesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PersNoMappingModeID() As Integer
            Get
                Return CType(Me(Me.tabletabPersNoMappingModes.PersNoMappingModeIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabPersNoMappingModes.PersNoMappingModeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PersNoMappingMode() As String
            Get
                If Me.IsPersNoMappingModeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabPersNoMappingModes.PersNoMappingModeColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabPersNoMappingModes.PersNoMappingModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPersNoMappingModeNull() As Boolean
            Return Me.IsNull(Me.tabletabPersNoMappingModes.PersNoMappingModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPersNoMappingModeNull()
            Me(Me.tabletabPersNoMappingModes.PersNoMappingModeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabWageSecondFactorFieldsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabWageSecondFactorFields As tabWageSecondFactorFieldsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabWageSecondFactorFields = CType(Me.Table,tabWageSecondFactorFieldsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SecondFacTorFieldID() As Integer
            Get
                Return CType(Me(Me.tabletabWageSecondFactorFields.SecondFacTorFieldIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabWageSecondFactorFields.SecondFacTorFieldIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SecondFactorFieldNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabWageSecondFactorFields.SecondFactorFieldNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondFactorFieldNo' in table 'tabWageSecondFactorFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabWageSecondFactorFields.SecondFactorFieldNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SecondFactorFieldName() As String
            Get
                If Me.IsSecondFactorFieldNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabWageSecondFactorFields.SecondFactorFieldNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabWageSecondFactorFields.SecondFactorFieldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SortOrderID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabWageSecondFactorFields.SortOrderIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SortOrderID' in table 'tabWageSecondFactorFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabWageSecondFactorFields.SortOrderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSecondFactorFieldNoNull() As Boolean
            Return Me.IsNull(Me.tabletabWageSecondFactorFields.SecondFactorFieldNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSecondFactorFieldNoNull()
            Me(Me.tabletabWageSecondFactorFields.SecondFactorFieldNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSecondFactorFieldNameNull() As Boolean
            Return Me.IsNull(Me.tabletabWageSecondFactorFields.SecondFactorFieldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSecondFactorFieldNameNull()
            Me(Me.tabletabWageSecondFactorFields.SecondFactorFieldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortOrderIDNull() As Boolean
            Return Me.IsNull(Me.tabletabWageSecondFactorFields.SortOrderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortOrderIDNull()
            Me(Me.tabletabWageSecondFactorFields.SortOrderIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStore_P_FileRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStore_P_File As tabStore_P_FileDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStore_P_File = CType(Me.Table,tabStore_P_FileDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P_FileID() As Integer
            Get
                Return CType(Me(Me.tabletabStore_P_File.P_FileIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStore_P_File.P_FileIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StaffNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.StaffNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StaffNumber' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.StaffNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Name() As String
            Get
                If Me.IsNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStore_P_File.NameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStore_P_File.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FirstName() As String
            Get
                If Me.IsFirstNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStore_P_File.FirstNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStore_P_File.FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Bookingdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.BookingdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bookingdate' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.BookingdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AN_Worksymbol() As String
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.AN_WorksymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AN_Worksymbol' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.AN_WorksymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property N_WorkSymbol() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.N_WorkSymbolColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_WorkSymbol' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.N_WorkSymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property JobCodeNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.JobCodeNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobCodeNumber' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.JobCodeNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FromDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.FromDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FromDate' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.FromDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FromTime() As System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.FromTimeColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FromTime' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.FromTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ToDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.ToDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToDate' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.ToDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ToTime() As System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.ToTimeColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToTime' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.ToTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkingHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File.WorkingHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkingHours' in table 'tabStore_P_File' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File.WorkingHoursColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
