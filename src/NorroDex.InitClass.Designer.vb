Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "NorroDex"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/NorroDex.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletabStoreToshibaTecImportLog = New tabStoreToshibaTecImportLogDataTable()
        MyBase.Tables.Add(Me.tabletabStoreToshibaTecImportLog)
        Me.tabletabDataBaseVersion = New tabDataBaseVersionDataTable()
        MyBase.Tables.Add(Me.tabletabDataBaseVersion)
        Me.tabletabStoreProperties = New tabStorePropertiesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreProperties)
        Me.tabletabGeneralOptions = New tabGeneralOptionsDataTable()
        MyBase.Tables.Add(Me.tabletabGeneralOptions)
        Me.tabletabAccountingSystems = New tabAccountingSystemsDataTable()
        MyBase.Tables.Add(Me.tabletabAccountingSystems)
        Me.tabletabWageSystems = New tabWageSystemsDataTable()
        MyBase.Tables.Add(Me.tabletabWageSystems)
        Me.tabletabStorePersNoMapping = New tabStorePersNoMappingDataTable()
        MyBase.Tables.Add(Me.tabletabStorePersNoMapping)
        Me.tabletab_P_FileFields = New tab_P_FileFieldsDataTable()
        MyBase.Tables.Add(Me.tabletab_P_FileFields)
        Me.tabletabDataSupportTypes = New tabDataSupportTypesDataTable()
        MyBase.Tables.Add(Me.tabletabDataSupportTypes)
        Me.tabletabStoreWageProperties = New tabStoreWagePropertiesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWageProperties)
        Me.tabletabStoreWageTemplates = New tabStoreWageTemplatesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWageTemplates)
        Me.tabletabPersNoMappingModes = New tabPersNoMappingModesDataTable()
        MyBase.Tables.Add(Me.tabletabPersNoMappingModes)
        Me.tabletabWageSecondFactorFields = New tabWageSecondFactorFieldsDataTable()
        MyBase.Tables.Add(Me.tabletabWageSecondFactorFields)
        Me.tabletabStore_P_File = New tabStore_P_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_P_File)
        Me.tabletabModesOfEmployment = New tabModesOfEmploymentDataTable()
        MyBase.Tables.Add(Me.tabletabModesOfEmployment)
        Me.tabletabStoreWageTemplate_P_FileFieldsMapping = New tabStoreWageTemplate_P_FileFieldsMappingDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWageTemplate_P_FileFieldsMapping)
        Me.tabletabStoreWageTemplatesModeOfEmploymentMapping = New tabStoreWageTemplatesModeOfEmploymentMappingDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping)
        Me.tabletabStore_P_File_ConversionProtocol = New tabStore_P_File_ConversionProtocolDataTable()
        MyBase.Tables.Add(Me.tabletabStore_P_File_ConversionProtocol)
        Me.tabletabStoreWageDataTemplateColumnMapping = New tabStoreWageDataTemplateColumnMappingDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWageDataTemplateColumnMapping)
        Me.tabletab_A_FileRecordTypes = New tab_A_FileRecordTypesDataTable()
        MyBase.Tables.Add(Me.tabletab_A_FileRecordTypes)
        Me.tabletabStoreAccountingProperties = New tabStoreAccountingPropertiesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreAccountingProperties)
        Me.tabletabStoreCashAccountingTemplates = New tabStoreCashAccountingTemplatesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreCashAccountingTemplates)
        Me.tabletab_D_T_FileFields = New tab_D_T_FileFieldsDataTable()
        MyBase.Tables.Add(Me.tabletab_D_T_FileFields)
        Me.tabletabStore_D_T_File_ConversionProtocol = New tabStore_D_T_File_ConversionProtocolDataTable()
        MyBase.Tables.Add(Me.tabletabStore_D_T_File_ConversionProtocol)
        Me.tabletabStoreMissingFiles = New tabStoreMissingFilesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreMissingFiles)
        Me.tabletabStoreCashAccountingProperties = New tabStoreCashAccountingPropertiesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreCashAccountingProperties)
        Me.tabletabStoreZalbeViaAccountingProperties = New tabStoreZalbeViaAccountingPropertiesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreZalbeViaAccountingProperties)
        Me.tabletabStoreZalbeViaAccountingTranscodes = New tabStoreZalbeViaAccountingTranscodesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreZalbeViaAccountingTranscodes)
        Me.tabletabStoreZalbeViaImportLog = New tabStoreZalbeViaImportLogDataTable()
        MyBase.Tables.Add(Me.tabletabStoreZalbeViaImportLog)
        Me.tabletabVATTypes = New tabVATTypesDataTable()
        MyBase.Tables.Add(Me.tabletabVATTypes)
        Me.tabletabStoreZalbeViaInvoiceConversionProtocol = New tabStoreZalbeViaInvoiceConversionProtocolDataTable()
        MyBase.Tables.Add(Me.tabletabStoreZalbeViaInvoiceConversionProtocol)
        Me.tabletabStoreCashAccountingExportLog = New tabStoreCashAccountingExportLogDataTable()
        MyBase.Tables.Add(Me.tabletabStoreCashAccountingExportLog)
        Me.tabletabStoreWageExportLog = New tabStoreWageExportLogDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWageExportLog)
        Me.tabletabStoreZalbeViaExportLog = New tabStoreZalbeViaExportLogDataTable()
        MyBase.Tables.Add(Me.tabletabStoreZalbeViaExportLog)
        Me.tabletabBookingAmountTypes = New tabBookingAmountTypesDataTable()
        MyBase.Tables.Add(Me.tabletabBookingAmountTypes)
        Me.tabletabStoreZalbeViaInvoiceImportProtocol = New tabStoreZalbeViaInvoiceImportProtocolDataTable()
        MyBase.Tables.Add(Me.tabletabStoreZalbeViaInvoiceImportProtocol)
        Me.tabletabStoreCashAccountingKeyCodes = New tabStoreCashAccountingKeyCodesDataTable()
        MyBase.Tables.Add(Me.tabletabStoreCashAccountingKeyCodes)
        Me.tableTabWageTypes = New TabWageTypesDataTable()
        MyBase.Tables.Add(Me.tableTabWageTypes)
        Me.tabletabStoreGlobalCallLog = New tabStoreGlobalCallLogDataTable()
        MyBase.Tables.Add(Me.tabletabStoreGlobalCallLog)
        Me.tabletabStoreWagePettyMapping = New tabStoreWagePettyMappingDataTable()
        MyBase.Tables.Add(Me.tabletabStoreWagePettyMapping)
        Me.tabletabStore_L_File = New tabStore_L_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_L_File)
        Me.tabletabStore_R_File = New tabStore_R_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_R_File)
        Me.tabletabStore_D_T_File = New tabStore_D_T_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_D_T_File)
        Me.tabletabStore_N_File = New tabStore_N_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_N_File)
        Me.tabletabStore_A_File = New tabStore_A_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_A_File)
        Me.tabletabStore_R_FilePaymentTypes = New tabStore_R_FilePaymentTypesDataTable()
        MyBase.Tables.Add(Me.tabletabStore_R_FilePaymentTypes)
        Me.tabletabStore_L_FilePaymentTypes = New tabStore_L_FilePaymentTypesDataTable()
        MyBase.Tables.Add(Me.tabletabStore_L_FilePaymentTypes)
        Me.tabletabStoreCashAccountingFields = New tabStoreCashAccountingFieldsDataTable()
        MyBase.Tables.Add(Me.tabletabStoreCashAccountingFields)
        Me.tabletabStoreCashAccountingFieldList = New tabStoreCashAccountingFieldListDataTable()
        MyBase.Tables.Add(Me.tabletabStoreCashAccountingFieldList)
        Me.tabletabStore_K_File = New tabStore_K_FileDataTable()
        MyBase.Tables.Add(Me.tabletabStore_K_File)
        Me.tabletabAccountingValueTypes = New tabAccountingValueTypesDataTable()
        MyBase.Tables.Add(Me.tabletabAccountingValueTypes)
        Me.tabletabbStoreCoworkersLastAbsencePeriods = New tabbStoreCoworkersLastAbsencePeriodsDataTable()
        MyBase.Tables.Add(Me.tabletabbStoreCoworkersLastAbsencePeriods)
        Me.tabletabCurrentAccountingExportFormats = New tabCurrentAccountingExportFormatsDataTable()
        MyBase.Tables.Add(Me.tabletabCurrentAccountingExportFormats)
        Me.tabletabProxyTypes = New tabProxyTypesDataTable()
        MyBase.Tables.Add(Me.tabletabProxyTypes)
        Dim FK_tabStoreProperties_tabToshibaTectImportLog As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabToshibaTectImportLog = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabToshibaTectImportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreToshibaTecImportLog.StoreIDColumn})
        Me.tabletabStoreToshibaTecImportLog.Constraints.Add(FK_tabStoreProperties_tabToshibaTectImportLog)
        FK_tabStoreProperties_tabToshibaTectImportLog.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabToshibaTectImportLog.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabToshibaTectImportLog.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabDataSupportTypes_tabGeneralOptions As Global.System.Data.ForeignKeyConstraint
        
        FK_tabDataSupportTypes_tabGeneralOptions = New Global.System.Data.ForeignKeyConstraint("tabDataSupportTypes_tabGeneralOptions", New Global.System.Data.DataColumn() {Me.tabletabDataSupportTypes.DataSupportTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabGeneralOptions.DataSupportTypeIDColumn})
        Me.tabletabGeneralOptions.Constraints.Add(FK_tabDataSupportTypes_tabGeneralOptions)
        FK_tabDataSupportTypes_tabGeneralOptions.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabDataSupportTypes_tabGeneralOptions.DeleteRule = Global.System.Data.Rule.None
        FK_tabDataSupportTypes_tabGeneralOptions.UpdateRule = Global.System.Data.Rule.None
        Dim FK_tabWageSystem_tabGeneralOptions As Global.System.Data.ForeignKeyConstraint
        
        FK_tabWageSystem_tabGeneralOptions = New Global.System.Data.ForeignKeyConstraint("FK_tabWageSystem_tabGeneralOptions", New Global.System.Data.DataColumn() {Me.tabletabWageSystems.WageSystemIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabGeneralOptions.WageSystemIDColumn})
        Me.tabletabGeneralOptions.Constraints.Add(FK_tabWageSystem_tabGeneralOptions)
        FK_tabWageSystem_tabGeneralOptions.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabWageSystem_tabGeneralOptions.DeleteRule = Global.System.Data.Rule.None
        FK_tabWageSystem_tabGeneralOptions.UpdateRule = Global.System.Data.Rule.None
        Dim FK_tabGeneralOptions_tabAccountingSystems As Global.System.Data.ForeignKeyConstraint
        
        FK_tabGeneralOptions_tabAccountingSystems = New Global.System.Data.ForeignKeyConstraint("FK_tabGeneralOptions_tabAccountingSystems", New Global.System.Data.DataColumn() {Me.tabletabAccountingSystems.AccountingSystemIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabGeneralOptions.AccountingSystemIDColumn})
        Me.tabletabGeneralOptions.Constraints.Add(FK_tabGeneralOptions_tabAccountingSystems)
        FK_tabGeneralOptions_tabAccountingSystems.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabGeneralOptions_tabAccountingSystems.DeleteRule = Global.System.Data.Rule.None
        FK_tabGeneralOptions_tabAccountingSystems.UpdateRule = Global.System.Data.Rule.None
        Dim FK_tabStoreWageProperties_tabStorePersNoMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreWageProperties_tabStorePersNoMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreWageProperties_tabStorePersNoMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStorePersNoMapping.StoreIDColumn})
        Me.tabletabStorePersNoMapping.Constraints.Add(FK_tabStoreWageProperties_tabStorePersNoMapping)
        FK_tabStoreWageProperties_tabStorePersNoMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreWageProperties_tabStorePersNoMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreWageProperties_tabStorePersNoMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreWageProperties As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWageProperties = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWageProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageProperties.StoreIDColumn})
        Me.tabletabStoreWageProperties.Constraints.Add(FK_tabStoreProperties_tabStoreWageProperties)
        FK_tabStoreProperties_tabStoreWageProperties.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWageProperties.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWageProperties.UpdateRule = Global.System.Data.Rule.Cascade
        Dim tabPersNoMappingModes_tabStoreWageProperties As Global.System.Data.ForeignKeyConstraint
        
        tabPersNoMappingModes_tabStoreWageProperties = New Global.System.Data.ForeignKeyConstraint("tabStoreWageProperties_tabPersNoMappingModes", New Global.System.Data.DataColumn() {Me.tabletabPersNoMappingModes.PersNoMappingModeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageProperties.PersNoMappingModeIDColumn})
        Me.tabletabStoreWageProperties.Constraints.Add(tabPersNoMappingModes_tabStoreWageProperties)
        tabPersNoMappingModes_tabStoreWageProperties.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        tabPersNoMappingModes_tabStoreWageProperties.DeleteRule = Global.System.Data.Rule.None
        tabPersNoMappingModes_tabStoreWageProperties.UpdateRule = Global.System.Data.Rule.None
        Dim FK_tabStoreProperties_tabStoreWageTemplates As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWageTemplates = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWageTemplates", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.StoreIDColumn})
        Me.tabletabStoreWageTemplates.Constraints.Add(FK_tabStoreProperties_tabStoreWageTemplates)
        FK_tabStoreProperties_tabStoreWageTemplates.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWageTemplates.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWageTemplates.UpdateRule = Global.System.Data.Rule.Cascade
        Dim tabSecondFactorFields_tabStoreWageTemplates As Global.System.Data.ForeignKeyConstraint
        
        tabSecondFactorFields_tabStoreWageTemplates = New Global.System.Data.ForeignKeyConstraint("tabSecondFactorFields_tabStoreWageTemplates", New Global.System.Data.DataColumn() {Me.tabletabWageSecondFactorFields.SecondFacTorFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.SecondFactorColumn})
        Me.tabletabStoreWageTemplates.Constraints.Add(tabSecondFactorFields_tabStoreWageTemplates)
        tabSecondFactorFields_tabStoreWageTemplates.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        tabSecondFactorFields_tabStoreWageTemplates.DeleteRule = Global.System.Data.Rule.None
        tabSecondFactorFields_tabStoreWageTemplates.UpdateRule = Global.System.Data.Rule.None
        Dim FK_tabWageTypes_tabStoreWageTemplates As Global.System.Data.ForeignKeyConstraint
        
        FK_tabWageTypes_tabStoreWageTemplates = New Global.System.Data.ForeignKeyConstraint("FK_tabWageTypes_tabStoreWageTemplates", New Global.System.Data.DataColumn() {Me.tableTabWageTypes.WageTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTypeIDColumn})
        Me.tabletabStoreWageTemplates.Constraints.Add(FK_tabWageTypes_tabStoreWageTemplates)
        FK_tabWageTypes_tabStoreWageTemplates.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabWageTypes_tabStoreWageTemplates.DeleteRule = Global.System.Data.Rule.None
        FK_tabWageTypes_tabStoreWageTemplates.UpdateRule = Global.System.Data.Rule.Cascade
        Dim tabToshibaTecWageFields_tabStoreWorkData As Global.System.Data.ForeignKeyConstraint
        
        tabToshibaTecWageFields_tabStoreWorkData = New Global.System.Data.ForeignKeyConstraint("FK_tabToshibaTecWageFields_tabStoreWorkData", New Global.System.Data.DataColumn() {Me.tabletab_P_FileFields.P_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_P_File.P_FileFieldIDColumn})
        Me.tabletabStore_P_File.Constraints.Add(tabToshibaTecWageFields_tabStoreWorkData)
        tabToshibaTecWageFields_tabStoreWorkData.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        tabToshibaTecWageFields_tabStoreWorkData.DeleteRule = Global.System.Data.Rule.Cascade
        tabToshibaTecWageFields_tabStoreWorkData.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreWorkData As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWorkData = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWorkData", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_P_File.StoreIDColumn})
        Me.tabletabStore_P_File.Constraints.Add(FK_tabStoreProperties_tabStoreWorkData)
        FK_tabStoreProperties_tabStoreWorkData.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWorkData.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWorkData.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping = New Global.System.Data.ForeignKeyConstraint("FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping", New Global.System.Data.DataColumn() {Me.tabletab_P_FileFields.P_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplate_P_FileFieldsMapping.P_FileFieldIDColumn})
        Me.tabletabStoreWageTemplate_P_FileFieldsMapping.Constraints.Add(FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping)
        FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTemplateIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplateIDColumn})
        Me.tabletabStoreWageTemplate_P_FileFieldsMapping.Constraints.Add(FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping)
        FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplate_P_FileFieldsMapping.StoreIDColumn})
        Me.tabletabStoreWageTemplate_P_FileFieldsMapping.Constraints.Add(FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping)
        FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.StoreIDColumn})
        Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.Constraints.Add(FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping)
        FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping", New Global.System.Data.DataColumn() {Me.tabletabModesOfEmployment.ModeOfEmploymentIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.ModeOfEmploymentIDColumn})
        Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.Constraints.Add(FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping)
        FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTemplateIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateIDColumn})
        Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.Constraints.Add(FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping)
        FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_P_File_ConversionProtocol.StoreIDColumn})
        Me.tabletabStore_P_File_ConversionProtocol.Constraints.Add(FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol)
        FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabWageDataTemplateColumnMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabWageDataTemplateColumnMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabWageDataTemplateColumnMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageDataTemplateColumnMapping.StoreIDColumn})
        Me.tabletabStoreWageDataTemplateColumnMapping.Constraints.Add(FK_tabStoreProperties_tabWageDataTemplateColumnMapping)
        FK_tabStoreProperties_tabWageDataTemplateColumnMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabWageDataTemplateColumnMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabWageDataTemplateColumnMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTemplateIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageDataTemplateColumnMapping.WageTemplateIDColumn})
        Me.tabletabStoreWageDataTemplateColumnMapping.Constraints.Add(FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping)
        FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreAccountingProperties As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreAccountingProperties = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreAccountingProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreAccountingProperties.StoreIDColumn})
        Me.tabletabStoreAccountingProperties.Constraints.Add(FK_tabStoreProperties_tabStoreAccountingProperties)
        FK_tabStoreProperties_tabStoreAccountingProperties.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreAccountingProperties.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreAccountingProperties.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates", New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.CashAccountingFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingTemplates.CashAccountingFieldIDColumn})
        Me.tabletabStoreCashAccountingTemplates.Constraints.Add(FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates)
        FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreCashAccountingTemplates As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreCashAccountingTemplates = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreCashAccountingTemplates", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingTemplates.StoreIDColumn})
        Me.tabletabStoreCashAccountingTemplates.Constraints.Add(FK_tabStoreProperties_tabStoreCashAccountingTemplates)
        FK_tabStoreProperties_tabStoreCashAccountingTemplates.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreCashAccountingTemplates.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreCashAccountingTemplates.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreCashConversionProtoCol As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreCashConversionProtoCol = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreCashConversionProtoCol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_D_T_File_ConversionProtocol.StoreIDColumn})
        Me.tabletabStore_D_T_File_ConversionProtocol.Constraints.Add(FK_tabStoreProperties_tabStoreCashConversionProtoCol)
        FK_tabStoreProperties_tabStoreCashConversionProtoCol.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreCashConversionProtoCol.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreCashConversionProtoCol.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreMissingFiles As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreMissingFiles = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreMissingFiles", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreMissingFiles.StoreIDColumn})
        Me.tabletabStoreMissingFiles.Constraints.Add(FK_tabStoreProperties_tabStoreMissingFiles)
        FK_tabStoreProperties_tabStoreMissingFiles.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreMissingFiles.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreMissingFiles.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreCashProperties As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreCashProperties = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreCashProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingProperties.StoreIDColumn})
        Me.tabletabStoreCashAccountingProperties.Constraints.Add(FK_tabStoreProperties_tabStoreCashProperties)
        FK_tabStoreProperties_tabStoreCashProperties.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreCashProperties.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreCashProperties.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingProperties.StoreIDColumn})
        Me.tabletabStoreZalbeViaAccountingProperties.Constraints.Add(FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties)
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.ForeignKeyConstraint
        
        FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.ForeignKeyConstraint("FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabAccountingValueTypes.AccountingValueTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingValueTypeIDColumn})
        Me.tabletabStoreZalbeViaAccountingTranscodes.Constraints.Add(FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes)
        FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.StoreIDColumn})
        Me.tabletabStoreZalbeViaAccountingTranscodes.Constraints.Add(FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes)
        FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes As Global.System.Data.ForeignKeyConstraint
        
        FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.ForeignKeyConstraint("FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabVATTypes.VATTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.VATTypeIDColumn})
        Me.tabletabStoreZalbeViaAccountingTranscodes.Constraints.Add(FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes)
        FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreZalbeViaConverterLog As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreZalbeViaConverterLog = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreZalbeViaConverterLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaImportLog.StoreIDColumn})
        Me.tabletabStoreZalbeViaImportLog.Constraints.Add(FK_tabStoreProperties_tabStoreZalbeViaConverterLog)
        FK_tabStoreProperties_tabStoreZalbeViaConverterLog.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaConverterLog.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaConverterLog.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaInvoiceConversionProtocol.StoreIDColumn})
        Me.tabletabStoreZalbeViaInvoiceConversionProtocol.Constraints.Add(FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol)
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreCashAccountingExportLog As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreCashAccountingExportLog = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreCashAccountingExportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingExportLog.StoreIDColumn})
        Me.tabletabStoreCashAccountingExportLog.Constraints.Add(FK_tabStoreProperties_tabStoreCashAccountingExportLog)
        FK_tabStoreProperties_tabStoreCashAccountingExportLog.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreCashAccountingExportLog.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreCashAccountingExportLog.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreZalbeViaExportLog As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreZalbeViaExportLog = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreZalbeViaExportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaExportLog.StoreIDColumn})
        Me.tabletabStoreZalbeViaExportLog.Constraints.Add(FK_tabStoreProperties_tabStoreZalbeViaExportLog)
        FK_tabStoreProperties_tabStoreZalbeViaExportLog.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaExportLog.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaExportLog.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaInvoiceImportProtocol.StoreIDColumn})
        Me.tabletabStoreZalbeViaInvoiceImportProtocol.Constraints.Add(FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol)
        FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol.UpdateRule = Global.System.Data.Rule.Cascade
        Dim tabStoreProperties_tabStoreCashAccountingKeyCodes As Global.System.Data.ForeignKeyConstraint
        
        tabStoreProperties_tabStoreCashAccountingKeyCodes = New Global.System.Data.ForeignKeyConstraint("tabStoreProperties_tabStoreCashAccountingKeyCodes", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingKeyCodes.StoreIDColumn})
        Me.tabletabStoreCashAccountingKeyCodes.Constraints.Add(tabStoreProperties_tabStoreCashAccountingKeyCodes)
        tabStoreProperties_tabStoreCashAccountingKeyCodes.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        tabStoreProperties_tabStoreCashAccountingKeyCodes.DeleteRule = Global.System.Data.Rule.Cascade
        tabStoreProperties_tabStoreCashAccountingKeyCodes.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreGlobalCallLog As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreGlobalCallLog = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreGlobalCallLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreGlobalCallLog.StoreIDColumn})
        Me.tabletabStoreGlobalCallLog.Constraints.Add(FK_tabStoreProperties_tabStoreGlobalCallLog)
        FK_tabStoreProperties_tabStoreGlobalCallLog.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreGlobalCallLog.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreGlobalCallLog.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping = New Global.System.Data.ForeignKeyConstraint("FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping", New Global.System.Data.DataColumn() {Me.tabletab_A_FileRecordTypes.A_FileRecordTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWagePettyMapping.A_FileRecordTypeIDColumn})
        Me.tabletabStoreWagePettyMapping.Constraints.Add(FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping)
        FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping", New Global.System.Data.DataColumn() {Me.tabletabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWagePettyMapping.L_FilePaymentTypeIDColumn})
        Me.tabletabStoreWagePettyMapping.Constraints.Add(FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping)
        FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreWagePettyMapping As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreWagePettyMapping = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreWagePettyMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWagePettyMapping.StoreIDColumn})
        Me.tabletabStoreWagePettyMapping.Constraints.Add(FK_tabStoreProperties_tabStoreWagePettyMapping)
        FK_tabStoreProperties_tabStoreWagePettyMapping.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreWagePettyMapping.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreWagePettyMapping.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStore_L_File_PaymentTypes_tabStore_L_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStore_L_File_PaymentTypes_tabStore_L_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStore_L_File_PaymentTypes_tabStore_L_File", New Global.System.Data.DataColumn() {Me.tabletabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_L_File.L_FilePaymentTypeIDColumn})
        Me.tabletabStore_L_File.Constraints.Add(FK_tabStore_L_File_PaymentTypes_tabStore_L_File)
        FK_tabStore_L_File_PaymentTypes_tabStore_L_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStore_L_File_PaymentTypes_tabStore_L_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStore_L_File_PaymentTypes_tabStore_L_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStore_L_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStore_L_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStore_L_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_L_File.StoreIDColumn})
        Me.tabletabStore_L_File.Constraints.Add(FK_tabStoreProperties_tabStore_L_File)
        FK_tabStoreProperties_tabStore_L_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStore_L_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStore_L_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStore_R_File_PaymentTypes_tabStore_R_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStore_R_File_PaymentTypes_tabStore_R_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStore_R_File_PaymentTypes_tabStore_R_File", New Global.System.Data.DataColumn() {Me.tabletabStore_R_FilePaymentTypes.R_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_R_File.R_FilePaymentTypeIDColumn})
        Me.tabletabStore_R_File.Constraints.Add(FK_tabStore_R_File_PaymentTypes_tabStore_R_File)
        FK_tabStore_R_File_PaymentTypes_tabStore_R_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStore_R_File_PaymentTypes_tabStore_R_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStore_R_File_PaymentTypes_tabStore_R_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStore_R_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStore_R_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStore_R_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_R_File.StoreIDColumn})
        Me.tabletabStore_R_File.Constraints.Add(FK_tabStoreProperties_tabStore_R_File)
        FK_tabStoreProperties_tabStore_R_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStore_R_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStore_R_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tab_D_T_FileFields_tabStore_D_T_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tab_D_T_FileFields_tabStore_D_T_File = New Global.System.Data.ForeignKeyConstraint("FK_tab_D_T_FileFields_tabStore_D_T_File", New Global.System.Data.DataColumn() {Me.tabletab_D_T_FileFields.D_T_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_D_T_File.D_T_FileFieldIDColumn})
        Me.tabletabStore_D_T_File.Constraints.Add(FK_tab_D_T_FileFields_tabStore_D_T_File)
        FK_tab_D_T_FileFields_tabStore_D_T_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tab_D_T_FileFields_tabStore_D_T_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tab_D_T_FileFields_tabStore_D_T_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStore_T_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStore_T_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStore_T_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_D_T_File.StoreIDColumn})
        Me.tabletabStore_D_T_File.Constraints.Add(FK_tabStoreProperties_tabStore_T_File)
        FK_tabStoreProperties_tabStore_T_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStore_T_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStore_T_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStore_N_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStore_N_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStore_N_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_N_File.StoreIDColumn})
        Me.tabletabStore_N_File.Constraints.Add(FK_tabStoreProperties_tabStore_N_File)
        FK_tabStoreProperties_tabStore_N_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStore_N_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStore_N_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabModesOfEmployment_tabStore_N_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabModesOfEmployment_tabStore_N_File = New Global.System.Data.ForeignKeyConstraint("FK_tabModesOfEmployment_tabStore_N_File", New Global.System.Data.DataColumn() {Me.tabletabModesOfEmployment.ModeOfEmploymentIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_N_File.ModeOfEmploymentIDColumn})
        Me.tabletabStore_N_File.Constraints.Add(FK_tabModesOfEmployment_tabStore_N_File)
        FK_tabModesOfEmployment_tabStore_N_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabModesOfEmployment_tabStore_N_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabModesOfEmployment_tabStore_N_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tab_A_FileRecordTypes_tabStore_A_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tab_A_FileRecordTypes_tabStore_A_File = New Global.System.Data.ForeignKeyConstraint("FK_tab_A_FileRecordTypes_tabStore_A_File", New Global.System.Data.DataColumn() {Me.tabletab_A_FileRecordTypes.RecordTypeColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_A_File.RecordTypeColumn})
        Me.tabletabStore_A_File.Constraints.Add(FK_tab_A_FileRecordTypes_tabStore_A_File)
        FK_tab_A_FileRecordTypes_tabStore_A_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tab_A_FileRecordTypes_tabStore_A_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tab_A_FileRecordTypes_tabStore_A_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStore_A_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStore_A_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStore_A_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_A_File.StoreIDColumn})
        Me.tabletabStore_A_File.Constraints.Add(FK_tabStoreProperties_tabStore_A_File)
        FK_tabStoreProperties_tabStore_A_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStore_A_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStore_A_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStoreCashAccountingFields As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStoreCashAccountingFields = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.StoreIDColumn})
        Me.tabletabStoreCashAccountingFields.Constraints.Add(FK_tabStoreProperties_tabStoreCashAccountingFields)
        FK_tabStoreProperties_tabStoreCashAccountingFields.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStoreCashAccountingFields.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStoreCashAccountingFields.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields = New Global.System.Data.ForeignKeyConstraint("FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletabStore_R_FilePaymentTypes.R_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.R_FilePaymentTypeIDColumn})
        Me.tabletabStoreCashAccountingFields.Constraints.Add(FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields)
        FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields = New Global.System.Data.ForeignKeyConstraint("FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.L_FilePaymentTypeIDColumn})
        Me.tabletabStoreCashAccountingFields.Constraints.Add(FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields)
        FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields As Global.System.Data.ForeignKeyConstraint
        
        FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields = New Global.System.Data.ForeignKeyConstraint("FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletab_A_FileRecordTypes.A_FileRecordTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.A_FileRecordTypeIDColumn})
        Me.tabletabStoreCashAccountingFields.Constraints.Add(FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields)
        FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabStore_K_File As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabStore_K_File = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabStore_K_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_K_File.StoreIDColumn})
        Me.tabletabStore_K_File.Constraints.Add(FK_tabStoreProperties_tabStore_K_File)
        FK_tabStoreProperties_tabStore_K_File.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabStore_K_File.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabStore_K_File.UpdateRule = Global.System.Data.Rule.Cascade
        Dim FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods As Global.System.Data.ForeignKeyConstraint
        
        FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods = New Global.System.Data.ForeignKeyConstraint("FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabbStoreCoworkersLastAbsencePeriods.StoreIDColumn})
        Me.tabletabbStoreCoworkersLastAbsencePeriods.Constraints.Add(FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods)
        FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods.DeleteRule = Global.System.Data.Rule.Cascade
        FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_tabStoreProperties_tabToshibaTectImportLog = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabToshibaTectImportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreToshibaTecImportLog.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabToshibaTectImportLog)
        Me.relationFK_tabStoreWageProperties_tabStorePersNoMapping = New Global.System.Data.DataRelation("FK_tabStoreWageProperties_tabStorePersNoMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStorePersNoMapping.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreWageProperties_tabStorePersNoMapping)
        Me.relationFK_tabStoreProperties_tabStoreWageProperties = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWageProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageProperties.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWageProperties)
        Me.relationFK_tabStoreProperties_tabStoreWageTemplates = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWageTemplates", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWageTemplates)
        Me.relationFK_tabWageTypes_tabStoreWageTemplates = New Global.System.Data.DataRelation("FK_tabWageTypes_tabStoreWageTemplates", New Global.System.Data.DataColumn() {Me.tableTabWageTypes.WageTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabWageTypes_tabStoreWageTemplates)
        Me.relationFK_tabToshibaTecWageFields_tabStoreWorkData = New Global.System.Data.DataRelation("FK_tabToshibaTecWageFields_tabStoreWorkData", New Global.System.Data.DataColumn() {Me.tabletab_P_FileFields.P_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_P_File.P_FileFieldIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabToshibaTecWageFields_tabStoreWorkData)
        Me.relationFK_tabStoreProperties_tabStoreWorkData = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWorkData", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_P_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWorkData)
        Me.relationFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping = New Global.System.Data.DataRelation("FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping", New Global.System.Data.DataColumn() {Me.tabletab_P_FileFields.P_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplate_P_FileFieldsMapping.P_FileFieldIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping)
        Me.relationFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping = New Global.System.Data.DataRelation("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTemplateIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplateIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping)
        Me.relationFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplate_P_FileFieldsMapping.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping)
        Me.relationFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping)
        Me.relationFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping = New Global.System.Data.DataRelation("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping", New Global.System.Data.DataColumn() {Me.tabletabModesOfEmployment.ModeOfEmploymentIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.ModeOfEmploymentIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping)
        Me.relationFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping = New Global.System.Data.DataRelation("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTemplateIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping)
        Me.relationFK_tabStoreProperties_tabStoreWorkDataConversionProtoCol = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_P_File_ConversionProtocol.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWorkDataConversionProtoCol)
        Me.relationFK_tabStoreProperties_tabWageDataTemplateColumnMapping = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabWageDataTemplateColumnMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageDataTemplateColumnMapping.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabWageDataTemplateColumnMapping)
        Me.relationFK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping = New Global.System.Data.DataRelation("FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreWageTemplates.WageTemplateIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageDataTemplateColumnMapping.WageTemplateIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping)
        Me.relationFK_tabStoreProperties_tabStoreAccountingProperties = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreAccountingProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreAccountingProperties.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreAccountingProperties)
        Me.relationFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates = New Global.System.Data.DataRelation("FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates", New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.CashAccountingFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingTemplates.CashAccountingFieldIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates)
        Me.relationFK_tabStoreProperties_tabStoreCashAccountingTemplates = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreCashAccountingTemplates", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingTemplates.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreCashAccountingTemplates)
        Me.relationFK_tabStoreProperties_tabStoreCashConversionProtoCol = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreCashConversionProtoCol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_D_T_File_ConversionProtocol.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreCashConversionProtoCol)
        Me.relationFK_tabStoreProperties_tabStoreMissingFiles = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreMissingFiles", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreMissingFiles.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreMissingFiles)
        Me.relationFK_tabStoreProperties_tabStoreCashProperties = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreCashProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingProperties.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreCashProperties)
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingProperties.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties)
        Me.relationFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.DataRelation("FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabAccountingValueTypes.AccountingValueTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingValueTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes)
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes)
        Me.relationFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.DataRelation("FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabVATTypes.VATTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.VATTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes)
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaConverterLog = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreZalbeViaConverterLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaImportLog.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreZalbeViaConverterLog)
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaInvoiceConversionProtocol.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol)
        Me.relationFK_tabStoreProperties_tabStoreCashAccountingExportLog = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreCashAccountingExportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingExportLog.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreCashAccountingExportLog)
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaExportLog = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreZalbeViaExportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaExportLog.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreZalbeViaExportLog)
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaInvoiceImportProtocol.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol)
        Me.relationtabStoreProperties_tabStoreCashAccountingKeyCodes = New Global.System.Data.DataRelation("tabStoreProperties_tabStoreCashAccountingKeyCodes", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingKeyCodes.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationtabStoreProperties_tabStoreCashAccountingKeyCodes)
        Me.relationFK_tabStoreProperties_tabStoreGlobalCallLog = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreGlobalCallLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreGlobalCallLog.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreGlobalCallLog)
        Me.relationFK_tab_A_FileRecordTypes_tabStoreWagePettyMapping = New Global.System.Data.DataRelation("FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping", New Global.System.Data.DataColumn() {Me.tabletab_A_FileRecordTypes.A_FileRecordTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWagePettyMapping.A_FileRecordTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tab_A_FileRecordTypes_tabStoreWagePettyMapping)
        Me.relationFK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping = New Global.System.Data.DataRelation("FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping", New Global.System.Data.DataColumn() {Me.tabletabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWagePettyMapping.L_FilePaymentTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping)
        Me.relationFK_tabStoreProperties_tabStoreWagePettyMapping = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreWagePettyMapping", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWagePettyMapping.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreWagePettyMapping)
        Me.relationFK_tabStore_L_File_PaymentTypes_tabStore_L_File = New Global.System.Data.DataRelation("FK_tabStore_L_File_PaymentTypes_tabStore_L_File", New Global.System.Data.DataColumn() {Me.tabletabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_L_File.L_FilePaymentTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStore_L_File_PaymentTypes_tabStore_L_File)
        Me.relationFK_tabStoreProperties_tabStore_L_File = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStore_L_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_L_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStore_L_File)
        Me.relationFK_tabStore_R_File_PaymentTypes_tabStore_R_File = New Global.System.Data.DataRelation("FK_tabStore_R_File_PaymentTypes_tabStore_R_File", New Global.System.Data.DataColumn() {Me.tabletabStore_R_FilePaymentTypes.R_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_R_File.R_FilePaymentTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStore_R_File_PaymentTypes_tabStore_R_File)
        Me.relationFK_tabStoreProperties_tabStore_R_File = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStore_R_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_R_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStore_R_File)
        Me.relationFK_tab_D_T_FileFields_tabStore_D_T_File = New Global.System.Data.DataRelation("FK_tab_D_T_FileFields_tabStore_D_T_File", New Global.System.Data.DataColumn() {Me.tabletab_D_T_FileFields.D_T_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_D_T_File.D_T_FileFieldIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tab_D_T_FileFields_tabStore_D_T_File)
        Me.relationFK_tabStoreProperties_tabStore_T_File = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStore_T_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_D_T_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStore_T_File)
        Me.relationFK_tabStoreProperties_tabStore_N_File = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStore_N_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_N_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStore_N_File)
        Me.relationFK_tabModesOfEmployment_tabStore_N_File = New Global.System.Data.DataRelation("FK_tabModesOfEmployment_tabStore_N_File", New Global.System.Data.DataColumn() {Me.tabletabModesOfEmployment.ModeOfEmploymentIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_N_File.ModeOfEmploymentIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabModesOfEmployment_tabStore_N_File)
        Me.relationFK_tab_A_FileRecordTypes_tabStore_A_File = New Global.System.Data.DataRelation("FK_tab_A_FileRecordTypes_tabStore_A_File", New Global.System.Data.DataColumn() {Me.tabletab_A_FileRecordTypes.RecordTypeColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_A_File.RecordTypeColumn}, false)
        Me.Relations.Add(Me.relationFK_tab_A_FileRecordTypes_tabStore_A_File)
        Me.relationFK_tabStoreProperties_tabStore_A_File = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStore_A_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_A_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStore_A_File)
        Me.relationFK_tabStoreProperties_tabStoreCashAccountingFields = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStoreCashAccountingFields)
        Me.relationFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields = New Global.System.Data.DataRelation("FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletabStore_R_FilePaymentTypes.R_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.R_FilePaymentTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields)
        Me.relationFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields = New Global.System.Data.DataRelation("FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.L_FilePaymentTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields)
        Me.relationFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields = New Global.System.Data.DataRelation("FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletab_A_FileRecordTypes.A_FileRecordTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.A_FileRecordTypeIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields)
        Me.relationFK_tabStoreProperties_tabStore_K_File = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabStore_K_File", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStore_K_File.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabStore_K_File)
        Me.relationFK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods = New Global.System.Data.DataRelation("FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabbStoreCoworkersLastAbsencePeriods.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods)
        Me.relationtabStoreProperties_tabStoreWageExportLog = New Global.System.Data.DataRelation("tabStoreProperties_tabStoreWageExportLog", New Global.System.Data.DataColumn() {Me.tabletabStoreProperties.StoreIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreWageExportLog.StoreIDColumn}, false)
        Me.Relations.Add(Me.relationtabStoreProperties_tabStoreWageExportLog)
        Me.relationtabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes = New Global.System.Data.DataRelation("tabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes", New Global.System.Data.DataColumn() {Me.tabletabBookingAmountTypes.BookingAmountTypeIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreZalbeViaAccountingTranscodes.BookingAmountTypeIDColumn}, false)
        Me.Relations.Add(Me.relationtabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes)
        Me.relationtab_D_T_FileFields_tabStoreCashAccountingFields = New Global.System.Data.DataRelation("tab_D_T_FileFields_tabStoreCashAccountingFields", New Global.System.Data.DataColumn() {Me.tabletab_D_T_FileFields.D_T_FileFieldIDColumn}, New Global.System.Data.DataColumn() {Me.tabletabStoreCashAccountingFields.D_T_FileFieldIDColumn}, false)
        Me.Relations.Add(Me.relationtab_D_T_FileFields_tabStoreCashAccountingFields)
    End Sub
    
End Class
