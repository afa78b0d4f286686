Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreWageTemplatesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStoreWageTemplatesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStoreWageTemplatesRow
            Get
                Return CType(Me.Rows(index),tabStoreWageTemplatesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesRowChanging As tabStoreWageTemplatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesRowChanged As tabStoreWageTemplatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesRowDeleting As tabStoreWageTemplatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStoreWageTemplatesRowDeleted As tabStoreWageTemplatesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStoreWageTemplatesRow(ByVal row As tabStoreWageTemplatesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStoreWageTemplatesRow(ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplates As tabStorePropertiesRow, ByVal MainFactor As String, ByVal BSNo As String, ByVal ChangeSign As Boolean, ByVal NoCircleStart As Integer, ByVal NoCircleEnd As Integer, ByVal ValidFromEntryDate As Date, ByVal SecondFactor As Integer, ByVal ChangeHoursToDays As Boolean, ByVal LANo As Integer, ByVal ModeOfEmploymentInfo As String, ByVal ShowAs As String, ByVal NeedDate As Boolean, ByVal ChangeDaysToHours As Boolean, ByVal BookNever As Boolean, ByVal parentTabWageTypesRowByFK_tabWageTypes_tabStoreWageTemplates As TabWageTypesRow, ByVal IsAbsenceTime As Boolean, ByVal BookWithoutCostcenter As Boolean, ByVal CostCenter As String, ByVal CostUnit As String, ByVal SpecialWageExport As Boolean, ByVal NotIn12_6 As Boolean) As tabStoreWageTemplatesRow
            Dim rowtabStoreWageTemplatesRow As tabStoreWageTemplatesRow = CType(Me.NewRow,tabStoreWageTemplatesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, MainFactor, BSNo, ChangeSign, NoCircleStart, NoCircleEnd, ValidFromEntryDate, SecondFactor, ChangeHoursToDays, LANo, ModeOfEmploymentInfo, ShowAs, NeedDate, ChangeDaysToHours, BookNever, Nothing, IsAbsenceTime, BookWithoutCostcenter, CostCenter, CostUnit, SpecialWageExport, NotIn12_6}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplates) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWageTemplates(0)
            End If
            If (Not (parentTabWageTypesRowByFK_tabWageTypes_tabStoreWageTemplates) Is Nothing) Then
                columnValuesArray(16) = parentTabWageTypesRowByFK_tabWageTypes_tabStoreWageTemplates(0)
            End If
            rowtabStoreWageTemplatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStoreWageTemplatesRow)
            Return rowtabStoreWageTemplatesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByWageTemplateID(ByVal WageTemplateID As Integer) As tabStoreWageTemplatesRow
            Return CType(Me.Rows.Find(New Object() {WageTemplateID}),tabStoreWageTemplatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStoreWageTemplatesDataTable = CType(MyBase.Clone,tabStoreWageTemplatesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStoreWageTemplatesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWageTemplateID = MyBase.Columns("WageTemplateID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnMainFactor = MyBase.Columns("MainFactor")
            Me.columnBSNo = MyBase.Columns("BSNo")
            Me.columnChangeSign = MyBase.Columns("ChangeSign")
            Me.columnNoCircleStart = MyBase.Columns("NoCircleStart")
            Me.columnNoCircleEnd = MyBase.Columns("NoCircleEnd")
            Me.columnValidFromEntryDate = MyBase.Columns("ValidFromEntryDate")
            Me.columnSecondFactor = MyBase.Columns("SecondFactor")
            Me.columnChangeHoursToDays = MyBase.Columns("ChangeHoursToDays")
            Me.columnLANo = MyBase.Columns("LANo")
            Me.columnModeOfEmploymentInfo = MyBase.Columns("ModeOfEmploymentInfo")
            Me.columnShowAs = MyBase.Columns("ShowAs")
            Me.columnNeedDate = MyBase.Columns("NeedDate")
            Me.columnChangeDaysToHours = MyBase.Columns("ChangeDaysToHours")
            Me.columnBookNever = MyBase.Columns("BookNever")
            Me.columnWageTypeID = MyBase.Columns("WageTypeID")
            Me.columnIsAbsenceTime = MyBase.Columns("IsAbsenceTime")
            Me.columnBookWithoutCostcenter = MyBase.Columns("BookWithoutCostCenter")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnCostUnit = MyBase.Columns("CostUnit")
            Me.columnSpecialWageExport = MyBase.Columns("SpecialWageExport")
            Me.columnNotIn12_6 = MyBase.Columns("NotIn12_6")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnWageTemplateID = New Global.System.Data.DataColumn("WageTemplateID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWageTemplateID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnMainFactor = New Global.System.Data.DataColumn("MainFactor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainFactor)
            Me.columnBSNo = New Global.System.Data.DataColumn("BSNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBSNo)
            Me.columnChangeSign = New Global.System.Data.DataColumn("ChangeSign", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeSign)
            Me.columnNoCircleStart = New Global.System.Data.DataColumn("NoCircleStart", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoCircleStart)
            Me.columnNoCircleEnd = New Global.System.Data.DataColumn("NoCircleEnd", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoCircleEnd)
            Me.columnValidFromEntryDate = New Global.System.Data.DataColumn("ValidFromEntryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidFromEntryDate)
            Me.columnSecondFactor = New Global.System.Data.DataColumn("SecondFactor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondFactor)
            Me.columnChangeHoursToDays = New Global.System.Data.DataColumn("ChangeHoursToDays", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeHoursToDays)
            Me.columnLANo = New Global.System.Data.DataColumn("LANo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANo)
            Me.columnModeOfEmploymentInfo = New Global.System.Data.DataColumn("ModeOfEmploymentInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModeOfEmploymentInfo)
            Me.columnShowAs = New Global.System.Data.DataColumn("ShowAs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowAs)
            Me.columnNeedDate = New Global.System.Data.DataColumn("NeedDate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNeedDate)
            Me.columnChangeDaysToHours = New Global.System.Data.DataColumn("ChangeDaysToHours", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeDaysToHours)
            Me.columnBookNever = New Global.System.Data.DataColumn("BookNever", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookNever)
            Me.columnWageTypeID = New Global.System.Data.DataColumn("WageTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWageTypeID)
            Me.columnIsAbsenceTime = New Global.System.Data.DataColumn("IsAbsenceTime", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsAbsenceTime)
            Me.columnBookWithoutCostcenter = New Global.System.Data.DataColumn("BookWithoutCostCenter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnBookWithoutCostcenter.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "BookWithoutCostcenter")
            Me.columnBookWithoutCostcenter.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "BookWithoutCostcenterColumn")
            Me.columnBookWithoutCostcenter.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnBookWithoutCostcenter")
            Me.columnBookWithoutCostcenter.ExtendedProperties.Add("Generator_UserColumnName", "BookWithoutCostCenter")
            MyBase.Columns.Add(Me.columnBookWithoutCostcenter)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnCostUnit = New Global.System.Data.DataColumn("CostUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostUnit)
            Me.columnSpecialWageExport = New Global.System.Data.DataColumn("SpecialWageExport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialWageExport)
            Me.columnNotIn12_6 = New Global.System.Data.DataColumn("NotIn12_6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotIn12_6)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWageTemplateID}, true))
            Me.columnWageTemplateID.AutoIncrement = true
            Me.columnWageTemplateID.AllowDBNull = false
            Me.columnWageTemplateID.Unique = true
            Me.columnBSNo.DefaultValue = CType("",String)
            Me.columnChangeSign.DefaultValue = CType(false,Boolean)
            Me.columnNoCircleStart.DefaultValue = CType(1,Integer)
            Me.columnNoCircleEnd.DefaultValue = CType(99999,Integer)
            Me.columnValidFromEntryDate.DefaultValue = CType(tabStoreWageTemplatesDataTable.columnValidFromEntryDate_defaultValue,Date)
            Me.columnSecondFactor.DefaultValue = CType(0,Integer)
            Me.columnChangeHoursToDays.DefaultValue = CType(false,Boolean)
            Me.columnLANo.DefaultValue = CType(0,Integer)
            Me.columnShowAs.MaxLength = 30
            Me.columnNeedDate.DefaultValue = CType(false,Boolean)
            Me.columnChangeDaysToHours.DefaultValue = CType(false,Boolean)
            Me.columnBookNever.DefaultValue = CType(false,Boolean)
            Me.columnWageTypeID.DefaultValue = CType(0,Integer)
            Me.columnIsAbsenceTime.DefaultValue = CType(false,Boolean)
            Me.columnBookWithoutCostcenter.DefaultValue = CType(false,Boolean)
            Me.columnSpecialWageExport.DefaultValue = CType(false,Boolean)
            Me.columnNotIn12_6.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStoreWageTemplatesRow() As tabStoreWageTemplatesRow
            Return CType(Me.NewRow,tabStoreWageTemplatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStoreWageTemplatesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStoreWageTemplatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tabStoreWageTemplatesRowChangedEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplatesRowChanged(Me, New tabStoreWageTemplatesRowChangeEvent(CType(e.Row,tabStoreWageTemplatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tabStoreWageTemplatesRowChangingEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplatesRowChanging(Me, New tabStoreWageTemplatesRowChangeEvent(CType(e.Row,tabStoreWageTemplatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tabStoreWageTemplatesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplatesRowDeleted(Me, New tabStoreWageTemplatesRowChangeEvent(CType(e.Row,tabStoreWageTemplatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tabStoreWageTemplatesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tabStoreWageTemplatesRowDeleting(Me, New tabStoreWageTemplatesRowChangeEvent(CType(e.Row,tabStoreWageTemplatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStoreWageTemplatesRow(ByVal row As tabStoreWageTemplatesRow)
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
            attribute2.FixedValue = "tabStoreWageTemplatesDataTable"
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
        
        Private Sub tabStoreWageTemplatesDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.ChangeHoursToDaysColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tabPersNoMappingModesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabPersNoMappingModesRow)
        
        Private columnPersNoMappingModeID As Global.System.Data.DataColumn
        
        Private columnPersNoMappingMode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabPersNoMappingModes"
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
        Public ReadOnly Property PersNoMappingModeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersNoMappingModeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PersNoMappingModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersNoMappingMode
            End Get
        End Property
        
    End Class
    
End Class
