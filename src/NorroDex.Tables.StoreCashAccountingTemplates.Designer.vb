Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tabStoreCashAccountingTemplatesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreCashAccountingTemplatesRow)
        
        Private columnCashAccountingTemplateID As Global.System.Data.DataColumn
        
        Private columnStoreID As Global.System.Data.DataColumn
        
        Private columnCashAccountingFieldID As Global.System.Data.DataColumn
        
        Private columnTaxCodeContraAccount As Global.System.Data.DataColumn
        
        Private columnTaxKeyContraAccount As Global.System.Data.DataColumn
        
        Private columnContraAccount As Global.System.Data.DataColumn
        
        Private columnTaxKeyAccount As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnCostUnit As Global.System.Data.DataColumn
        
        Private columnText As Global.System.Data.DataColumn
        
        Private columnChangeSign As Global.System.Data.DataColumn
        
        Private columnRound510 As Global.System.Data.DataColumn
        
        Private columnShowDetailPositions As Global.System.Data.DataColumn
        
        Private columnCompressToMonth As Global.System.Data.DataColumn
        
        Private columnCompressToDay As Global.System.Data.DataColumn
        
        Private columnValueCorrectionFactor As Global.System.Data.DataColumn
        
        Private columnAccount As Global.System.Data.DataColumn
        
        Private columnBookWithoutCostCenter As Global.System.Data.DataColumn
        
        Private columnKeyWords As Global.System.Data.DataColumn
        
        Private columnDocNo1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabStoreCashAccountingTemplates"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CashAccountingTemplateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashAccountingTemplateID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StoreIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStoreID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CashAccountingFieldIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashAccountingFieldID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TaxCodeContraAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeContraAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TaxKeyContraAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxKeyContraAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ContraAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContraAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TaxKeyAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxKeyAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CostUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChangeSignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChangeSign
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Round510Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRound510
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ShowDetailPositionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowDetailPositions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CompressToMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompressToMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CompressToDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompressToDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ValueCorrectionFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueCorrectionFactor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BookWithoutCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookWithoutCostCenter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property KeyWordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyWords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DocNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStoreCashAccountingTemplatesRow
            Get
                Return CType(Me.Rows(index),tabStoreCashAccountingTemplatesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingTemplatesRowChanging As tabStoreCashAccountingTemplatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingTemplatesRowChanged As tabStoreCashAccountingTemplatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingTemplatesRowDeleting As tabStoreCashAccountingTemplatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingTemplatesRowDeleted As tabStoreCashAccountingTemplatesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreCashAccountingTemplatesRow(ByVal row As tabStoreCashAccountingTemplatesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreCashAccountingTemplatesRow( _
                    ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreCashAccountingTemplates As tabStorePropertiesRow,  _
                    ByVal parenttabStoreCashAccountingFieldsRowByFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates As tabStoreCashAccountingFieldsRow,  _
                    ByVal TaxCodeContraAccount As String,  _
                    ByVal TaxKeyContraAccount As String,  _
                    ByVal ContraAccount As Integer,  _
                    ByVal TaxKeyAccount As String,  _
                    ByVal CostCenter As String,  _
                    ByVal CostUnit As String,  _
                    ByVal Text As String,  _
                    ByVal ChangeSign As Boolean,  _
                    ByVal Round510 As Boolean,  _
                    ByVal ShowDetailPositions As Boolean,  _
                    ByVal CompressToMonth As Boolean,  _
                    ByVal CompressToDay As Boolean,  _
                    ByVal ValueCorrectionFactor As Decimal,  _
                    ByVal Account As Integer,  _
                    ByVal BookWithoutCostCenter As Boolean,  _
                    ByVal KeyWords As String,  _
                    ByVal DocNo1 As String) As tabStoreCashAccountingTemplatesRow
            Dim rowtabStoreCashAccountingTemplatesRow As tabStoreCashAccountingTemplatesRow = CType(Me.NewRow,tabStoreCashAccountingTemplatesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, TaxCodeContraAccount, TaxKeyContraAccount, ContraAccount, TaxKeyAccount, CostCenter, CostUnit, Text, ChangeSign, Round510, ShowDetailPositions, CompressToMonth, CompressToDay, ValueCorrectionFactor, Account, BookWithoutCostCenter, KeyWords, DocNo1}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreCashAccountingTemplates) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreCashAccountingTemplates(0)
            End If
            If (Not (parenttabStoreCashAccountingFieldsRowByFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates) Is Nothing) Then
                columnValuesArray(2) = parenttabStoreCashAccountingFieldsRowByFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates(0)
            End If
            rowtabStoreCashAccountingTemplatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreCashAccountingTemplatesRow)
            Return rowtabStoreCashAccountingTemplatesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStoreCashAccountingTemplatesDataTable = CType(MyBase.Clone,tabStoreCashAccountingTemplatesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStoreCashAccountingTemplatesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCashAccountingTemplateID = MyBase.Columns("CashAccountingTemplateID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnCashAccountingFieldID = MyBase.Columns("CashAccountingFieldID")
            Me.columnTaxCodeContraAccount = MyBase.Columns("TaxCodeContraAccount")
            Me.columnTaxKeyContraAccount = MyBase.Columns("TaxKeyContraAccount")
            Me.columnContraAccount = MyBase.Columns("ContraAccount")
            Me.columnTaxKeyAccount = MyBase.Columns("TaxKeyAccount")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnCostUnit = MyBase.Columns("CostUnit")
            Me.columnText = MyBase.Columns("Text")
            Me.columnChangeSign = MyBase.Columns("ChangeSign")
            Me.columnRound510 = MyBase.Columns("Round510")
            Me.columnShowDetailPositions = MyBase.Columns("ShowDetailPositions")
            Me.columnCompressToMonth = MyBase.Columns("CompressToMonth")
            Me.columnCompressToDay = MyBase.Columns("CompressToDay")
            Me.columnValueCorrectionFactor = MyBase.Columns("ValueCorrectionFactor")
            Me.columnAccount = MyBase.Columns("Account")
            Me.columnBookWithoutCostCenter = MyBase.Columns("BookWithoutCostCenter")
            Me.columnKeyWords = MyBase.Columns("KeyWords")
            Me.columnDocNo1 = MyBase.Columns("DocNo1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCashAccountingTemplateID = New Global.System.Data.DataColumn("CashAccountingTemplateID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashAccountingTemplateID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnCashAccountingFieldID = New Global.System.Data.DataColumn("CashAccountingFieldID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashAccountingFieldID)
            Me.columnTaxCodeContraAccount = New Global.System.Data.DataColumn("TaxCodeContraAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxCodeContraAccount)
            Me.columnTaxKeyContraAccount = New Global.System.Data.DataColumn("TaxKeyContraAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxKeyContraAccount)
            Me.columnContraAccount = New Global.System.Data.DataColumn("ContraAccount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContraAccount)
            Me.columnTaxKeyAccount = New Global.System.Data.DataColumn("TaxKeyAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxKeyAccount)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnCostUnit = New Global.System.Data.DataColumn("CostUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostUnit)
            Me.columnText = New Global.System.Data.DataColumn("Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnText)
            Me.columnChangeSign = New Global.System.Data.DataColumn("ChangeSign", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeSign)
            Me.columnRound510 = New Global.System.Data.DataColumn("Round510", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRound510)
            Me.columnShowDetailPositions = New Global.System.Data.DataColumn("ShowDetailPositions", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowDetailPositions)
            Me.columnCompressToMonth = New Global.System.Data.DataColumn("CompressToMonth", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompressToMonth)
            Me.columnCompressToDay = New Global.System.Data.DataColumn("CompressToDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompressToDay)
            Me.columnValueCorrectionFactor = New Global.System.Data.DataColumn("ValueCorrectionFactor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueCorrectionFactor)
            Me.columnAccount = New Global.System.Data.DataColumn("Account", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount)
            Me.columnBookWithoutCostCenter = New Global.System.Data.DataColumn("BookWithoutCostCenter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookWithoutCostCenter)
            Me.columnKeyWords = New Global.System.Data.DataColumn("KeyWords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyWords)
            Me.columnDocNo1 = New Global.System.Data.DataColumn("DocNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNo1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCashAccountingTemplateID}, false))
            Me.columnCashAccountingTemplateID.AutoIncrement = true
            Me.columnCashAccountingTemplateID.Unique = true
            Me.columnContraAccount.DefaultValue = CType(0,Integer)
            Me.columnChangeSign.DefaultValue = CType(false,Boolean)
            Me.columnRound510.DefaultValue = CType(false,Boolean)
            Me.columnShowDetailPositions.DefaultValue = CType(false,Boolean)
            Me.columnCompressToMonth.DefaultValue = CType(false,Boolean)
            Me.columnCompressToDay.DefaultValue = CType(false,Boolean)
            Me.columnValueCorrectionFactor.DefaultValue = CType(0,Decimal)
            Me.columnAccount.DefaultValue = CType(0,Integer)
            Me.columnBookWithoutCostCenter.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreCashAccountingTemplatesRow() As tabStoreCashAccountingTemplatesRow
            Return CType(Me.NewRow,tabStoreCashAccountingTemplatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreCashAccountingTemplatesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreCashAccountingTemplatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreCashAccountingTemplatesRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreCashAccountingTemplatesRowChanged(Me, New tabStoreCashAccountingTemplatesRowChangeEvent(CType(e.Row,tabStoreCashAccountingTemplatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreCashAccountingTemplatesRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreCashAccountingTemplatesRowChanging(Me, New tabStoreCashAccountingTemplatesRowChangeEvent(CType(e.Row,tabStoreCashAccountingTemplatesRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
