Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_P_FileFieldsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_P_FileFieldsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SortOrderIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortOrderId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IsVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BookTowageFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookTowageField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IsFullDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFullDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property P_FileFieldsCombinatedWithColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_FileFieldsCombinatedWith
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IsNeededColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsNeeded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SecondFactorAllowedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSecondFactorAllowed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChangeHoursInDaysAllowedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChangeHoursInDaysAllowed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChangeDaysInHoursAllowedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChangeDaysInHoursAllowed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExcludeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExclude
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CanBeExcludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanBeExcluded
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tab_P_FileFieldsRow
            Get
                Return CType(Me.Rows(index),tab_P_FileFieldsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addtab_P_FileFieldsRow(ByVal row As tab_P_FileFieldsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addtab_P_FileFieldsRow(ByVal P_FileFieldID As Integer, ByVal FieldNo As Integer, ByVal FieldName As String, ByVal FieldShortName As String, ByVal SortOrderId As Decimal, ByVal IsVisible As Boolean, ByVal BookTowageField As String, ByVal IsFullDay As Boolean, ByVal P_FileFieldsCombinatedWith As String, ByVal IsNeeded As Boolean, ByVal SecondFactorAllowed As Boolean, ByVal ChangeHoursInDaysAllowed As Boolean, ByVal ChangeDaysInHoursAllowed As Boolean, ByVal Exclude As Boolean, ByVal CanBeExcluded As Boolean) As tab_P_FileFieldsRow
            Dim rowtab_P_FileFieldsRow As tab_P_FileFieldsRow = CType(Me.NewRow,tab_P_FileFieldsRow)
            Dim columnValuesArray() As Object = New Object() {P_FileFieldID, FieldNo, FieldName, FieldShortName, SortOrderId, IsVisible, BookTowageField, IsFullDay, P_FileFieldsCombinatedWith, IsNeeded, SecondFactorAllowed, ChangeHoursInDaysAllowed, ChangeDaysInHoursAllowed, Exclude, CanBeExcluded}
            rowtab_P_FileFieldsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_P_FileFieldsRow)
            Return rowtab_P_FileFieldsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByP_FileFieldID(ByVal P_FileFieldID As Integer) As tab_P_FileFieldsRow
            Return CType(Me.Rows.Find(New Object() {P_FileFieldID}),tab_P_FileFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_P_FileFieldsDataTable = CType(MyBase.Clone,tab_P_FileFieldsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_P_FileFieldsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnP_FileFieldID = MyBase.Columns("P_FileFieldID")
            Me.columnFieldNo = MyBase.Columns("FieldNo")
            Me.columnFieldName = MyBase.Columns("FieldName")
            Me.columnFieldShortName = MyBase.Columns("FieldShortName")
            Me.columnSortOrderId = MyBase.Columns("SortOrderId")
            Me.columnIsVisible = MyBase.Columns("IsVisible")
            Me.columnBookTowageField = MyBase.Columns("BookTowageField")
            Me.columnIsFullDay = MyBase.Columns("IsFullDay")
            Me.columnP_FileFieldsCombinatedWith = MyBase.Columns("P_FileFieldsCombinatedWith")
            Me.columnIsNeeded = MyBase.Columns("IsNeeded")
            Me.columnSecondFactorAllowed = MyBase.Columns("SecondFactorAllowed")
            Me.columnChangeHoursInDaysAllowed = MyBase.Columns("ChangeHoursInDaysAllowed")
            Me.columnChangeDaysInHoursAllowed = MyBase.Columns("ChangeDaysInHoursAllowed")
            Me.columnExclude = MyBase.Columns("Exclude")
            Me.columnCanBeExcluded = MyBase.Columns("CanBeExcluded")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnP_FileFieldID = New Global.System.Data.DataColumn("P_FileFieldID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_FileFieldID)
            Me.columnFieldNo = New Global.System.Data.DataColumn("FieldNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldNo)
            Me.columnFieldName = New Global.System.Data.DataColumn("FieldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldName)
            Me.columnFieldShortName = New Global.System.Data.DataColumn("FieldShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldShortName)
            Me.columnSortOrderId = New Global.System.Data.DataColumn("SortOrderId", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortOrderId)
            Me.columnIsVisible = New Global.System.Data.DataColumn("IsVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsVisible)
            Me.columnBookTowageField = New Global.System.Data.DataColumn("BookTowageField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookTowageField)
            Me.columnIsFullDay = New Global.System.Data.DataColumn("IsFullDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFullDay)
            Me.columnP_FileFieldsCombinatedWith = New Global.System.Data.DataColumn("P_FileFieldsCombinatedWith", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_FileFieldsCombinatedWith)
            Me.columnIsNeeded = New Global.System.Data.DataColumn("IsNeeded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsNeeded)
            Me.columnSecondFactorAllowed = New Global.System.Data.DataColumn("SecondFactorAllowed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondFactorAllowed)
            Me.columnChangeHoursInDaysAllowed = New Global.System.Data.DataColumn("ChangeHoursInDaysAllowed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeHoursInDaysAllowed)
            Me.columnChangeDaysInHoursAllowed = New Global.System.Data.DataColumn("ChangeDaysInHoursAllowed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeDaysInHoursAllowed)
            Me.columnExclude = New Global.System.Data.DataColumn("Exclude", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExclude)
            Me.columnCanBeExcluded = New Global.System.Data.DataColumn("CanBeExcluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanBeExcluded)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnP_FileFieldID}, true))
            Me.columnP_FileFieldID.AllowDBNull = false
            Me.columnP_FileFieldID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Newtab_P_FileFieldsRow() As tab_P_FileFieldsRow
            Return CType(Me.NewRow,tab_P_FileFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_P_FileFieldsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_P_FileFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tab_P_FileFieldsRowChangedEvent) Is Nothing) Then
                RaiseEvent tab_P_FileFieldsRowChanged(Me, New tab_P_FileFieldsRowChangeEvent(CType(e.Row,tab_P_FileFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tab_P_FileFieldsRowChangingEvent) Is Nothing) Then
                RaiseEvent tab_P_FileFieldsRowChanging(Me, New tab_P_FileFieldsRowChangeEvent(CType(e.Row,tab_P_FileFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tab_P_FileFieldsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tab_P_FileFieldsRowDeleted(Me, New tab_P_FileFieldsRowChangeEvent(CType(e.Row,tab_P_FileFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tab_P_FileFieldsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tab_P_FileFieldsRowDeleting(Me, New tab_P_FileFieldsRowChangeEvent(CType(e.Row,tab_P_FileFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Removetab_P_FileFieldsRow(ByVal row As tab_P_FileFieldsRow)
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
            attribute2.FixedValue = "tab_P_FileFieldsDataTable"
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
    
End Class
