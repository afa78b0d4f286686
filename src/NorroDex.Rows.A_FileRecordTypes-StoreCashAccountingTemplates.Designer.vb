Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_A_FileRecordTypesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RecordDescription() As String
            Get
                If Me.IsRecordDescriptionNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_A_FileRecordTypes.RecordDescriptionColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_A_FileRecordTypes.RecordDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA_FileRecordTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabletab_A_FileRecordTypes.A_FileRecordTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA_FileRecordTypeIDNull()
            Me(Me.tabletab_A_FileRecordTypes.A_FileRecordTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRecordTypeNull() As Boolean
            Return Me.IsNull(Me.tabletab_A_FileRecordTypes.RecordTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRecordTypeNull()
            Me(Me.tabletab_A_FileRecordTypes.RecordTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRecordDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletab_A_FileRecordTypes.RecordDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRecordDescriptionNull()
            Me(Me.tabletab_A_FileRecordTypes.RecordDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreCashAccountingFieldsRows() As tabStoreCashAccountingFieldsRow()
            If (Me.Table.ChildRelations("FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields") Is Nothing) Then
                Return New tabStoreCashAccountingFieldsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields")),tabStoreCashAccountingFieldsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_A_FileRows() As tabStore_A_FileRow()
            If (Me.Table.ChildRelations("FK_tab_A_FileRecordTypes_tabStore_A_File") Is Nothing) Then
                Return New tabStore_A_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tab_A_FileRecordTypes_tabStore_A_File")),tabStore_A_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWagePettyMappingRows() As tabStoreWagePettyMappingRow()
            If (Me.Table.ChildRelations("FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping") Is Nothing) Then
                Return New tabStoreWagePettyMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping")),tabStoreWagePettyMappingRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabStoreAccountingPropertiesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreAccountingProperties As tabStoreAccountingPropertiesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreAccountingProperties = CType(Me.Table,tabStoreAccountingPropertiesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreAccountingPropertyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreAccountingProperties.StoreAccountingPropertyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreAccountingPropertyID' in table 'tabStoreAccountingProperti"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreAccountingProperties.StoreAccountingPropertyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreAccountingProperties.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreAccountingProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreAccountingProperties.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ImpersonalAccountsLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreAccountingProperties.ImpersonalAccountsLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImpersonalAccountsLength' in table 'tabStoreAccountingProperti"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreAccountingProperties.ImpersonalAccountsLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FinancialYearBeginMonth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreAccountingProperties.FinancialYearBeginMonthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinancialYearBeginMonth' in table 'tabStoreAccountingPropertie"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreAccountingProperties.FinancialYearBeginMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountProlongation() As String
            Get
                If Me.IsAccountProlongationNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreAccountingProperties.AccountProlongationColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreAccountingProperties.AccountProlongationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MandateNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreAccountingProperties.MandateNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MandateNo' in table 'tabStoreAccountingProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreAccountingProperties.MandateNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreAccountingProperties")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreAccountingProperties"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreAccountingPropertyIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreAccountingProperties.StoreAccountingPropertyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreAccountingPropertyIDNull()
            Me(Me.tabletabStoreAccountingProperties.StoreAccountingPropertyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreAccountingProperties.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreAccountingProperties.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsImpersonalAccountsLengthNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreAccountingProperties.ImpersonalAccountsLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetImpersonalAccountsLengthNull()
            Me(Me.tabletabStoreAccountingProperties.ImpersonalAccountsLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFinancialYearBeginMonthNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreAccountingProperties.FinancialYearBeginMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFinancialYearBeginMonthNull()
            Me(Me.tabletabStoreAccountingProperties.FinancialYearBeginMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAccountProlongationNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreAccountingProperties.AccountProlongationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAccountProlongationNull()
            Me(Me.tabletabStoreAccountingProperties.AccountProlongationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMandateNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreAccountingProperties.MandateNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMandateNoNull()
            Me(Me.tabletabStoreAccountingProperties.MandateNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStoreCashAccountingTemplatesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreCashAccountingTemplates As tabStoreCashAccountingTemplatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreCashAccountingTemplates = CType(Me.Table,tabStoreCashAccountingTemplatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CashAccountingTemplateID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.CashAccountingTemplateIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashAccountingTemplateID' in table 'tabStoreCashAccountingTempl"& _ 
                            "ates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.CashAccountingTemplateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreCashAccountingTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CashAccountingFieldID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.CashAccountingFieldIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashAccountingFieldID' in table 'tabStoreCashAccountingTemplates'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.CashAccountingFieldIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TaxCodeContraAccount() As String
            Get
                If Me.IsTaxCodeContraAccountNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.TaxCodeContraAccountColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.TaxCodeContraAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TaxKeyContraAccount() As String
            Get
                If Me.IsTaxKeyContraAccountNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.TaxKeyContraAccountColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.TaxKeyContraAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ContraAccount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.ContraAccountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContraAccount' in table 'tabStoreCashAccountingTemplates' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.ContraAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TaxKeyAccount() As String
            Get
                If Me.IsTaxKeyAccountNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.TaxKeyAccountColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.TaxKeyAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostCenter() As String
            Get
                If Me.IsCostCenterNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.CostCenterColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.CostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostUnit() As String
            Get
                If Me.IsCostUnitNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.CostUnitColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.CostUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Text() As String
            Get
                If Me.IsTextNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.TextColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChangeSign() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.ChangeSignColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeSign' in table 'tabStoreCashAccountingTemplates' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.ChangeSignColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Round510() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.Round510Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Round510' in table 'tabStoreCashAccountingTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.Round510Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShowDetailPositions() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.ShowDetailPositionsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowDetailPositions' in table 'tabStoreCashAccountingTemplates"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.ShowDetailPositionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CompressToMonth() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.CompressToMonthColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompressToMonth' in table 'tabStoreCashAccountingTemplates' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.CompressToMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CompressToDay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.CompressToDayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompressToDay' in table 'tabStoreCashAccountingTemplates' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.CompressToDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValueCorrectionFactor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.ValueCorrectionFactorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueCorrectionFactor' in table 'tabStoreCashAccountingTemplate"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.ValueCorrectionFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Account() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.AccountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account' in table 'tabStoreCashAccountingTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.AccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BookWithoutCostCenter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingTemplates.BookWithoutCostCenterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookWithoutCostCenter' in table 'tabStoreCashAccountingTemplate"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingTemplates.BookWithoutCostCenterColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
