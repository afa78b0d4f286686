Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreZalbeViaAccountingPropertiesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreZalbeViaAccountingPropertiesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaAccountingPropertiesRowDeleting As tabStoreZalbeViaAccountingPropertiesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaAccountingPropertiesRowDeleted As tabStoreZalbeViaAccountingPropertiesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreZalbeViaAccountingPropertiesRow(ByVal row As tabStoreZalbeViaAccountingPropertiesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreZalbeViaAccountingPropertiesRow(ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties As tabStorePropertiesRow, ByVal ExportPath As String, ByVal ImportPath As String, ByVal ArchivePath As String, ByVal CreditorNo As Integer, ByVal BookDifferences As Boolean, ByVal TransCodeAlways As Boolean, ByVal BookAlways As Boolean, ByVal ExportWithDocuments As Boolean, ByVal ClearingAccount As Integer, ByVal NextZalbeViaPaginNo As Integer) As tabStoreZalbeViaAccountingPropertiesRow
            Dim rowtabStoreZalbeViaAccountingPropertiesRow As tabStoreZalbeViaAccountingPropertiesRow = CType(Me.NewRow,tabStoreZalbeViaAccountingPropertiesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, ExportPath, ImportPath, ArchivePath, CreditorNo, BookDifferences, TransCodeAlways, BookAlways, ExportWithDocuments, ClearingAccount, NextZalbeViaPaginNo}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties(0)
            End If
            rowtabStoreZalbeViaAccountingPropertiesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreZalbeViaAccountingPropertiesRow)
            Return rowtabStoreZalbeViaAccountingPropertiesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByAccountingPropertyID(ByVal AccountingPropertyID As Integer) As tabStoreZalbeViaAccountingPropertiesRow
            Return CType(Me.Rows.Find(New Object() {AccountingPropertyID}),tabStoreZalbeViaAccountingPropertiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStoreZalbeViaAccountingPropertiesDataTable = CType(MyBase.Clone,tabStoreZalbeViaAccountingPropertiesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStoreZalbeViaAccountingPropertiesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAccountingPropertyID = MyBase.Columns("AccountingPropertyID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnExportPath = MyBase.Columns("ExportPath")
            Me.columnImportPath = MyBase.Columns("ImportPath")
            Me.columnArchivePath = MyBase.Columns("ArchivePath")
            Me.columnCreditorNo = MyBase.Columns("CreditorNo")
            Me.columnBookDifferences = MyBase.Columns("BookDifferences")
            Me.columnTransCodeAlways = MyBase.Columns("TranscodeAlways")
            Me.columnBookAlways = MyBase.Columns("BookAlways")
            Me.columnExportWithDocuments = MyBase.Columns("ExportWithDocuments")
            Me.columnClearingAccount = MyBase.Columns("ClearingAccount")
            Me.columnNextZalbeViaPaginNo = MyBase.Columns("NextZalbeViaPaginNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAccountingPropertyID = New Global.System.Data.DataColumn("AccountingPropertyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountingPropertyID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnExportPath = New Global.System.Data.DataColumn("ExportPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportPath)
            Me.columnImportPath = New Global.System.Data.DataColumn("ImportPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportPath)
            Me.columnArchivePath = New Global.System.Data.DataColumn("ArchivePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchivePath)
            Me.columnCreditorNo = New Global.System.Data.DataColumn("CreditorNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditorNo)
            Me.columnBookDifferences = New Global.System.Data.DataColumn("BookDifferences", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookDifferences)
            Me.columnTransCodeAlways = New Global.System.Data.DataColumn("TranscodeAlways", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnTransCodeAlways.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "TransCodeAlways")
            Me.columnTransCodeAlways.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "TransCodeAlwaysColumn")
            Me.columnTransCodeAlways.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnTransCodeAlways")
            Me.columnTransCodeAlways.ExtendedProperties.Add("Generator_UserColumnName", "TranscodeAlways")
            MyBase.Columns.Add(Me.columnTransCodeAlways)
            Me.columnBookAlways = New Global.System.Data.DataColumn("BookAlways", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookAlways)
            Me.columnExportWithDocuments = New Global.System.Data.DataColumn("ExportWithDocuments", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportWithDocuments)
            Me.columnClearingAccount = New Global.System.Data.DataColumn("ClearingAccount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClearingAccount)
            Me.columnNextZalbeViaPaginNo = New Global.System.Data.DataColumn("NextZalbeViaPaginNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNextZalbeViaPaginNo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAccountingPropertyID}, true))
            Me.columnAccountingPropertyID.AutoIncrement = true
            Me.columnAccountingPropertyID.AllowDBNull = false
            Me.columnAccountingPropertyID.Unique = true
            Me.columnCreditorNo.DefaultValue = CType(0,Integer)
            Me.columnTransCodeAlways.DefaultValue = CType(false,Boolean)
            Me.columnExportWithDocuments.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreZalbeViaAccountingPropertiesRow() As tabStoreZalbeViaAccountingPropertiesRow
            Return CType(Me.NewRow,tabStoreZalbeViaAccountingPropertiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreZalbeViaAccountingPropertiesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreZalbeViaAccountingPropertiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreZalbeViaAccountingPropertiesRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingPropertiesRowChanged(Me, New tabStoreZalbeViaAccountingPropertiesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreZalbeViaAccountingPropertiesRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingPropertiesRowChanging(Me, New tabStoreZalbeViaAccountingPropertiesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tabStoreZalbeViaAccountingPropertiesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingPropertiesRowDeleted(Me, New tabStoreZalbeViaAccountingPropertiesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tabStoreZalbeViaAccountingPropertiesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tabStoreZalbeViaAccountingPropertiesRowDeleting(Me, New tabStoreZalbeViaAccountingPropertiesRowChangeEvent(CType(e.Row,tabStoreZalbeViaAccountingPropertiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStoreZalbeViaAccountingPropertiesRow(ByVal row As tabStoreZalbeViaAccountingPropertiesRow)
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
            attribute2.FixedValue = "tabStoreZalbeViaAccountingPropertiesDataTable"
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
    Partial Public Class tabStoreZalbeViaAccountingTranscodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreZalbeViaAccountingTranscodesRow)
        
        Private columnAccountingTranscodeID As Global.System.Data.DataColumn
        
        Private columnStoreID As Global.System.Data.DataColumn
        
        Private columnAccountingValueTypeID As Global.System.Data.DataColumn
        
        Private columnAccountOrigin As Global.System.Data.DataColumn
        
        Private columnBookingAmountTypeID As Global.System.Data.DataColumn
        
        Private columnAccountNew As Global.System.Data.DataColumn
        
        Private columnTaxKeyAccount As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnCostUnit As Global.System.Data.DataColumn
        
        Private columnBookWithoutCostCenter As Global.System.Data.DataColumn
        
        Private columnVATTypeID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabStoreZalbeViaAccountingTranscodes"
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
        Public ReadOnly Property AccountingTranscodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountingTranscodeID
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
        Public ReadOnly Property AccountingValueTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountingValueTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AccountOriginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountOrigin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BookingAmountTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingAmountTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AccountNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNew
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
        Public ReadOnly Property BookWithoutCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookWithoutCostCenter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VATTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVATTypeID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStoreZalbeViaAccountingTranscodesRow
            Get
                Return CType(Me.Rows(index),tabStoreZalbeViaAccountingTranscodesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreZalbeViaAccountingTranscodesRowChanging As tabStoreZalbeViaAccountingTranscodesRowChangeEventHandler
        
    End Class
    
End Class
