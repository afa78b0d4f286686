Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStore_P_FileDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStore_P_FileRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStore_P_FileRowDeleting As tabStore_P_FileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStore_P_FileRowDeleted As tabStore_P_FileRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStore_P_FileRow(ByVal row As tabStore_P_FileRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStore_P_FileRow( _
                    ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWorkData As tabStorePropertiesRow,  _
                    ByVal StaffNumber As Integer,  _
                    ByVal Name As String,  _
                    ByVal FirstName As String,  _
                    ByVal Bookingdate As Date,  _
                    ByVal AN_Worksymbol As String,  _
                    ByVal N_WorkSymbol As Integer,  _
                    ByVal JobCodeNumber As Integer,  _
                    ByVal FromDate As Date,  _
                    ByVal FromTime As System.TimeSpan,  _
                    ByVal ToDate As Date,  _
                    ByVal ToTime As System.TimeSpan,  _
                    ByVal WorkingHours As Decimal,  _
                    ByVal PublicHolidayHours As Decimal,  _
                    ByVal NightTimeHours As Decimal,  _
                    ByVal IsPublicHoliday As Boolean,  _
                    ByVal parenttab_P_FileFieldsRowByFK_tabToshibaTecWageFields_tabStoreWorkData As tab_P_FileFieldsRow,  _
                    ByVal PFileLineNo As String,  _
                    ByVal EntryDate As Date,  _
                    ByVal ExitDate As Date,  _
                    ByVal WorkingHoursBookedCounter As Integer,  _
                    ByVal NightHoursBookedCounter As Integer,  _
                    ByVal PublicHolidayHoursBookedCounter As Integer,  _
                    ByVal DaysBookedCounter As Integer,  _
                    ByVal HourlyWage As Decimal,  _
                    ByVal TargetHours As Decimal) As tabStore_P_FileRow
            Dim rowtabStore_P_FileRow As tabStore_P_FileRow = CType(Me.NewRow,tabStore_P_FileRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, StaffNumber, Name, FirstName, Bookingdate, AN_Worksymbol, N_WorkSymbol, JobCodeNumber, FromDate, FromTime, ToDate, ToTime, WorkingHours, PublicHolidayHours, NightTimeHours, IsPublicHoliday, Nothing, PFileLineNo, EntryDate, ExitDate, WorkingHoursBookedCounter, NightHoursBookedCounter, PublicHolidayHoursBookedCounter, DaysBookedCounter, HourlyWage, TargetHours}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWorkData) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStoreWorkData(0)
            End If
            If (Not (parenttab_P_FileFieldsRowByFK_tabToshibaTecWageFields_tabStoreWorkData) Is Nothing) Then
                columnValuesArray(17) = parenttab_P_FileFieldsRowByFK_tabToshibaTecWageFields_tabStoreWorkData(0)
            End If
            rowtabStore_P_FileRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStore_P_FileRow)
            Return rowtabStore_P_FileRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByP_FileID(ByVal P_FileID As Integer) As tabStore_P_FileRow
            Return CType(Me.Rows.Find(New Object() {P_FileID}),tabStore_P_FileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStore_P_FileDataTable = CType(MyBase.Clone,tabStore_P_FileDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStore_P_FileDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnP_FileID = MyBase.Columns("P_FileID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnStaffNumber = MyBase.Columns("StaffNumber")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnBookingdate = MyBase.Columns("Bookingdate")
            Me.columnAN_Worksymbol = MyBase.Columns("AN_Worksymbol")
            Me.columnN_WorkSymbol = MyBase.Columns("N_WorkSymbol")
            Me.columnJobCodeNumber = MyBase.Columns("JobCodeNumber")
            Me.columnFromDate = MyBase.Columns("FromDate")
            Me.columnFromTime = MyBase.Columns("FromTime")
            Me.columnToDate = MyBase.Columns("ToDate")
            Me.columnToTime = MyBase.Columns("ToTime")
            Me.columnWorkingHours = MyBase.Columns("WorkingHours")
            Me.columnPublicHolidayHours = MyBase.Columns("PublicHolidayHours")
            Me.columnNightTimeHours = MyBase.Columns("NightTimeHours")
            Me.columnIsPublicHoliday = MyBase.Columns("IsPublicHoliday")
            Me.columnP_FileFieldID = MyBase.Columns("P_FileFieldID")
            Me.columnPFileLineNo = MyBase.Columns("PFileLineNo")
            Me.columnEntryDate = MyBase.Columns("EntryDate")
            Me.columnExitDate = MyBase.Columns("ExitDate")
            Me.columnWorkingHoursBookedCounter = MyBase.Columns("WorkingHoursBookedCounter")
            Me.columnNightHoursBookedCounter = MyBase.Columns("NightHoursBookedCounter")
            Me.columnPublicHolidayHoursBookedCounter = MyBase.Columns("PublicHolidayHoursBookedCounter")
            Me.columnDaysBookedCounter = MyBase.Columns("DaysBookedCounter")
            Me.columnHourlyWage = MyBase.Columns("HourlyWage")
            Me.columnTargetHours = MyBase.Columns("TargetHours")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnP_FileID = New Global.System.Data.DataColumn("P_FileID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_FileID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnStaffNumber = New Global.System.Data.DataColumn("StaffNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStaffNumber)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnBookingdate = New Global.System.Data.DataColumn("Bookingdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingdate)
            Me.columnAN_Worksymbol = New Global.System.Data.DataColumn("AN_Worksymbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAN_Worksymbol)
            Me.columnN_WorkSymbol = New Global.System.Data.DataColumn("N_WorkSymbol", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_WorkSymbol)
            Me.columnJobCodeNumber = New Global.System.Data.DataColumn("JobCodeNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobCodeNumber)
            Me.columnFromDate = New Global.System.Data.DataColumn("FromDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromDate)
            Me.columnFromTime = New Global.System.Data.DataColumn("FromTime", GetType(System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromTime)
            Me.columnToDate = New Global.System.Data.DataColumn("ToDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToDate)
            Me.columnToTime = New Global.System.Data.DataColumn("ToTime", GetType(System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToTime)
            Me.columnWorkingHours = New Global.System.Data.DataColumn("WorkingHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkingHours)
            Me.columnPublicHolidayHours = New Global.System.Data.DataColumn("PublicHolidayHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPublicHolidayHours)
            Me.columnNightTimeHours = New Global.System.Data.DataColumn("NightTimeHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNightTimeHours)
            Me.columnIsPublicHoliday = New Global.System.Data.DataColumn("IsPublicHoliday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPublicHoliday)
            Me.columnP_FileFieldID = New Global.System.Data.DataColumn("P_FileFieldID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_FileFieldID)
            Me.columnPFileLineNo = New Global.System.Data.DataColumn("PFileLineNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFileLineNo)
            Me.columnEntryDate = New Global.System.Data.DataColumn("EntryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntryDate)
            Me.columnExitDate = New Global.System.Data.DataColumn("ExitDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExitDate)
            Me.columnWorkingHoursBookedCounter = New Global.System.Data.DataColumn("WorkingHoursBookedCounter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkingHoursBookedCounter)
            Me.columnNightHoursBookedCounter = New Global.System.Data.DataColumn("NightHoursBookedCounter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNightHoursBookedCounter)
            Me.columnPublicHolidayHoursBookedCounter = New Global.System.Data.DataColumn("PublicHolidayHoursBookedCounter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPublicHolidayHoursBookedCounter)
            Me.columnDaysBookedCounter = New Global.System.Data.DataColumn("DaysBookedCounter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysBookedCounter)
            Me.columnHourlyWage = New Global.System.Data.DataColumn("HourlyWage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHourlyWage)
            Me.columnTargetHours = New Global.System.Data.DataColumn("TargetHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetHours)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnP_FileID}, true))
            Me.columnP_FileID.AutoIncrement = true
            Me.columnP_FileID.AllowDBNull = false
            Me.columnP_FileID.Unique = true
            Me.columnWorkingHoursBookedCounter.DefaultValue = CType(0,Integer)
            Me.columnNightHoursBookedCounter.DefaultValue = CType(0,Integer)
            Me.columnPublicHolidayHoursBookedCounter.DefaultValue = CType(0,Integer)
            Me.columnDaysBookedCounter.DefaultValue = CType(0,Integer)
            Me.columnHourlyWage.DefaultValue = CType(0,Decimal)
            Me.columnTargetHours.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStore_P_FileRow() As tabStore_P_FileRow
            Return CType(Me.NewRow,tabStore_P_FileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStore_P_FileRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStore_P_FileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tabStore_P_FileRowChanged(Me, New tabStore_P_FileRowChangeEvent(CType(e.Row,tabStore_P_FileRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tabStore_P_FileRowChanging(Me, New tabStore_P_FileRowChangeEvent(CType(e.Row,tabStore_P_FileRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tabStore_P_FileRowDeleted(Me, New tabStore_P_FileRowChangeEvent(CType(e.Row,tabStore_P_FileRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tabStore_P_FileRowDeleting(Me, New tabStore_P_FileRowChangeEvent(CType(e.Row,tabStore_P_FileRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabStore_P_FileRow(ByVal row As tabStore_P_FileRow)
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
            attribute2.FixedValue = "tabStore_P_FileDataTable"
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
    Partial Public Class tabModesOfEmploymentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabModesOfEmploymentRow)
        
        Private columnModeOfEmploymentID As Global.System.Data.DataColumn
        
        Private columnModeOfEmploymentCode As Global.System.Data.DataColumn
        
        Private columnModeOfEmploymentDescription As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabModesOfEmployment"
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
        Public ReadOnly Property ModeOfEmploymentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeOfEmploymentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModeOfEmploymentCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeOfEmploymentCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModeOfEmploymentDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeOfEmploymentDescription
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabModesOfEmploymentRow
            Get
                Return CType(Me.Rows(index),tabModesOfEmploymentRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabModesOfEmploymentRowChanging As tabModesOfEmploymentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabModesOfEmploymentRowChanged As tabModesOfEmploymentRowChangeEventHandler
        
    End Class
    
End Class
