Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreCashAccountingFieldsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreCashAccountingFieldsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingFieldsRowChanging As tabStoreCashAccountingFieldsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingFieldsRowChanged As tabStoreCashAccountingFieldsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingFieldsRowDeleting As tabStoreCashAccountingFieldsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingFieldsRowDeleted As tabStoreCashAccountingFieldsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreCashAccountingFieldsRow(ByVal row As tabStoreCashAccountingFieldsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreCashAccountingFieldsRow(ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreCashAccountingFields As tabStorePropertiesRow, ByVal parenttab_A_FileRecordTypesRowByFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields As tab_A_FileRecordTypesRow, ByVal parenttabStore_R_FilePaymentTypesRowByFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields As tabStore_R_FilePaymentTypesRow, ByVal parenttabStore_L_FilePaymentTypesRowByFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields As tabStore_L_FilePaymentTypesRow, ByVal parenttab_D_T_FileFieldsRowBytab_D_T_FileFields_tabStoreCashAccountingFields As tab_D_T_FileFieldsRow) As tabStoreCashAccountingFieldsRow
            Dim rowtabStoreCashAccountingFieldsRow As tabStoreCashAccountingFieldsRow = CType(Me.NewRow,tabStoreCashAccountingFieldsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreCashAccountingFields) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreCashAccountingFields(0)
            End If
            If (Not (parenttab_A_FileRecordTypesRowByFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields) Is Nothing) Then
                columnValuesArray(2) = parenttab_A_FileRecordTypesRowByFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields(0)
            End If
            If (Not (parenttabStore_R_FilePaymentTypesRowByFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields) Is Nothing) Then
                columnValuesArray(3) = parenttabStore_R_FilePaymentTypesRowByFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields(0)
            End If
            If (Not (parenttabStore_L_FilePaymentTypesRowByFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields) Is Nothing) Then
                columnValuesArray(4) = parenttabStore_L_FilePaymentTypesRowByFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields(0)
            End If
            If (Not (parenttab_D_T_FileFieldsRowBytab_D_T_FileFields_tabStoreCashAccountingFields) Is Nothing) Then
                columnValuesArray(5) = parenttab_D_T_FileFieldsRowBytab_D_T_FileFields_tabStoreCashAccountingFields(0)
            End If
            rowtabStoreCashAccountingFieldsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreCashAccountingFieldsRow)
            Return rowtabStoreCashAccountingFieldsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCashAccountingFieldID(ByVal CashAccountingFieldID As Integer) As tabStoreCashAccountingFieldsRow
            Return CType(Me.Rows.Find(New Object() {CashAccountingFieldID}),tabStoreCashAccountingFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStoreCashAccountingFieldsDataTable = CType(MyBase.Clone,tabStoreCashAccountingFieldsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStoreCashAccountingFieldsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCashAccountingFieldID = MyBase.Columns("CashAccountingFieldID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnA_FileRecordTypeID = MyBase.Columns("A_FileRecordTypeID")
            Me.columnR_FilePaymentTypeID = MyBase.Columns("R_FilePaymentTypeID")
            Me.columnL_FilePaymentTypeID = MyBase.Columns("L_FilePaymentTypeID")
            Me.columnD_T_FileFieldID = MyBase.Columns("D_T_FileFieldID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCashAccountingFieldID = New Global.System.Data.DataColumn("CashAccountingFieldID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashAccountingFieldID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnA_FileRecordTypeID = New Global.System.Data.DataColumn("A_FileRecordTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_FileRecordTypeID)
            Me.columnR_FilePaymentTypeID = New Global.System.Data.DataColumn("R_FilePaymentTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR_FilePaymentTypeID)
            Me.columnL_FilePaymentTypeID = New Global.System.Data.DataColumn("L_FilePaymentTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL_FilePaymentTypeID)
            Me.columnD_T_FileFieldID = New Global.System.Data.DataColumn("D_T_FileFieldID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_T_FileFieldID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCashAccountingFieldID}, true))
            Me.columnCashAccountingFieldID.AutoIncrement = true
            Me.columnCashAccountingFieldID.AutoIncrementSeed = 1
            Me.columnCashAccountingFieldID.AllowDBNull = false
            Me.columnCashAccountingFieldID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreCashAccountingFieldsRow() As tabStoreCashAccountingFieldsRow
            Return CType(Me.NewRow,tabStoreCashAccountingFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreCashAccountingFieldsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreCashAccountingFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreCashAccountingFieldsRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreCashAccountingFieldsRowChanged(Me, New tabStoreCashAccountingFieldsRowChangeEvent(CType(e.Row,tabStoreCashAccountingFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreCashAccountingFieldsRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreCashAccountingFieldsRowChanging(Me, New tabStoreCashAccountingFieldsRowChangeEvent(CType(e.Row,tabStoreCashAccountingFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tabStoreCashAccountingFieldsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tabStoreCashAccountingFieldsRowDeleted(Me, New tabStoreCashAccountingFieldsRowChangeEvent(CType(e.Row,tabStoreCashAccountingFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tabStoreCashAccountingFieldsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tabStoreCashAccountingFieldsRowDeleting(Me, New tabStoreCashAccountingFieldsRowChangeEvent(CType(e.Row,tabStoreCashAccountingFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStoreCashAccountingFieldsRow(ByVal row As tabStoreCashAccountingFieldsRow)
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
            attribute2.FixedValue = "tabStoreCashAccountingFieldsDataTable"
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
    Partial Public Class tabStoreCashAccountingFieldListDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreCashAccountingFieldListRow)
        
        Private columnCasHAccountingFieldListID As Global.System.Data.DataColumn
        
        Private columnStoreID As Global.System.Data.DataColumn
        
        Private columnCashAccountingFieldID As Global.System.Data.DataColumn
        
        Private columnCashAccountingFieldName As Global.System.Data.DataColumn
        
        Private columnSortOrder As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabStoreCashAccountingFieldList"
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
        Public ReadOnly Property CasHAccountingFieldListIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCasHAccountingFieldListID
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
        Public ReadOnly Property CashAccountingFieldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashAccountingFieldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SortOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortOrder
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStoreCashAccountingFieldListRow
            Get
                Return CType(Me.Rows(index),tabStoreCashAccountingFieldListRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingFieldListRowChanging As tabStoreCashAccountingFieldListRowChangeEventHandler
        
    End Class
    
End Class
