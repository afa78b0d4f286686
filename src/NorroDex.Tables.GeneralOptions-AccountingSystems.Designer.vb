Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabGeneralOptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabGeneralOptionsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAccountingSystemID = MyBase.Columns("AccountingSystemID")
            Me.columnAccountingExportFormatID = MyBase.Columns("AccountingExportFormatID")
            Me.columnWageSystemID = MyBase.Columns("WageSystemID")
            Me.columnProxyTypeID = MyBase.Columns("ProxyTypeID")
            Me.columnProxyUserName = MyBase.Columns("ProxyUserName")
            Me.columnProxyPassword = MyBase.Columns("ProxyPassword")
            Me.columnDatevBeraterNo = MyBase.Columns("DatevBeraterNo")
            Me.columnGeneralStoreDataImportPath = MyBase.Columns("GeneralStoreDataImportPath")
            Me.columnDataSupportTypeID = MyBase.Columns("DataSupportTypeID")
            Me.columnGeneralWageExportPath = MyBase.Columns("GeneralWageExportPath")
            Me.columnGeneralAccountExportPath = MyBase.Columns("GeneralAccountExportPath")
            Me.columnProxyFTPPort = MyBase.Columns("ProxyFTPPort")
            Me.columnFTPPort = MyBase.Columns("FTPPort")
            Me.columnProxyFTPServerName = MyBase.Columns("ProxyFTPServerName")
            Me.columnGeneralZalbeViaImportPath = MyBase.Columns("GeneralZalbeViaImportPath")
            Me.columnGeneralZalbeViaWorkPath = MyBase.Columns("GeneralZalbeViaWorkPath")
            Me.columnGeneralZalbeViaArchivePath = MyBase.Columns("GeneralZalbeViaArchivePath")
            Me.columnFTPAlternateUserName = MyBase.Columns("FTPAlternateUserName")
            Me.columnFTPAlternateServer = MyBase.Columns("FTPAlternateServer")
            Me.columnFTPAlternateUserPassword = MyBase.Columns("FTPAlternateUserPassword")
            Me.columnLastImportMode = MyBase.Columns("LastImportMode")
            Me.columnLastImportedStoreData = MyBase.Columns("LastImportedStoreData")
            Me.columnLastImportedZalbeVia = MyBase.Columns("LastImportedZalbeVia")
            Me.columnLastImportedYear = MyBase.Columns("LastImportedYear")
            Me.columnLastImportedMonth = MyBase.Columns("LastImportedMonth")
            Me.columnFillAccountingDocumentNoWithDate = MyBase.Columns("FillAccountingDocumentNoWithDate")
            Me.columnLowWageWorkersMaxMonthWage = MyBase.Columns("LowWageWorkersMaxMonthWage")
            Me.columnCheckLowWageWorkers = MyBase.Columns("CheckLowWageWorkers")
            Me.columnDoAutoBackup = MyBase.Columns("DoAutoBackup")
            Me.columnSetFeastHoursAlwaysToF = MyBase.Columns("SetFeastHoursAlwaysToF")
            Me.columnOverTimeTresholdHours = MyBase.Columns("OverTimeTresholdHours")
            Me.columnUseZalbeViaPaginNo = MyBase.Columns("UseZalbeViaPaginNo")
            Me.columnNextZalbeViaPaginNo = MyBase.Columns("NextZalbeViaPaginNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAccountingSystemID = New Global.System.Data.DataColumn("AccountingSystemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountingSystemID)
            Me.columnAccountingExportFormatID = New Global.System.Data.DataColumn("AccountingExportFormatID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountingExportFormatID)
            Me.columnWageSystemID = New Global.System.Data.DataColumn("WageSystemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWageSystemID)
            Me.columnProxyTypeID = New Global.System.Data.DataColumn("ProxyTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyTypeID)
            Me.columnProxyUserName = New Global.System.Data.DataColumn("ProxyUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyUserName)
            Me.columnProxyPassword = New Global.System.Data.DataColumn("ProxyPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyPassword)
            Me.columnDatevBeraterNo = New Global.System.Data.DataColumn("DatevBeraterNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatevBeraterNo)
            Me.columnGeneralStoreDataImportPath = New Global.System.Data.DataColumn("GeneralStoreDataImportPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneralStoreDataImportPath)
            Me.columnDataSupportTypeID = New Global.System.Data.DataColumn("DataSupportTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSupportTypeID)
            Me.columnGeneralWageExportPath = New Global.System.Data.DataColumn("GeneralWageExportPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneralWageExportPath)
            Me.columnGeneralAccountExportPath = New Global.System.Data.DataColumn("GeneralAccountExportPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneralAccountExportPath)
            Me.columnProxyFTPPort = New Global.System.Data.DataColumn("ProxyFTPPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyFTPPort)
            Me.columnFTPPort = New Global.System.Data.DataColumn("FTPPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPPort)
            Me.columnProxyFTPServerName = New Global.System.Data.DataColumn("ProxyFTPServerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyFTPServerName)
            Me.columnGeneralZalbeViaImportPath = New Global.System.Data.DataColumn("GeneralZalbeViaImportPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneralZalbeViaImportPath)
            Me.columnGeneralZalbeViaWorkPath = New Global.System.Data.DataColumn("GeneralZalbeViaWorkPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneralZalbeViaWorkPath)
            Me.columnGeneralZalbeViaArchivePath = New Global.System.Data.DataColumn("GeneralZalbeViaArchivePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneralZalbeViaArchivePath)
            Me.columnFTPAlternateUserName = New Global.System.Data.DataColumn("FTPAlternateUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPAlternateUserName)
            Me.columnFTPAlternateServer = New Global.System.Data.DataColumn("FTPAlternateServer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPAlternateServer)
            Me.columnFTPAlternateUserPassword = New Global.System.Data.DataColumn("FTPAlternateUserPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPAlternateUserPassword)
            Me.columnLastImportMode = New Global.System.Data.DataColumn("LastImportMode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastImportMode)
            Me.columnLastImportedStoreData = New Global.System.Data.DataColumn("LastImportedStoreData", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastImportedStoreData)
            Me.columnLastImportedZalbeVia = New Global.System.Data.DataColumn("LastImportedZalbeVia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastImportedZalbeVia)
            Me.columnLastImportedYear = New Global.System.Data.DataColumn("LastImportedYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastImportedYear)
            Me.columnLastImportedMonth = New Global.System.Data.DataColumn("LastImportedMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastImportedMonth)
            Me.columnFillAccountingDocumentNoWithDate = New Global.System.Data.DataColumn("FillAccountingDocumentNoWithDate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFillAccountingDocumentNoWithDate)
            Me.columnLowWageWorkersMaxMonthWage = New Global.System.Data.DataColumn("LowWageWorkersMaxMonthWage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLowWageWorkersMaxMonthWage)
            Me.columnCheckLowWageWorkers = New Global.System.Data.DataColumn("CheckLowWageWorkers", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckLowWageWorkers)
            Me.columnDoAutoBackup = New Global.System.Data.DataColumn("DoAutoBackup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoAutoBackup)
            Me.columnSetFeastHoursAlwaysToF = New Global.System.Data.DataColumn("SetFeastHoursAlwaysToF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSetFeastHoursAlwaysToF)
            Me.columnOverTimeTresholdHours = New Global.System.Data.DataColumn("OverTimeTresholdHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverTimeTresholdHours)
            Me.columnUseZalbeViaPaginNo = New Global.System.Data.DataColumn("UseZalbeViaPaginNo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseZalbeViaPaginNo)
            Me.columnNextZalbeViaPaginNo = New Global.System.Data.DataColumn("NextZalbeViaPaginNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNextZalbeViaPaginNo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAccountingSystemID}, false))
            Me.columnAccountingSystemID.Unique = true
            Me.columnDatevBeraterNo.DefaultValue = CType(0,Integer)
            Me.columnDataSupportTypeID.DefaultValue = CType(0,Integer)
            Me.columnProxyFTPPort.DefaultValue = ""
            Me.columnFTPPort.DefaultValue = ""
            Me.columnLastImportMode.DefaultValue = CType(1,Integer)
            Me.columnLastImportedStoreData.DefaultValue = CType(false,Boolean)
            Me.columnLastImportedZalbeVia.DefaultValue = CType(false,Boolean)
            Me.columnLastImportedYear.DefaultValue = CType(0,Integer)
            Me.columnLastImportedMonth.DefaultValue = CType(0,Integer)
            Me.columnFillAccountingDocumentNoWithDate.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtabGeneralOptionsRow() As tabGeneralOptionsRow
            Return CType(Me.NewRow,tabGeneralOptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tabGeneralOptionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tabGeneralOptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tabGeneralOptionsRowChanged(Me, New tabGeneralOptionsRowChangeEvent(CType(e.Row,tabGeneralOptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tabGeneralOptionsRowChanging(Me, New tabGeneralOptionsRowChangeEvent(CType(e.Row,tabGeneralOptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tabGeneralOptionsRowDeleted(Me, New tabGeneralOptionsRowChangeEvent(CType(e.Row,tabGeneralOptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tabGeneralOptionsRowDeleting(Me, New tabGeneralOptionsRowChangeEvent(CType(e.Row,tabGeneralOptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetabGeneralOptionsRow(ByVal row As tabGeneralOptionsRow)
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
            attribute2.FixedValue = "tabGeneralOptionsDataTable"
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
    Partial Public Class tabAccountingSystemsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabAccountingSystemsRow)
        
        Private columnAccountingSystemID As Global.System.Data.DataColumn
        
        Private columnAccountingSystemName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabAccountingSystems"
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
        Public ReadOnly Property AccountingSystemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountingSystemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AccountingSystemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountingSystemName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabAccountingSystemsRow
            Get
                Return CType(Me.Rows(index),tabAccountingSystemsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabAccountingSystemsRowChanging As tabAccountingSystemsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabAccountingSystemsRowChanged As tabAccountingSystemsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabAccountingSystemsRowDeleting As tabAccountingSystemsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabAccountingSystemsRowDeleted As tabAccountingSystemsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabAccountingSystemsRow(ByVal row As tabAccountingSystemsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabAccountingSystemsRow(ByVal AccountingSystemID As Integer, ByVal AccountingSystemName As String) As tabAccountingSystemsRow
            Dim rowtabAccountingSystemsRow As tabAccountingSystemsRow = CType(Me.NewRow,tabAccountingSystemsRow)
            Dim columnValuesArray() As Object = New Object() {AccountingSystemID, AccountingSystemName}
            rowtabAccountingSystemsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabAccountingSystemsRow)
            Return rowtabAccountingSystemsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByAccountingSystemID(ByVal AccountingSystemID As Integer) As tabAccountingSystemsRow
            Return CType(Me.Rows.Find(New Object() {AccountingSystemID}),tabAccountingSystemsRow)
        End Function
        
    End Class
    
End Class
