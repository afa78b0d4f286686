Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStorePropertiesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabStorePropertiesRow)
        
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
            attribute2.FixedValue = "tabStorePropertiesDataTable"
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
    Partial Public Class tabGeneralOptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tabGeneralOptionsRow)
        
        Private columnAccountingSystemID As Global.System.Data.DataColumn
        
        Private columnAccountingExportFormatID As Global.System.Data.DataColumn
        
        Private columnWageSystemID As Global.System.Data.DataColumn
        
        Private columnProxyTypeID As Global.System.Data.DataColumn
        
        Private columnProxyUserName As Global.System.Data.DataColumn
        
        Private columnProxyPassword As Global.System.Data.DataColumn
        
        Private columnDatevBeraterNo As Global.System.Data.DataColumn
        
        Private columnGeneralStoreDataImportPath As Global.System.Data.DataColumn
        
        Private columnDataSupportTypeID As Global.System.Data.DataColumn
        
        Private columnGeneralWageExportPath As Global.System.Data.DataColumn
        
        Private columnGeneralAccountExportPath As Global.System.Data.DataColumn
        
        Private columnProxyFTPPort As Global.System.Data.DataColumn
        
        Private columnFTPPort As Global.System.Data.DataColumn
        
        Private columnProxyFTPServerName As Global.System.Data.DataColumn
        
        Private columnGeneralZalbeViaImportPath As Global.System.Data.DataColumn
        
        Private columnGeneralZalbeViaWorkPath As Global.System.Data.DataColumn
        
        Private columnGeneralZalbeViaArchivePath As Global.System.Data.DataColumn
        
        Private columnFTPAlternateUserName As Global.System.Data.DataColumn
        
        Private columnFTPAlternateServer As Global.System.Data.DataColumn
        
        Private columnFTPAlternateUserPassword As Global.System.Data.DataColumn
        
        Private columnLastImportMode As Global.System.Data.DataColumn
        
        Private columnLastImportedStoreData As Global.System.Data.DataColumn
        
        Private columnLastImportedZalbeVia As Global.System.Data.DataColumn
        
        Private columnLastImportedYear As Global.System.Data.DataColumn
        
        Private columnLastImportedMonth As Global.System.Data.DataColumn
        
        Private columnFillAccountingDocumentNoWithDate As Global.System.Data.DataColumn
        
        Private columnLowWageWorkersMaxMonthWage As Global.System.Data.DataColumn
        
        Private columnCheckLowWageWorkers As Global.System.Data.DataColumn
        
        Private columnDoAutoBackup As Global.System.Data.DataColumn
        
        Private columnSetFeastHoursAlwaysToF As Global.System.Data.DataColumn
        
        Private columnOverTimeTresholdHours As Global.System.Data.DataColumn
        
        Private columnUseZalbeViaPaginNo As Global.System.Data.DataColumn
        
        Private columnNextZalbeViaPaginNo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tabGeneralOptions"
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
        Public ReadOnly Property AccountingExportFormatIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountingExportFormatID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WageSystemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWageSystemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProxyTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProxyTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProxyUserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProxyUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProxyPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProxyPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DatevBeraterNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatevBeraterNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GeneralStoreDataImportPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneralStoreDataImportPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataSupportTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSupportTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GeneralWageExportPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneralWageExportPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GeneralAccountExportPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneralAccountExportPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProxyFTPPortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProxyFTPPort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FTPPortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPPort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProxyFTPServerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProxyFTPServerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GeneralZalbeViaImportPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneralZalbeViaImportPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GeneralZalbeViaWorkPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneralZalbeViaWorkPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GeneralZalbeViaArchivePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneralZalbeViaArchivePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FTPAlternateUserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPAlternateUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FTPAlternateServerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPAlternateServer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FTPAlternateUserPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPAlternateUserPassword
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastImportedStoreDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastImportedStoreData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastImportedZalbeViaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastImportedZalbeVia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastImportedYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastImportedYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastImportedMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastImportedMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FillAccountingDocumentNoWithDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFillAccountingDocumentNoWithDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LowWageWorkersMaxMonthWageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLowWageWorkersMaxMonthWage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CheckLowWageWorkersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckLowWageWorkers
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DoAutoBackupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoAutoBackup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SetFeastHoursAlwaysToFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetFeastHoursAlwaysToF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OverTimeTresholdHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverTimeTresholdHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UseZalbeViaPaginNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseZalbeViaPaginNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NextZalbeViaPaginNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNextZalbeViaPaginNo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tabGeneralOptionsRow
            Get
                Return CType(Me.Rows(index),tabGeneralOptionsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabGeneralOptionsRowChanging As tabGeneralOptionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabGeneralOptionsRowChanged As tabGeneralOptionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabGeneralOptionsRowDeleting As tabGeneralOptionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tabGeneralOptionsRowDeleted As tabGeneralOptionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtabGeneralOptionsRow(ByVal row As tabGeneralOptionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtabGeneralOptionsRow(ByVal AccountingSystemID As Integer, ByVal AccountingExportFormatID As Integer, ByVal WageSystemID As Integer, ByVal ProxyTypeID As Integer, ByVal ProxyUserName As String, ByVal ProxyPassword As String, ByVal DatevBeraterNo As Integer, ByVal GeneralStoreDataImportPath As String, ByVal DataSupportTypeID As Integer, ByVal GeneralWageExportPath As String, ByVal GeneralAccountExportPath As String, ByVal ProxyFTPPort As String, ByVal FTPPort As String, ByVal ProxyFTPServerName As String, ByVal GeneralZalbeViaImportPath As String, ByVal GeneralZalbeViaWorkPath As String, ByVal GeneralZalbeViaArchivePath As String, ByVal FTPAlternateUserName As String, ByVal FTPAlternateServer As String, ByVal FTPAlternateUserPassword As String, ByVal LastImportMode As Integer, ByVal LastImportedStoreData As Boolean, ByVal LastImportedZalbeVia As Boolean, ByVal LastImportedYear As Integer, ByVal LastImportedMonth As Integer, ByVal FillAccountingDocumentNoWithDate As Boolean, ByVal LowWageWorkersMaxMonthWage As Decimal, ByVal CheckLowWageWorkers As Boolean, ByVal DoAutoBackup As Boolean, ByVal SetFeastHoursAlwaysToF As Boolean, ByVal OverTimeTresholdHours As Decimal, ByVal UseZalbeViaPaginNo As Boolean, ByVal NextZalbeViaPaginNo As Integer) As tabGeneralOptionsRow
            Dim rowtabGeneralOptionsRow As tabGeneralOptionsRow = CType(Me.NewRow,tabGeneralOptionsRow)
            Dim columnValuesArray() As Object = New Object() {AccountingSystemID, AccountingExportFormatID, WageSystemID, ProxyTypeID, ProxyUserName, ProxyPassword, DatevBeraterNo, GeneralStoreDataImportPath, DataSupportTypeID, GeneralWageExportPath, GeneralAccountExportPath, ProxyFTPPort, FTPPort, ProxyFTPServerName, GeneralZalbeViaImportPath, GeneralZalbeViaWorkPath, GeneralZalbeViaArchivePath, FTPAlternateUserName, FTPAlternateServer, FTPAlternateUserPassword, LastImportMode, LastImportedStoreData, LastImportedZalbeVia, LastImportedYear, LastImportedMonth, FillAccountingDocumentNoWithDate, LowWageWorkersMaxMonthWage, CheckLowWageWorkers, DoAutoBackup, SetFeastHoursAlwaysToF, OverTimeTresholdHours, UseZalbeViaPaginNo, NextZalbeViaPaginNo}
            rowtabGeneralOptionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtabGeneralOptionsRow)
            Return rowtabGeneralOptionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tabGeneralOptionsDataTable = CType(MyBase.Clone,tabGeneralOptionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tabGeneralOptionsDataTable()
        End Function
        
    End Class
    
End Class
