' Defines part of a strongly typed ADO.NET DataSet: two typed tables nested in the NorroDex
' DataSet, plus two enums of fixed numeric IDs. The protocol table creates its five columns in
' InitClass and keeps typed field references to them, which InitVars re-reads by name after
' cloning or deserialization. It adds rows either whole or from positional values whose order must
' match the column order. Its OnRow overrides let the base DataTable raise its events first and
' then repeat them as typed events carrying the cast row. GetTypedTableSchema supplies the XML
' schema for serialization and registers the DataSet schema in the caller's schema set only once,
' while the key codes table is created either empty under its fixed name or as a shell copying
' another table's settings.
Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreZalbeViaInvoiceImportProtocolDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreZalbeViaInvoiceImportProtocolRow)
        
        ''' <summary>
        ''' These typed events are raised from the OnRowChanged, OnRowDeleted and OnRowDeleting
        ''' overrides below, each after the matching base DataTable event, and only when at least
        ''' one handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaInvoiceImportProtocolRowChanged As tabStoreZalbeViaInvoiceImportProtocolRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaInvoiceImportProtocolRowDeleted As tabStoreZalbeViaInvoiceImportProtocolRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaInvoiceImportProtocolRowDeleting As tabStoreZalbeViaInvoiceImportProtocolRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreZalbeViaInvoiceImportProtocolRow(ByVal row As tabStoreZalbeViaInvoiceImportProtocolRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreZalbeViaInvoiceImportProtocolRow(ByVal DataTableName As String, ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol As tabStorePropertiesRow, ByVal InvoiceID As Integer, ByVal ProtocolText As String) As tabStoreZalbeViaInvoiceImportProtocolRow
            Dim rowtabStoreZalbeViaInvoiceImportProtocolRow As tabStoreZalbeViaInvoiceImportProtocolRow = CType(Me.NewRow,tabStoreZalbeViaInvoiceImportProtocolRow)
            ' Positions 0 to 4 follow the column order fixed in InitClass: ProtocolID,
            ' DataTableName, StoreID, InvoiceID, ProtocolText. A Nothing entry leaves that column
            ' as NewRow set it, so ProtocolID keeps its generated value and StoreID stays null
            ' unless a parent is given. Reordering columns in InitClass without changing this
            ' array would put values into the wrong columns.
            Dim columnValuesArray() As Object = New Object() {Nothing, DataTableName, Nothing, InvoiceID, ProtocolText}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol) Is Nothing) Then
                ' StoreID is copied from whatever the parent row holds in its first column.
                ' Example: a parent whose first column holds 7 gives StoreID 7; with no parent the
                ' row is added with StoreID null.
                columnValuesArray(2) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol(0)
            End If
            ' Assigning ItemArray converts each value to its column's type, so a value that cannot
            ' be converted throws here, before the row is added to the table.
            rowtabStoreZalbeViaInvoiceImportProtocolRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreZalbeViaInvoiceImportProtocolRow)
            Return rowtabStoreZalbeViaInvoiceImportProtocolRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByProtocolID(ByVal ProtocolID As Integer) As tabStoreZalbeViaInvoiceImportProtocolRow
            ' Rows.Find searches the primary key that Constraint1 sets up in InitClass and returns
            ' Nothing when no row has that ProtocolID; the CType passes Nothing through unchanged.
            Return CType(Me.Rows.Find(New Object() {ProtocolID}),tabStoreZalbeViaInvoiceImportProtocolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone copies the schema into a new instance obtained from CreateInstance;
            ' InitVars then points the typed column fields at the clone's own columns rather than
            ' leaving them unbound.
            Dim cln As tabStoreZalbeViaInvoiceImportProtocolDataTable = CType(MyBase.Clone,tabStoreZalbeViaInvoiceImportProtocolDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class here makes base operations that need a fresh table of the
            ' same type, such as Clone, produce this typed table instead of a plain DataTable.
            Return New tabStoreZalbeViaInvoiceImportProtocolDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Columns are looked up by name, so the names must match those created in InitClass; a
            ' name that is not found leaves its field Nothing.
            Me.columnProtocolID = MyBase.Columns("ProtocolID")
            Me.columnDataTableName = MyBase.Columns("DataTableName")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnInvoiceID = MyBase.Columns("InvoiceID")
            Me.columnProtocolText = MyBase.Columns("ProtocolText")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' The order of these Add calls fixes the column positions that the ItemArray in
            ' AddtabStoreZalbeViaInvoiceImportProtocolRow depends on.
            Me.columnProtocolID = New Global.System.Data.DataColumn("ProtocolID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtocolID)
            Me.columnDataTableName = New Global.System.Data.DataColumn("DataTableName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataTableName)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnInvoiceID = New Global.System.Data.DataColumn("InvoiceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceID)
            Me.columnProtocolText = New Global.System.Data.DataColumn("ProtocolText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtocolText)
            ' The final True makes Constraint1 the primary key on ProtocolID, which
            ' FindByProtocolID relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProtocolID}, true))
            ' With the default seed 0 and step 1, rows added to an empty table get ProtocolID 0,
            ' 1, 2 and so on; AllowDBNull false and Unique restate what the primary key already
            ' demands.
            Me.columnProtocolID.AutoIncrement = true
            Me.columnProtocolID.AllowDBNull = false
            Me.columnProtocolID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreZalbeViaInvoiceImportProtocolRow() As tabStoreZalbeViaInvoiceImportProtocolRow
            ' NewRow goes through NewRowFromBuilder, so the returned row is the typed row class;
            ' it stays detached until it is added to Rows.
            Return CType(Me.NewRow,tabStoreZalbeViaInvoiceImportProtocolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreZalbeViaInvoiceImportProtocolRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreZalbeViaInvoiceImportProtocolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so handlers on the plain RowChanged event run before the
            ' typed one; the Nothing check on the event's backing field skips building typed
            ' arguments when nobody listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreZalbeViaInvoiceImportProtocolRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaInvoiceImportProtocolRowChanged(Me, New tabStoreZalbeViaInvoiceImportProtocolRowChangeEvent(CType(e.Row,tabStoreZalbeViaInvoiceImportProtocolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order as OnRowChanged: base RowChanging handlers first, then the typed event
            ' with the row cast to the typed class.
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreZalbeViaInvoiceImportProtocolRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaInvoiceImportProtocolRowChanging(Me, New tabStoreZalbeViaInvoiceImportProtocolRowChangeEvent(CType(e.Row,tabStoreZalbeViaInvoiceImportProtocolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after deletion; the row passed along is still the typed row, but its current
            ' values can no longer be read at this point.
            MyBase.OnRowDeleted(e)
            If (Not (Me.tabStoreZalbeViaInvoiceImportProtocolRowDeletedEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaInvoiceImportProtocolRowDeleted(Me, New tabStoreZalbeViaInvoiceImportProtocolRowChangeEvent(CType(e.Row,tabStoreZalbeViaInvoiceImportProtocolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the row is deleted, so handlers can still read its current values
            ' here.
            MyBase.OnRowDeleting(e)
            If (Not (Me.tabStoreZalbeViaInvoiceImportProtocolRowDeletingEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaInvoiceImportProtocolRowDeleting(Me, New tabStoreZalbeViaInvoiceImportProtocolRowChangeEvent(CType(e.Row,tabStoreZalbeViaInvoiceImportProtocolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStoreZalbeViaInvoiceImportProtocolRow(ByVal row As tabStoreZalbeViaInvoiceImportProtocolRow)
            ' Rows.Remove detaches the row at once instead of marking it deleted, so no delete for
            ' it is left pending in the table's changes.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the complex type handed to XML serialization: any content from the XSD
            ' namespace, zero to unbounded times, for the schema, followed by exactly one element
            ' from the diffgram namespace for the data, since MaxOccurs of any2 stays at its
            ' default of 1.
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
            ' The two fixed attributes record the DataSet's namespace and this table's type name
            ' on the returned type.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tabStoreZalbeViaInvoiceImportProtocolDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema is added to the caller's set only when no schema already
            ' registered under the same target namespace serializes to the same bytes, so repeated
            ' calls do not register it twice.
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
                        ' s2 is emptied before each candidate so the length check covers only the
                        ' current schema, while s1 is written once and merely rewound for each
                        ' comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Compares byte by byte and stops at the first difference; reaching
                            ' the end of s1 means the bytes matched. Example: two 1200-byte
                            ' outputs equal throughout leave s1.Position at 1200, so the type is
                            ' returned without adding dsSchema.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closing in Finally releases both streams on the early Return as well as when
                    ' writing or reading throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the target namespace is absent from the set or when none of its schemas
            ' matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tabStoreCashAccountingKeyCodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreCashAccountingKeyCodesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The fixed table name is set first, and BeginInit and EndInit bracket InitClass so
            ' that column and constraint setup completes as one initialization.
            Me.TableName = "tabStoreCashAccountingKeyCodes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies only the settings that differ from the source table's own DataSet, so
            ' inherited values stay unset here and follow whichever DataSet this table joins;
            ' Locale is compared by its string form. table.DataSet must not be Nothing, since each
            ' comparison reads it, and no columns or rows are copied.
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
            ' The base constructor restores the table from the serialized data; InitVars then
            ' binds the typed column fields to the restored columns by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                ' These column properties return the fields bound by InitClass or InitVars and are
                ' Nothing until one of those has run.
                Return Me.columnID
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
        Public ReadOnly Property KeyCaptureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyCapture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TaxCodeAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeAccount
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
        Public ReadOnly Property AccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Browsable false hides Count from design-time property grids; Rows.Count includes
                ' rows that are marked deleted but not yet removed.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As tabStoreCashAccountingKeyCodesRow
            Get
                ' An index outside 0 to Count - 1 throws from the Rows collection before the cast
                ' is reached.
                Return CType(Me.Rows(index),tabStoreCashAccountingKeyCodesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of RowChanging and RowChanged that carry the row as
        ''' tabStoreCashAccountingKeyCodesRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingKeyCodesRowChanging As tabStoreCashAccountingKeyCodesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreCashAccountingKeyCodesRowChanged As tabStoreCashAccountingKeyCodesRowChangeEventHandler
        
    End Class
    
    ''' <summary>
    ''' IDs of the tabDataSupportTypes rows that Converter.CreateDataBase writes (0 "SFTP", 1 "Manuell").
    ''' </summary>
    Friend Enum DataSupportTypeIDs
        ''' <summary>
        ''' Each member has an explicit value, so reordering members keeps the numbers, while
        ''' changing a value changes which stored row the member refers to.
        ''' </summary>
        SFTP = 0
        Stick = 1
    End Enum
    
    ''' <summary>
    ''' Message numbers in GarriZaMsgs.XML for the import dialog (dlgImport).
    ''' </summary>
    Friend Enum InfoTexts
        ''' <summary>
        ''' Each member is given its number explicitly, rising by one from 502801 to 502820, so
        ''' member order does not matter but each value must stay equal to the message number it
        ''' names.
        ''' </summary>
        Error_Gloabel_Call_Error = 502801
        Error_Licence_Expired = 502802
        Hint_FFW_mode_with_Mobile_impoct = 502803
        Info_Abruf_successful_Beschäftigungsart_added = 502804
        Info_Abruf_successful_Beschäftigungsart_added_Datev = 502805
        Info_Data_selct_for_import_sourceData = 502806
        Info_GlobalCall_Data_select_for_import_sourceData = 502807
        Info_GlobalCall_notPossible_only_1_FFW_store = 502808
        Info_GlobalCall_successful = 502809
        Info_GlobalCall_successful_Versions_changed = 502810
        Info_Global_Call_Errors = 502811
        Info_Global_Call_Transfer_failed = 502812
        Info_Global_Call_canceld = 502813
        Info_ImportStoreData_Successful = 502814
        Info_Import_SingleStoreData_successful_Delim_required = 502815
        Info_Import_SingleStore_successful = 502816
        Info_Import_sourceData_now = 502817
        Info_Period_Changed = 502818
        Info_Start_Import_All_Stores = 502819
        Info_ZalbeVia_Import_start = 502820
    End Enum
    
End Class
