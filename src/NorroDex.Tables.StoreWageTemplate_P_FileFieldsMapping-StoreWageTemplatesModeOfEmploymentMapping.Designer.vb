Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreWageTemplate_P_FileFieldsMappingDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreWageTemplate_P_FileFieldsMappingRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreWageTemplate_P_FileFieldsMappingRow(byval parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping As tabStorePropertiesRow, byval parenttabStoreWageTemplatesRowByFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping As tabStoreWageTemplatesRow, byval parenttab_P_FileFieldsRowByFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping As tab_P_FileFieldsRow) As tabStoreWageTemplate_P_FileFieldsMappingRow
            Dim rowtabStoreWageTemplate_P_FileFieldsMappingRow As tabStoreWageTemplate_P_FileFieldsMappingRow = CType(Me.NewRow,tabStoreWageTemplate_P_FileFieldsMappingRow)
            Dim columnValuesArray() As Object = New Object(3) {Nothing, Nothing, Nothing, Nothing}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping(0)
            End If
            If (Not (parenttabStoreWageTemplatesRowByFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping) Is Nothing) Then
                columnValuesArray(2) = parenttabStoreWageTemplatesRowByFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping(0)
            End If
            If (Not (parenttab_P_FileFieldsRowByFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping) Is Nothing) Then
                columnValuesArray(3) = parenttab_P_FileFieldsRowByFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping(0)
            End If
            rowtabStoreWageTemplate_P_FileFieldsMappingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreWageTemplate_P_FileFieldsMappingRow)
            Return rowtabStoreWageTemplate_P_FileFieldsMappingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStoreWageTemplate_P_FileFieldsMappingDataTable = CType(MyBase.Clone,tabStoreWageTemplate_P_FileFieldsMappingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStoreWageTemplate_P_FileFieldsMappingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWageTemplatePFileFieldMappID = MyBase.Columns("WageTemplatePFileFieldMappID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnWageTemplateID = MyBase.Columns("WageTemplateID")
            Me.columnP_FileFieldID = MyBase.Columns("P_FileFieldID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnWageTemplatePFileFieldMappID = New Global.System.Data.DataColumn("WageTemplatePFileFieldMappID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWageTemplatePFileFieldMappID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnWageTemplateID = New Global.System.Data.DataColumn("WageTemplateID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWageTemplateID)
            Me.columnP_FileFieldID = New Global.System.Data.DataColumn("P_FileFieldID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_FileFieldID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWageTemplatePFileFieldMappID}, false))
            Me.columnWageTemplatePFileFieldMappID.AutoIncrement = true
            Me.columnWageTemplatePFileFieldMappID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreWageTemplate_P_FileFieldsMappingRow() As tabStoreWageTemplate_P_FileFieldsMappingRow
            Return CType(Me.NewRow,tabStoreWageTemplate_P_FileFieldsMappingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreWageTemplate_P_FileFieldsMappingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreWageTemplate_P_FileFieldsMappingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreWageTemplate_P_FileFieldsMappingRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplate_P_FileFieldsMappingRowChanged(Me, New tabStoreWageTemplate_P_FileFieldsMappingRowChangeEvent(CType(e.Row,tabStoreWageTemplate_P_FileFieldsMappingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreWageTemplate_P_FileFieldsMappingRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplate_P_FileFieldsMappingRowChanging(Me, New tabStoreWageTemplate_P_FileFieldsMappingRowChangeEvent(CType(e.Row,tabStoreWageTemplate_P_FileFieldsMappingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tabStoreWageTemplate_P_FileFieldsMappingRowDeletedEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplate_P_FileFieldsMappingRowDeleted(Me, New tabStoreWageTemplate_P_FileFieldsMappingRowChangeEvent(CType(e.Row,tabStoreWageTemplate_P_FileFieldsMappingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tabStoreWageTemplate_P_FileFieldsMappingRowDeletingEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplate_P_FileFieldsMappingRowDeleting(Me, New tabStoreWageTemplate_P_FileFieldsMappingRowChangeEvent(CType(e.Row,tabStoreWageTemplate_P_FileFieldsMappingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStoreWageTemplate_P_FileFieldsMappingRow(ByVal row As tabStoreWageTemplate_P_FileFieldsMappingRow)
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
            attribute2.FixedValue = "tabStoreWageTemplate_P_FileFieldsMappingDataTable"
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
    Partial Public Class tabStoreWageTemplatesModeOfEmploymentMappingDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreWageTemplatesModeOfEmploymentMappingRow)
        
        Private columnWageTemplateModeOfEmploymentMappID As Global.System.Data.DataColumn
        
        Private columnStoreID As Global.System.Data.DataColumn
        
        Private columnWageTemplateID As Global.System.Data.DataColumn
        
        Private columnModeOfEmploymentID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabStoreWageTemplatesModeOfEmploymentMapping"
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
        Public ReadOnly Property WageTemplateModeOfEmploymentMappIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWageTemplateModeOfEmploymentMappID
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
        Public ReadOnly Property WageTemplateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWageTemplateID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModeOfEmploymentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeOfEmploymentID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStoreWageTemplatesModeOfEmploymentMappingRow
            Get
                Return CType(Me.Rows(index),tabStoreWageTemplatesModeOfEmploymentMappingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesModeOfEmploymentMappingRowChanging As tabStoreWageTemplatesModeOfEmploymentMappingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesModeOfEmploymentMappingRowChanged As tabStoreWageTemplatesModeOfEmploymentMappingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesModeOfEmploymentMappingRowDeleting As tabStoreWageTemplatesModeOfEmploymentMappingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesModeOfEmploymentMappingRowDeleted As tabStoreWageTemplatesModeOfEmploymentMappingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreWageTemplatesModeOfEmploymentMappingRow(ByVal row As tabStoreWageTemplatesModeOfEmploymentMappingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreWageTemplatesModeOfEmploymentMappingRow(ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping As tabStorePropertiesRow, ByVal parenttabStoreWageTemplatesRowByFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping As tabStoreWageTemplatesRow, ByVal parenttabModesOfEmploymentRowByFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping As tabModesOfEmploymentRow) As tabStoreWageTemplatesModeOfEmploymentMappingRow
            Dim rowtabStoreWageTemplatesModeOfEmploymentMappingRow As tabStoreWageTemplatesModeOfEmploymentMappingRow = CType(Me.NewRow,tabStoreWageTemplatesModeOfEmploymentMappingRow)
            Dim columnValuesArray() As Object = New Object(3) {Nothing, Nothing, Nothing, Nothing}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping(0)
            End If
            If (Not (parenttabStoreWageTemplatesRowByFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping) Is Nothing) Then
                columnValuesArray(2) = parenttabStoreWageTemplatesRowByFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping(0)
            End If
            If (Not (parenttabModesOfEmploymentRowByFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping) Is Nothing) Then
                columnValuesArray(3) = parenttabModesOfEmploymentRowByFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping(0)
            End If
            rowtabStoreWageTemplatesModeOfEmploymentMappingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreWageTemplatesModeOfEmploymentMappingRow)
            Return rowtabStoreWageTemplatesModeOfEmploymentMappingRow
        End Function
        
    End Class
    
End Class
