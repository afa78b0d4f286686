Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStorePropertiesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreZalbeViaImportLogRows() As tabStoreZalbeViaImportLogRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaConverterLog") Is Nothing) Then
                Return New tabStoreZalbeViaImportLogRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaConverterLog")),tabStoreZalbeViaImportLogRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreZalbeViaAccountingTranscodesRows() As tabStoreZalbeViaAccountingTranscodesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes") Is Nothing) Then
                Return New tabStoreZalbeViaAccountingTranscodesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes")),tabStoreZalbeViaAccountingTranscodesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreZalbeViaAccountingPropertiesRows() As tabStoreZalbeViaAccountingPropertiesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties") Is Nothing) Then
                Return New tabStoreZalbeViaAccountingPropertiesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties")),tabStoreZalbeViaAccountingPropertiesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreCashAccountingPropertiesRows() As tabStoreCashAccountingPropertiesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashProperties") Is Nothing) Then
                Return New tabStoreCashAccountingPropertiesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashProperties")),tabStoreCashAccountingPropertiesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreMissingFilesRows() As tabStoreMissingFilesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreMissingFiles") Is Nothing) Then
                Return New tabStoreMissingFilesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreMissingFiles")),tabStoreMissingFilesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_D_T_File_ConversionProtocolRows() As tabStore_D_T_File_ConversionProtocolRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashConversionProtoCol") Is Nothing) Then
                Return New tabStore_D_T_File_ConversionProtocolRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashConversionProtoCol")),tabStore_D_T_File_ConversionProtocolRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreCashAccountingTemplatesRows() As tabStoreCashAccountingTemplatesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashAccountingTemplates") Is Nothing) Then
                Return New tabStoreCashAccountingTemplatesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashAccountingTemplates")),tabStoreCashAccountingTemplatesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreAccountingPropertiesRows() As tabStoreAccountingPropertiesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreAccountingProperties") Is Nothing) Then
                Return New tabStoreAccountingPropertiesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreAccountingProperties")),tabStoreAccountingPropertiesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageDataTemplateColumnMappingRows() As tabStoreWageDataTemplateColumnMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabWageDataTemplateColumnMapping") Is Nothing) Then
                Return New tabStoreWageDataTemplateColumnMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabWageDataTemplateColumnMapping")),tabStoreWageDataTemplateColumnMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_P_File_ConversionProtocolRows() As tabStore_P_File_ConversionProtocolRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol") Is Nothing) Then
                Return New tabStore_P_File_ConversionProtocolRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol")),tabStore_P_File_ConversionProtocolRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageTemplatesModeOfEmploymentMappingRows() As tabStoreWageTemplatesModeOfEmploymentMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping") Is Nothing) Then
                Return New tabStoreWageTemplatesModeOfEmploymentMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping")),tabStoreWageTemplatesModeOfEmploymentMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageTemplate_P_FileFieldsMappingRows() As tabStoreWageTemplate_P_FileFieldsMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping") Is Nothing) Then
                Return New tabStoreWageTemplate_P_FileFieldsMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping")),tabStoreWageTemplate_P_FileFieldsMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_P_FileRows() As tabStore_P_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWorkData") Is Nothing) Then
                Return New tabStore_P_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWorkData")),tabStore_P_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageTemplatesRows() As tabStoreWageTemplatesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageTemplates") Is Nothing) Then
                Return New tabStoreWageTemplatesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageTemplates")),tabStoreWageTemplatesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWagePropertiesRows() As tabStoreWagePropertiesRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageProperties") Is Nothing) Then
                Return New tabStoreWagePropertiesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWageProperties")),tabStoreWagePropertiesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStorePersNoMappingRows() As tabStorePersNoMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreWageProperties_tabStorePersNoMapping") Is Nothing) Then
                Return New tabStorePersNoMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreWageProperties_tabStorePersNoMapping")),tabStorePersNoMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreToshibaTecImportLogRows() As tabStoreToshibaTecImportLogRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabToshibaTectImportLog") Is Nothing) Then
                Return New tabStoreToshibaTecImportLogRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabToshibaTectImportLog")),tabStoreToshibaTecImportLogRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageExportLogRows() As tabStoreWageExportLogRow()
            If (Me.Table.ChildRelations("tabStoreProperties_tabStoreWageExportLog") Is Nothing) Then
                Return New tabStoreWageExportLogRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tabStoreProperties_tabStoreWageExportLog")),tabStoreWageExportLogRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabGeneralOptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabGeneralOptions As tabGeneralOptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabGeneralOptions = CType(Me.Table,tabGeneralOptionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountingSystemID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.AccountingSystemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountingSystemID' in table 'tabGeneralOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.AccountingSystemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountingExportFormatID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.AccountingExportFormatIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountingExportFormatID' in table 'tabGeneralOptions' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.AccountingExportFormatIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageSystemID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.WageSystemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WageSystemID' in table 'tabGeneralOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.WageSystemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProxyTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.ProxyTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProxyTypeID' in table 'tabGeneralOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.ProxyTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProxyUserName() As String
            Get
                If Me.IsProxyUserNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.ProxyUserNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.ProxyUserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProxyPassword() As String
            Get
                If Me.IsProxyPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.ProxyPasswordColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.ProxyPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DatevBeraterNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.DatevBeraterNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatevBeraterNo' in table 'tabGeneralOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.DatevBeraterNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GeneralStoreDataImportPath() As String
            Get
                If Me.IsGeneralStoreDataImportPathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.GeneralStoreDataImportPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.GeneralStoreDataImportPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataSupportTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.DataSupportTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSupportTypeID' in table 'tabGeneralOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.DataSupportTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GeneralWageExportPath() As String
            Get
                If Me.IsGeneralWageExportPathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.GeneralWageExportPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.GeneralWageExportPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GeneralAccountExportPath() As String
            Get
                If Me.IsGeneralAccountExportPathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.GeneralAccountExportPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.GeneralAccountExportPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProxyFTPPort() As String
            Get
                If Me.IsProxyFTPPortNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.ProxyFTPPortColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.ProxyFTPPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FTPPort() As String
            Get
                If Me.IsFTPPortNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.FTPPortColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.FTPPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProxyFTPServerName() As String
            Get
                If Me.IsProxyFTPServerNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.ProxyFTPServerNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.ProxyFTPServerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GeneralZalbeViaImportPath() As String
            Get
                If Me.IsGeneralZalbeViaImportPathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.GeneralZalbeViaImportPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.GeneralZalbeViaImportPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GeneralZalbeViaWorkPath() As String
            Get
                If Me.IsGeneralZalbeViaWorkPathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.GeneralZalbeViaWorkPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.GeneralZalbeViaWorkPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GeneralZalbeViaArchivePath() As String
            Get
                If Me.IsGeneralZalbeViaArchivePathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.GeneralZalbeViaArchivePathColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.GeneralZalbeViaArchivePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FTPAlternateUserName() As String
            Get
                If Me.IsFTPAlternateUserNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.FTPAlternateUserNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.FTPAlternateUserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FTPAlternateServer() As String
            Get
                If Me.IsFTPAlternateServerNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.FTPAlternateServerColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.FTPAlternateServerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FTPAlternateUserPassword() As String
            Get
                If Me.IsFTPAlternateUserPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabGeneralOptions.FTPAlternateUserPasswordColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabGeneralOptions.FTPAlternateUserPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LastImportMode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.LastImportModeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastImportMode' in table 'tabGeneralOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.LastImportModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LastImportedStoreData() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabGeneralOptions.LastImportedStoreDataColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastImportedStoreData' in table 'tabGeneralOptions' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabGeneralOptions.LastImportedStoreDataColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
