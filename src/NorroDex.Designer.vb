Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NorroDex"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Private tabletabStoreToshibaTecImportLog As tabStoreToshibaTecImportLogDataTable
    
    Private tabletabDataBaseVersion As tabDataBaseVersionDataTable
    
    Private tabletabStoreProperties As tabStorePropertiesDataTable
    
    Private tabletabGeneralOptions As tabGeneralOptionsDataTable
    
    Private tabletabAccountingSystems As tabAccountingSystemsDataTable
    
    Private tabletabWageSystems As tabWageSystemsDataTable
    
    Private tabletabStorePersNoMapping As tabStorePersNoMappingDataTable
    
    Private tabletab_P_FileFields As tab_P_FileFieldsDataTable
    
    Private tabletabDataSupportTypes As tabDataSupportTypesDataTable
    
    Private tabletabStoreWageProperties As tabStoreWagePropertiesDataTable
    
    Private tabletabStoreWageTemplates As tabStoreWageTemplatesDataTable
    
    Private tabletabPersNoMappingModes As tabPersNoMappingModesDataTable
    
    Private tabletabWageSecondFactorFields As tabWageSecondFactorFieldsDataTable
    
    Private tabletabStore_P_File As tabStore_P_FileDataTable
    
    Private tabletabModesOfEmployment As tabModesOfEmploymentDataTable
    
    Private tabletabStoreWageTemplate_P_FileFieldsMapping As tabStoreWageTemplate_P_FileFieldsMappingDataTable
    
    Private tabletabStoreWageTemplatesModeOfEmploymentMapping As tabStoreWageTemplatesModeOfEmploymentMappingDataTable
    
    Private tabletabStore_P_File_ConversionProtocol As tabStore_P_File_ConversionProtocolDataTable
    
    Private tabletabStoreWageDataTemplateColumnMapping As tabStoreWageDataTemplateColumnMappingDataTable
    
    Private tabletab_A_FileRecordTypes As tab_A_FileRecordTypesDataTable
    
    Private tabletabStoreAccountingProperties As tabStoreAccountingPropertiesDataTable
    
    Private tabletabStoreCashAccountingTemplates As tabStoreCashAccountingTemplatesDataTable
    
    Private tabletab_D_T_FileFields As tab_D_T_FileFieldsDataTable
    
    Private tabletabStore_D_T_File_ConversionProtocol As tabStore_D_T_File_ConversionProtocolDataTable
    
    Private tabletabStoreMissingFiles As tabStoreMissingFilesDataTable
    
    Private tabletabStoreCashAccountingProperties As tabStoreCashAccountingPropertiesDataTable
    
    Private tabletabStoreZalbeViaAccountingProperties As tabStoreZalbeViaAccountingPropertiesDataTable
    
    Private tabletabStoreZalbeViaAccountingTranscodes As tabStoreZalbeViaAccountingTranscodesDataTable
    
    Private tabletabStoreZalbeViaImportLog As tabStoreZalbeViaImportLogDataTable
    
    Private tabletabVATTypes As tabVATTypesDataTable
    
    Private tabletabStoreZalbeViaInvoiceConversionProtocol As tabStoreZalbeViaInvoiceConversionProtocolDataTable
    
    Private tabletabStoreCashAccountingExportLog As tabStoreCashAccountingExportLogDataTable
    
    Private tabletabStoreWageExportLog As tabStoreWageExportLogDataTable
    
    Private tabletabStoreZalbeViaExportLog As tabStoreZalbeViaExportLogDataTable
    
    Private tabletabBookingAmountTypes As tabBookingAmountTypesDataTable
    
    Private tabletabStoreZalbeViaInvoiceImportProtocol As tabStoreZalbeViaInvoiceImportProtocolDataTable
    
    Private tabletabStoreCashAccountingKeyCodes As tabStoreCashAccountingKeyCodesDataTable
    
    Private tableTabWageTypes As TabWageTypesDataTable
    
    Private tabletabStoreGlobalCallLog As tabStoreGlobalCallLogDataTable
    
    Private tabletabStoreWagePettyMapping As tabStoreWagePettyMappingDataTable
    
    Private tabletabStore_L_File As tabStore_L_FileDataTable
    
    Private tabletabStore_R_File As tabStore_R_FileDataTable
    
    Private tabletabStore_D_T_File As tabStore_D_T_FileDataTable
    
    Private tabletabStore_N_File As tabStore_N_FileDataTable
    
    Private tabletabStore_A_File As tabStore_A_FileDataTable
    
    Private tabletabStore_R_FilePaymentTypes As tabStore_R_FilePaymentTypesDataTable
    
    Private tabletabStore_L_FilePaymentTypes As tabStore_L_FilePaymentTypesDataTable
    
    Private tabletabStoreCashAccountingFields As tabStoreCashAccountingFieldsDataTable
    
    Private tabletabStoreCashAccountingFieldList As tabStoreCashAccountingFieldListDataTable
    
    Private tabletabStore_K_File As tabStore_K_FileDataTable
    
    Private tabletabAccountingValueTypes As tabAccountingValueTypesDataTable
    
    Private tabletabbStoreCoworkersLastAbsencePeriods As tabbStoreCoworkersLastAbsencePeriodsDataTable
    
    Private tabletabCurrentAccountingExportFormats As tabCurrentAccountingExportFormatsDataTable
    
    Private tabletabProxyTypes As tabProxyTypesDataTable
    
    Private relationFK_tabStoreProperties_tabToshibaTectImportLog As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreWageProperties_tabStorePersNoMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWageProperties As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWageTemplates As Global.System.Data.DataRelation
    
    Private relationFK_tabWageTypes_tabStoreWageTemplates As Global.System.Data.DataRelation
    
    Private relationFK_tabToshibaTecWageFields_tabStoreWorkData As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWorkData As Global.System.Data.DataRelation
    
    Private relationFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWorkDataConversionProtoCol As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabWageDataTemplateColumnMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreAccountingProperties As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreCashAccountingTemplates As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreCashConversionProtoCol As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreMissingFiles As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreCashProperties As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties As Global.System.Data.DataRelation
    
    Private relationFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.DataRelation
    
    Private relationFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreZalbeViaConverterLog As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreCashAccountingExportLog As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreZalbeViaExportLog As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol As Global.System.Data.DataRelation
    
    Private relationtabStoreProperties_tabStoreCashAccountingKeyCodes As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreGlobalCallLog As Global.System.Data.DataRelation
    
    Private relationFK_tab_A_FileRecordTypes_tabStoreWagePettyMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreWagePettyMapping As Global.System.Data.DataRelation
    
    Private relationFK_tabStore_L_File_PaymentTypes_tabStore_L_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStore_L_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStore_R_File_PaymentTypes_tabStore_R_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStore_R_File As Global.System.Data.DataRelation
    
    Private relationFK_tab_D_T_FileFields_tabStore_D_T_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStore_T_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStore_N_File As Global.System.Data.DataRelation
    
    Private relationFK_tabModesOfEmployment_tabStore_N_File As Global.System.Data.DataRelation
    
    Private relationFK_tab_A_FileRecordTypes_tabStore_A_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStore_A_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStoreCashAccountingFields As Global.System.Data.DataRelation
    
    Private relationFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields As Global.System.Data.DataRelation
    
    Private relationFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields As Global.System.Data.DataRelation
    
    Private relationFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabStore_K_File As Global.System.Data.DataRelation
    
    Private relationFK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods As Global.System.Data.DataRelation
    
    Private relationtabStoreProperties_tabStoreWageExportLog As Global.System.Data.DataRelation
    
    Private relationtabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.DataRelation
    
    Private relationtab_D_T_FileFields_tabStoreCashAccountingFields As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tabStoreToshibaTecImportLog")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreToshibaTecImportLogDataTable(ds.Tables("tabStoreToshibaTecImportLog")))
            End If
            If (Not (ds.Tables("tabDataBaseVersion")) Is Nothing) Then
                MyBase.Tables.Add(New tabDataBaseVersionDataTable(ds.Tables("tabDataBaseVersion")))
            End If
            If (Not (ds.Tables("tabStoreProperties")) Is Nothing) Then
                MyBase.Tables.Add(New tabStorePropertiesDataTable(ds.Tables("tabStoreProperties")))
            End If
            If (Not (ds.Tables("tabGeneralOptions")) Is Nothing) Then
                MyBase.Tables.Add(New tabGeneralOptionsDataTable(ds.Tables("tabGeneralOptions")))
            End If
            If (Not (ds.Tables("tabAccountingSystems")) Is Nothing) Then
                MyBase.Tables.Add(New tabAccountingSystemsDataTable(ds.Tables("tabAccountingSystems")))
            End If
            If (Not (ds.Tables("tabWageSystems")) Is Nothing) Then
                MyBase.Tables.Add(New tabWageSystemsDataTable(ds.Tables("tabWageSystems")))
            End If
            If (Not (ds.Tables("tabStorePersNoMapping")) Is Nothing) Then
                MyBase.Tables.Add(New tabStorePersNoMappingDataTable(ds.Tables("tabStorePersNoMapping")))
            End If
            If (Not (ds.Tables("tab_P_FileFields")) Is Nothing) Then
                MyBase.Tables.Add(New tab_P_FileFieldsDataTable(ds.Tables("tab_P_FileFields")))
            End If
            If (Not (ds.Tables("tabDataSupportTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabDataSupportTypesDataTable(ds.Tables("tabDataSupportTypes")))
            End If
            If (Not (ds.Tables("tabStoreWageProperties")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWagePropertiesDataTable(ds.Tables("tabStoreWageProperties")))
            End If
            If (Not (ds.Tables("tabStoreWageTemplates")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWageTemplatesDataTable(ds.Tables("tabStoreWageTemplates")))
            End If
            If (Not (ds.Tables("tabPersNoMappingModes")) Is Nothing) Then
                MyBase.Tables.Add(New tabPersNoMappingModesDataTable(ds.Tables("tabPersNoMappingModes")))
            End If
            If (Not (ds.Tables("tabWageSecondFactorFields")) Is Nothing) Then
                MyBase.Tables.Add(New tabWageSecondFactorFieldsDataTable(ds.Tables("tabWageSecondFactorFields")))
            End If
            If (Not (ds.Tables("tabStore_P_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_P_FileDataTable(ds.Tables("tabStore_P_File")))
            End If
            If (Not (ds.Tables("tabModesOfEmployment")) Is Nothing) Then
                MyBase.Tables.Add(New tabModesOfEmploymentDataTable(ds.Tables("tabModesOfEmployment")))
            End If
            If (Not (ds.Tables("tabStoreWageTemplate_P_FileFieldsMapping")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWageTemplate_P_FileFieldsMappingDataTable(ds.Tables("tabStoreWageTemplate_P_FileFieldsMapping")))
            End If
            If (Not (ds.Tables("tabStoreWageTemplatesModeOfEmploymentMapping")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWageTemplatesModeOfEmploymentMappingDataTable(ds.Tables("tabStoreWageTemplatesModeOfEmploymentMapping")))
            End If
            If (Not (ds.Tables("tabStore_P_File_ConversionProtocol")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_P_File_ConversionProtocolDataTable(ds.Tables("tabStore_P_File_ConversionProtocol")))
            End If
            If (Not (ds.Tables("tabStoreWageDataTemplateColumnMapping")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWageDataTemplateColumnMappingDataTable(ds.Tables("tabStoreWageDataTemplateColumnMapping")))
            End If
            If (Not (ds.Tables("tab_A_FileRecordTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tab_A_FileRecordTypesDataTable(ds.Tables("tab_A_FileRecordTypes")))
            End If
            If (Not (ds.Tables("tabStoreAccountingProperties")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreAccountingPropertiesDataTable(ds.Tables("tabStoreAccountingProperties")))
            End If
            If (Not (ds.Tables("tabStoreCashAccountingTemplates")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreCashAccountingTemplatesDataTable(ds.Tables("tabStoreCashAccountingTemplates")))
            End If
            If (Not (ds.Tables("tab_D_T_FileFields")) Is Nothing) Then
                MyBase.Tables.Add(New tab_D_T_FileFieldsDataTable(ds.Tables("tab_D_T_FileFields")))
            End If
            If (Not (ds.Tables("tabStore_D_T_File_ConversionProtocol")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_D_T_File_ConversionProtocolDataTable(ds.Tables("tabStore_D_T_File_ConversionProtocol")))
            End If
            If (Not (ds.Tables("tabStoreMissingFiles")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreMissingFilesDataTable(ds.Tables("tabStoreMissingFiles")))
            End If
            If (Not (ds.Tables("tabStoreCashAccountingProperties")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreCashAccountingPropertiesDataTable(ds.Tables("tabStoreCashAccountingProperties")))
            End If
            If (Not (ds.Tables("tabStoreZalbeViaAccountingProperties")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreZalbeViaAccountingPropertiesDataTable(ds.Tables("tabStoreZalbeViaAccountingProperties")))
            End If
            If (Not (ds.Tables("tabStoreZalbeViaAccountingTranscodes")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreZalbeViaAccountingTranscodesDataTable(ds.Tables("tabStoreZalbeViaAccountingTranscodes")))
            End If
            If (Not (ds.Tables("tabStoreZalbeViaImportLog")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreZalbeViaImportLogDataTable(ds.Tables("tabStoreZalbeViaImportLog")))
            End If
            If (Not (ds.Tables("tabVATTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabVATTypesDataTable(ds.Tables("tabVATTypes")))
            End If
            If (Not (ds.Tables("tabStoreZalbeViaInvoiceConversionProtocol")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreZalbeViaInvoiceConversionProtocolDataTable(ds.Tables("tabStoreZalbeViaInvoiceConversionProtocol")))
            End If
            If (Not (ds.Tables("tabStoreCashAccountingExportLog")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreCashAccountingExportLogDataTable(ds.Tables("tabStoreCashAccountingExportLog")))
            End If
            If (Not (ds.Tables("tabStoreWageExportLog")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWageExportLogDataTable(ds.Tables("tabStoreWageExportLog")))
            End If
            If (Not (ds.Tables("tabStoreZalbeViaExportLog")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreZalbeViaExportLogDataTable(ds.Tables("tabStoreZalbeViaExportLog")))
            End If
            If (Not (ds.Tables("tabBookingAmountTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabBookingAmountTypesDataTable(ds.Tables("tabBookingAmountTypes")))
            End If
            If (Not (ds.Tables("tabStoreZalbeViaInvoiceImportProtocol")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreZalbeViaInvoiceImportProtocolDataTable(ds.Tables("tabStoreZalbeViaInvoiceImportProtocol")))
            End If
            If (Not (ds.Tables("tabStoreCashAccountingKeyCodes")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreCashAccountingKeyCodesDataTable(ds.Tables("tabStoreCashAccountingKeyCodes")))
            End If
            If (Not (ds.Tables("tabWageTypes")) Is Nothing) Then
                MyBase.Tables.Add(New TabWageTypesDataTable(ds.Tables("tabWageTypes")))
            End If
            If (Not (ds.Tables("tabStoreGlobalCallLog")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreGlobalCallLogDataTable(ds.Tables("tabStoreGlobalCallLog")))
            End If
            If (Not (ds.Tables("tabStoreWagePettyMapping")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreWagePettyMappingDataTable(ds.Tables("tabStoreWagePettyMapping")))
            End If
            If (Not (ds.Tables("tabStore_L_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_L_FileDataTable(ds.Tables("tabStore_L_File")))
            End If
            If (Not (ds.Tables("tabStore_R_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_R_FileDataTable(ds.Tables("tabStore_R_File")))
            End If
            If (Not (ds.Tables("tabStore_D_T_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_D_T_FileDataTable(ds.Tables("tabStore_D_T_File")))
            End If
            If (Not (ds.Tables("tabStore_N_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_N_FileDataTable(ds.Tables("tabStore_N_File")))
            End If
            If (Not (ds.Tables("tabStore_A_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_A_FileDataTable(ds.Tables("tabStore_A_File")))
            End If
            If (Not (ds.Tables("tabStore_R_FilePaymentTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_R_FilePaymentTypesDataTable(ds.Tables("tabStore_R_FilePaymentTypes")))
            End If
            If (Not (ds.Tables("tabStore_L_FilePaymentTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_L_FilePaymentTypesDataTable(ds.Tables("tabStore_L_FilePaymentTypes")))
            End If
            If (Not (ds.Tables("tabStoreCashAccountingFields")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreCashAccountingFieldsDataTable(ds.Tables("tabStoreCashAccountingFields")))
            End If
            If (Not (ds.Tables("tabStoreCashAccountingFieldList")) Is Nothing) Then
                MyBase.Tables.Add(New tabStoreCashAccountingFieldListDataTable(ds.Tables("tabStoreCashAccountingFieldList")))
            End If
            If (Not (ds.Tables("tabStore_K_File")) Is Nothing) Then
                MyBase.Tables.Add(New tabStore_K_FileDataTable(ds.Tables("tabStore_K_File")))
            End If
            If (Not (ds.Tables("tabAccountingValueTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabAccountingValueTypesDataTable(ds.Tables("tabAccountingValueTypes")))
            End If
            If (Not (ds.Tables("tabbStoreCoworkersLastAbsencePeriods")) Is Nothing) Then
                MyBase.Tables.Add(New tabbStoreCoworkersLastAbsencePeriodsDataTable(ds.Tables("tabbStoreCoworkersLastAbsencePeriods")))
            End If
            If (Not (ds.Tables("tabCurrentAccountingExportFormats")) Is Nothing) Then
                MyBase.Tables.Add(New tabCurrentAccountingExportFormatsDataTable(ds.Tables("tabCurrentAccountingExportFormats")))
            End If
            If (Not (ds.Tables("tabProxyTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tabProxyTypesDataTable(ds.Tables("tabProxyTypes")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabStoreToshibaTecImportLog() As tabStoreToshibaTecImportLogDataTable
        Get
            Return Me.tabletabStoreToshibaTecImportLog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabDataBaseVersion() As tabDataBaseVersionDataTable
        Get
            Return Me.tabletabDataBaseVersion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabStoreProperties() As tabStorePropertiesDataTable
        Get
            Return Me.tabletabStoreProperties
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabGeneralOptions() As tabGeneralOptionsDataTable
        Get
            Return Me.tabletabGeneralOptions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabAccountingSystems() As tabAccountingSystemsDataTable
        Get
            Return Me.tabletabAccountingSystems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabWageSystems() As tabWageSystemsDataTable
        Get
            Return Me.tabletabWageSystems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tabStorePersNoMapping() As tabStorePersNoMappingDataTable
        Get
            Return Me.tabletabStorePersNoMapping
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tab_P_FileFields() As tab_P_FileFieldsDataTable
        Get
            Return Me.tabletab_P_FileFields
        End Get
    End Property
    
End Class
