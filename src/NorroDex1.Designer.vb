Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tabStore_N_FileDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStore_N_FileRow)
        
        Private columnN_FileID As Global.System.Data.DataColumn
        
        Private columnStoreID As Global.System.Data.DataColumn
        
        Private columnStaffNumber As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnModeOfEmploymentID As Global.System.Data.DataColumn
        
        Private columnTargetHours As Global.System.Data.DataColumn
        
        Private columnHourlyWageCurrent As Global.System.Data.DataColumn
        
        Private columnHourlyWageNew As Global.System.Data.DataColumn
        
        Private columnHourlyWageNewDate As Global.System.Data.DataColumn
        
        Private columnEntryDate As Global.System.Data.DataColumn
        
        Private columnExitDate As Global.System.Data.DataColumn
        
        Private columnNFileDate As Global.System.Data.DataColumn
        
        Private columnBirthDay As Global.System.Data.DataColumn
        
        Private columnTargetHoursMonth As Global.System.Data.DataColumn
        
        Private columnStrasse As Global.System.Data.DataColumn
        
        Private columnPLZ As Global.System.Data.DataColumn
        
        Private columnOrt As Global.System.Data.DataColumn
        
        Private columnTelefonNr As Global.System.Data.DataColumn
        
        Private columnIsInCoworkerList As Global.System.Data.DataColumn
        
        Private columnStoreNo As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabStore_N_File"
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
        Public ReadOnly Property N_FileIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN_FileID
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
        Public ReadOnly Property StaffNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStaffNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TargetHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargetHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HourlyWageCurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHourlyWageCurrent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HourlyWageNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHourlyWageNew
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HourlyWageNewDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHourlyWageNewDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EntryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExitDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExitDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NFileDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFileDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BirthDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TargetHoursMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargetHoursMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStrasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TelefonNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefonNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IsInCoworkerListColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsInCoworkerList
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StoreNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStoreNo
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
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabStore_N_FileRow
            Get
                Return CType(Me.Rows(index),tabStore_N_FileRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStore_N_FileRowChanging As tabStore_N_FileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStore_N_FileRowChanged As tabStore_N_FileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStore_N_FileRowDeleting As tabStore_N_FileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabStore_N_FileRowDeleted As tabStore_N_FileRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabStore_N_FileRow(ByVal row As tabStore_N_FileRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabStore_N_FileRow( _
                    ByVal parenttabStorePropertiesRowByFK_tabStoreProperties_tabStore_N_File As tabStorePropertiesRow,  _
                    ByVal StaffNumber As Integer,  _
                    ByVal Name As String,  _
                    ByVal FirstName As String,  _
                    ByVal parenttabModesOfEmploymentRowByFK_tabModesOfEmployment_tabStore_N_File As tabModesOfEmploymentRow,  _
                    ByVal TargetHours As Double,  _
                    ByVal HourlyWageCurrent As Decimal,  _
                    ByVal HourlyWageNew As Decimal,  _
                    ByVal HourlyWageNewDate As Date,  _
                    ByVal EntryDate As Date,  _
                    ByVal ExitDate As Date,  _
                    ByVal NFileDate As Date,  _
                    ByVal BirthDay As Date,  _
                    ByVal TargetHoursMonth As Double,  _
                    ByVal Strasse As String,  _
                    ByVal PLZ As String,  _
                    ByVal Ort As String,  _
                    ByVal TelefonNr As String,  _
                    ByVal IsInCoworkerList As Boolean,  _
                    ByVal StoreNo As Integer,  _
                    ByVal Remarks As String) As tabStore_N_FileRow
            Dim rowtabStore_N_FileRow As tabStore_N_FileRow = CType(Me.NewRow,tabStore_N_FileRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, StaffNumber, Name, FirstName, Nothing, TargetHours, HourlyWageCurrent, HourlyWageNew, HourlyWageNewDate, EntryDate, ExitDate, NFileDate, BirthDay, TargetHoursMonth, Strasse, PLZ, Ort, TelefonNr, IsInCoworkerList, StoreNo, Remarks}
            If (Not (parenttabStorePropertiesRowByFK_tabStoreProperties_tabStore_N_File) Is Nothing) Then
                columnValuesArray(1) = parenttabStorePropertiesRowByFK_tabStoreProperties_tabStore_N_File(0)
            End If
            If (Not (parenttabModesOfEmploymentRowByFK_tabModesOfEmployment_tabStore_N_File) Is Nothing) Then
                columnValuesArray(5) = parenttabModesOfEmploymentRowByFK_tabModesOfEmployment_tabStore_N_File(0)
            End If
            rowtabStore_N_FileRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabStore_N_FileRow)
            Return rowtabStore_N_FileRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByN_FileID(ByVal N_FileID As Integer) As tabStore_N_FileRow
            Return CType(Me.Rows.Find(New Object() {N_FileID}),tabStore_N_FileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabStore_N_FileDataTable = CType(MyBase.Clone,tabStore_N_FileDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabStore_N_FileDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnN_FileID = MyBase.Columns("N_FileID")
            Me.columnStoreID = MyBase.Columns("StoreID")
            Me.columnStaffNumber = MyBase.Columns("StaffNumber")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnModeOfEmploymentID = MyBase.Columns("ModeOfEmploymentID")
            Me.columnTargetHours = MyBase.Columns("TargetHours")
            Me.columnHourlyWageCurrent = MyBase.Columns("HourlyWageCurrent")
            Me.columnHourlyWageNew = MyBase.Columns("HourlyWageNew")
            Me.columnHourlyWageNewDate = MyBase.Columns("HourlyWageNewDate")
            Me.columnEntryDate = MyBase.Columns("EntryDate")
            Me.columnExitDate = MyBase.Columns("ExitDate")
            Me.columnNFileDate = MyBase.Columns("NFileDate")
            Me.columnBirthDay = MyBase.Columns("BirthDay")
            Me.columnTargetHoursMonth = MyBase.Columns("TargetHoursMonth")
            Me.columnStrasse = MyBase.Columns("Strasse")
            Me.columnPLZ = MyBase.Columns("PLZ")
            Me.columnOrt = MyBase.Columns("Ort")
            Me.columnTelefonNr = MyBase.Columns("TelefonNr")
            Me.columnIsInCoworkerList = MyBase.Columns("IsInCoworkerList")
            Me.columnStoreNo = MyBase.Columns("StoreNo")
            Me.columnRemarks = MyBase.Columns("Remarks")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnN_FileID = New Global.System.Data.DataColumn("N_FileID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_FileID)
            Me.columnStoreID = New Global.System.Data.DataColumn("StoreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreID)
            Me.columnStaffNumber = New Global.System.Data.DataColumn("StaffNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStaffNumber)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnModeOfEmploymentID = New Global.System.Data.DataColumn("ModeOfEmploymentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModeOfEmploymentID)
            Me.columnTargetHours = New Global.System.Data.DataColumn("TargetHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetHours)
            Me.columnHourlyWageCurrent = New Global.System.Data.DataColumn("HourlyWageCurrent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHourlyWageCurrent)
            Me.columnHourlyWageNew = New Global.System.Data.DataColumn("HourlyWageNew", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHourlyWageNew)
            Me.columnHourlyWageNewDate = New Global.System.Data.DataColumn("HourlyWageNewDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHourlyWageNewDate)
            Me.columnEntryDate = New Global.System.Data.DataColumn("EntryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntryDate)
            Me.columnExitDate = New Global.System.Data.DataColumn("ExitDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExitDate)
            Me.columnNFileDate = New Global.System.Data.DataColumn("NFileDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFileDate)
            Me.columnBirthDay = New Global.System.Data.DataColumn("BirthDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthDay)
            Me.columnTargetHoursMonth = New Global.System.Data.DataColumn("TargetHoursMonth", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetHoursMonth)
            Me.columnStrasse = New Global.System.Data.DataColumn("Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStrasse)
            Me.columnPLZ = New Global.System.Data.DataColumn("PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLZ)
            Me.columnOrt = New Global.System.Data.DataColumn("Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrt)
            Me.columnTelefonNr = New Global.System.Data.DataColumn("TelefonNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefonNr)
            Me.columnIsInCoworkerList = New Global.System.Data.DataColumn("IsInCoworkerList", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsInCoworkerList)
            Me.columnStoreNo = New Global.System.Data.DataColumn("StoreNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoreNo)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("tabStoreMasterDataKey1", New Global.System.Data.DataColumn() {Me.columnN_FileID}, true))
            Me.columnN_FileID.AutoIncrement = true
            Me.columnN_FileID.AllowDBNull = false
            Me.columnN_FileID.Unique = true
            Me.columnN_FileID.Caption = "StoreMasterDataID"
            Me.columnTargetHoursMonth.DefaultValue = CType(0,Double)
            Me.columnIsInCoworkerList.DefaultValue = CType(false,Boolean)
            Me.columnStoreNo.DefaultValue = CType(-1,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabStore_N_FileRow() As tabStore_N_FileRow
            Return CType(Me.NewRow,tabStore_N_FileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabStore_N_FileRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabStore_N_FileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tabStore_N_FileRowChanged(Me, New tabStore_N_FileRowChangeEvent(CType(e.Row,tabStore_N_FileRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tabStore_N_FileRowChanging(Me, New tabStore_N_FileRowChangeEvent(CType(e.Row,tabStore_N_FileRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tabStore_N_FileRowDeleted(Me, New tabStore_N_FileRowChangeEvent(CType(e.Row,tabStore_N_FileRow), e.Action))
        End Sub
        
    End Class
    
End Class
