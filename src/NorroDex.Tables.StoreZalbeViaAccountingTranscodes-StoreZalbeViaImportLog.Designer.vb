Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreZalbeViaAccountingTranscodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreZalbeViaAccountingTranscodesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaAccountingTranscodesRowChanged As tabStoreZalbeViaAccountingTranscodesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaAccountingTranscodesRowDeleted As tabStoreZalbeViaAccountingTranscodesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaAccountingTranscodesRowDeleting As tabStoreZalbeViaAccountingTranscodesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreZalbeViaAccountingTranscodesRow(ByVal row As tabStoreZalbeViaAccountingTranscodesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreZalbeViaAccountingTranscodesRow(ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes As tabStorePropertiesRow, ByVal parenttabAccountingValueTypesRowByFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes As tabAccountingValueTypesRow, ByVal AccountOrigin As Integer, ByVal parenttabBookingAmountTypesRowBytabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes As tabBookingAmountTypesRow, ByVal AccountNew As Integer, ByVal TaxKeyAccount As String, ByVal CostCenter As String, ByVal CostUnit As String, ByVal BookWithoutCostCenter As Boolean, ByVal parenttabVATTypesRowByFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes As tabVATTypesRow) As tabStoreZalbeViaAccountingTranscodesRow
            Dim rowtabStoreZalbeViaAccountingTranscodesRow As tabStoreZalbeViaAccountingTranscodesRow = CType(Me.NewRow,tabStoreZalbeViaAccountingTranscodesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, AccountOrigin, Nothing, AccountNew, TaxKeyAccount, CostCenter, CostUnit, BookWithoutCostCenter, Nothing}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes(0)
            End If
            If (Not (parenttabAccountingValueTypesRowByFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes) Is Nothing) Then
                columnValuesArray(2) = parenttabAccountingValueTypesRowByFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes(0)
            End If
            If (Not (parenttabBookingAmountTypesRowBytabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes) Is Nothing) Then
                columnValuesArray(4) = parenttabBookingAmountTypesRowBytabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes(0)
            End If
            If (Not (parenttabVATTypesRowByFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes) Is Nothing) Then
                columnValuesArray(10) = parenttabVATTypesRowByFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes(0)
            End If
            rowtabStoreZalbeViaAccountingTranscodesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreZalbeViaAccountingTranscodesRow)
            Return rowtabStoreZalbeViaAccountingTranscodesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByAccountingTranscodeID(ByVal AccountingTranscodeID As Integer) As tabStoreZalbeViaAccountingTranscodesRow
            Return CType(Me.Rows.Find(New Object() {AccountingTranscodeID}),tabStoreZalbeViaAccountingTranscodesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStoreZalbeViaAccountingTranscodesDataTable = CType(MyBase.Clone,tabStoreZalbeViaAccountingTranscodesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStoreZalbeViaAccountingTranscodesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAccountingTranscodeID = MyBase.Columns("AccountingTranscodeID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnAccountingValueTypeID = MyBase.Columns("AccountingValueTypeID")
            Me.columnAccountOrigin = MyBase.Columns("AccountOrigin")
            Me.columnBookingAmountTypeID = MyBase.Columns("BookingAmountTypeID")
            Me.columnAccountNew = MyBase.Columns("AccountNew")
            Me.columnTaxKeyAccount = MyBase.Columns("TaxKeyAccount")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnCostUnit = MyBase.Columns("CostUnit")
            Me.columnBookWithoutCostCenter = MyBase.Columns("BookWithoutCostCenter")
            Me.columnVATTypeID = MyBase.Columns("VATTypeID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAccountingTranscodeID = New Global.System.Data.DataColumn("AccountingTranscodeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountingTranscodeID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnAccountingValueTypeID = New Global.System.Data.DataColumn("AccountingValueTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountingValueTypeID)
            Me.columnAccountOrigin = New Global.System.Data.DataColumn("AccountOrigin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountOrigin)
            Me.columnBookingAmountTypeID = New Global.System.Data.DataColumn("BookingAmountTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingAmountTypeID)
            Me.columnAccountNew = New Global.System.Data.DataColumn("AccountNew", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNew)
            Me.columnTaxKeyAccount = New Global.System.Data.DataColumn("TaxKeyAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxKeyAccount)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnCostUnit = New Global.System.Data.DataColumn("CostUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostUnit)
            Me.columnBookWithoutCostCenter = New Global.System.Data.DataColumn("BookWithoutCostCenter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookWithoutCostCenter)
            Me.columnVATTypeID = New Global.System.Data.DataColumn("VATTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATTypeID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAccountingTranscodeID}, true))
            Me.columnAccountingTranscodeID.AutoIncrement = true
            Me.columnAccountingTranscodeID.AllowDBNull = false
            Me.columnAccountingTranscodeID.Unique = true
            Me.columnAccountOrigin.DefaultValue = CType(0,Integer)
            Me.columnBookingAmountTypeID.DefaultValue = CType(0,Integer)
            Me.columnAccountNew.DefaultValue = CType(0,Integer)
            Me.columnTaxKeyAccount.DefaultValue = CType("0",String)
            Me.columnBookWithoutCostCenter.DefaultValue = CType(false,Boolean)
            Me.columnVATTypeID.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreZalbeViaAccountingTranscodesRow() As tabStoreZalbeViaAccountingTranscodesRow
            Return CType(Me.NewRow,tabStoreZalbeViaAccountingTranscodesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreZalbeViaAccountingTranscodesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreZalbeViaAccountingTranscodesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreZalbeViaAccountingTranscodesRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingTranscodesRowChanged(Me, New tabStoreZalbeViaAccountingTranscodesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingTranscodesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreZalbeViaAccountingTranscodesRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingTranscodesRowChanging(Me, New tabStoreZalbeViaAccountingTranscodesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingTranscodesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tabStoreZalbeViaAccountingTranscodesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingTranscodesRowDeleted(Me, New tabStoreZalbeViaAccountingTranscodesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingTranscodesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tabStoreZalbeViaAccountingTranscodesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingTranscodesRowDeleting(Me, New tabStoreZalbeViaAccountingTranscodesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingTranscodesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStoreZalbeViaAccountingTranscodesRow(ByVal row As tabStoreZalbeViaAccountingTranscodesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NorroDex = New NorroDex()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tabStoreZalbeViaAccountingTranscodesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tabStoreZalbeViaImportLogDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreZalbeViaImportLogRow)
        
        Private columnZalbeViaConverterLogID As Global.System.Data.DataColumn
        
        Private columnStoreID As Global.System.Data.DataColumn
        
        Private columnImportDate As Global.System.Data.DataColumn
        
        Private columnImportedInvoicesCount As Global.System.Data.DataColumn
        
        Private columnPeriodMonth As Global.System.Data.DataColumn
        
        Private columnPeriodYear As Global.System.Data.DataColumn
        
        Private columnImportedInvoicesTotalAmountBrut As Global.System.Data.DataColumn
        
        Private columnLastImportMode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabStoreZalbeViaImportLog"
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
        Public ReadOnly Property ZalbeViaConverterLogIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZalbeViaConverterLogID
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
        Public ReadOnly Property ImportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportedInvoicesCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportedInvoicesCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PeriodMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriodMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PeriodYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriodYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportedInvoicesTotalAmountBrutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportedInvoicesTotalAmountBrut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastImportModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastImportMode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStoreZalbeViaImportLogRow
            Get
                Return CType(Me.Rows(index),tabStoreZalbeViaImportLogRow)
            End Get
        End Property
        
    End Class
    
End Class
