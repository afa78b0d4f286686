Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletabStoreToshibaTecImportLog = CType(MyBase.Tables("tabStoreToshibaTecImportLog"),tabStoreToshibaTecImportLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreToshibaTecImportLog) Is Nothing) Then
                Me.tabletabStoreToshibaTecImportLog.InitVars
            End If
        End If
        Me.tabletabDataBaseVersion = CType(MyBase.Tables("tabDataBaseVersion"),tabDataBaseVersionDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabDataBaseVersion) Is Nothing) Then
                Me.tabletabDataBaseVersion.InitVars
            End If
        End If
        Me.tabletabStoreProperties = CType(MyBase.Tables("tabStoreProperties"),tabStorePropertiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreProperties) Is Nothing) Then
                Me.tabletabStoreProperties.InitVars
            End If
        End If
        Me.tabletabGeneralOptions = CType(MyBase.Tables("tabGeneralOptions"),tabGeneralOptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabGeneralOptions) Is Nothing) Then
                Me.tabletabGeneralOptions.InitVars
            End If
        End If
        Me.tabletabAccountingSystems = CType(MyBase.Tables("tabAccountingSystems"),tabAccountingSystemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabAccountingSystems) Is Nothing) Then
                Me.tabletabAccountingSystems.InitVars
            End If
        End If
        Me.tabletabWageSystems = CType(MyBase.Tables("tabWageSystems"),tabWageSystemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabWageSystems) Is Nothing) Then
                Me.tabletabWageSystems.InitVars
            End If
        End If
        Me.tabletabStorePersNoMapping = CType(MyBase.Tables("tabStorePersNoMapping"),tabStorePersNoMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStorePersNoMapping) Is Nothing) Then
                Me.tabletabStorePersNoMapping.InitVars
            End If
        End If
        Me.tabletab_P_FileFields = CType(MyBase.Tables("tab_P_FileFields"),tab_P_FileFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_P_FileFields) Is Nothing) Then
                Me.tabletab_P_FileFields.InitVars
            End If
        End If
        Me.tabletabDataSupportTypes = CType(MyBase.Tables("tabDataSupportTypes"),tabDataSupportTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabDataSupportTypes) Is Nothing) Then
                Me.tabletabDataSupportTypes.InitVars
            End If
        End If
        Me.tabletabStoreWageProperties = CType(MyBase.Tables("tabStoreWageProperties"),tabStoreWagePropertiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWageProperties) Is Nothing) Then
                Me.tabletabStoreWageProperties.InitVars
            End If
        End If
        Me.tabletabStoreWageTemplates = CType(MyBase.Tables("tabStoreWageTemplates"),tabStoreWageTemplatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWageTemplates) Is Nothing) Then
                Me.tabletabStoreWageTemplates.InitVars
            End If
        End If
        Me.tabletabPersNoMappingModes = CType(MyBase.Tables("tabPersNoMappingModes"),tabPersNoMappingModesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabPersNoMappingModes) Is Nothing) Then
                Me.tabletabPersNoMappingModes.InitVars
            End If
        End If
        Me.tabletabWageSecondFactorFields = CType(MyBase.Tables("tabWageSecondFactorFields"),tabWageSecondFactorFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabWageSecondFactorFields) Is Nothing) Then
                Me.tabletabWageSecondFactorFields.InitVars
            End If
        End If
        Me.tabletabStore_P_File = CType(MyBase.Tables("tabStore_P_File"),tabStore_P_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_P_File) Is Nothing) Then
                Me.tabletabStore_P_File.InitVars
            End If
        End If
        Me.tabletabModesOfEmployment = CType(MyBase.Tables("tabModesOfEmployment"),tabModesOfEmploymentDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabModesOfEmployment) Is Nothing) Then
                Me.tabletabModesOfEmployment.InitVars
            End If
        End If
        Me.tabletabStoreWageTemplate_P_FileFieldsMapping = CType(MyBase.Tables("tabStoreWageTemplate_P_FileFieldsMapping"),tabStoreWageTemplate_P_FileFieldsMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWageTemplate_P_FileFieldsMapping) Is Nothing) Then
                Me.tabletabStoreWageTemplate_P_FileFieldsMapping.InitVars
            End If
        End If
        Me.tabletabStoreWageTemplatesModeOfEmploymentMapping = CType(MyBase.Tables("tabStoreWageTemplatesModeOfEmploymentMapping"),tabStoreWageTemplatesModeOfEmploymentMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWageTemplatesModeOfEmploymentMapping) Is Nothing) Then
                Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.InitVars
            End If
        End If
        Me.tabletabStore_P_File_ConversionProtocol = CType(MyBase.Tables("tabStore_P_File_ConversionProtocol"),tabStore_P_File_ConversionProtocolDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_P_File_ConversionProtocol) Is Nothing) Then
                Me.tabletabStore_P_File_ConversionProtocol.InitVars
            End If
        End If
        Me.tabletabStoreWageDataTemplateColumnMapping = CType(MyBase.Tables("tabStoreWageDataTemplateColumnMapping"),tabStoreWageDataTemplateColumnMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWageDataTemplateColumnMapping) Is Nothing) Then
                Me.tabletabStoreWageDataTemplateColumnMapping.InitVars
            End If
        End If
        Me.tabletab_A_FileRecordTypes = CType(MyBase.Tables("tab_A_FileRecordTypes"),tab_A_FileRecordTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_A_FileRecordTypes) Is Nothing) Then
                Me.tabletab_A_FileRecordTypes.InitVars
            End If
        End If
        Me.tabletabStoreAccountingProperties = CType(MyBase.Tables("tabStoreAccountingProperties"),tabStoreAccountingPropertiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreAccountingProperties) Is Nothing) Then
                Me.tabletabStoreAccountingProperties.InitVars
            End If
        End If
        Me.tabletabStoreCashAccountingTemplates = CType(MyBase.Tables("tabStoreCashAccountingTemplates"),tabStoreCashAccountingTemplatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreCashAccountingTemplates) Is Nothing) Then
                Me.tabletabStoreCashAccountingTemplates.InitVars
            End If
        End If
        Me.tabletab_D_T_FileFields = CType(MyBase.Tables("tab_D_T_FileFields"),tab_D_T_FileFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletab_D_T_FileFields) Is Nothing) Then
                Me.tabletab_D_T_FileFields.InitVars
            End If
        End If
        Me.tabletabStore_D_T_File_ConversionProtocol = CType(MyBase.Tables("tabStore_D_T_File_ConversionProtocol"),tabStore_D_T_File_ConversionProtocolDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_D_T_File_ConversionProtocol) Is Nothing) Then
                Me.tabletabStore_D_T_File_ConversionProtocol.InitVars
            End If
        End If
        Me.tabletabStoreMissingFiles = CType(MyBase.Tables("tabStoreMissingFiles"),tabStoreMissingFilesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreMissingFiles) Is Nothing) Then
                Me.tabletabStoreMissingFiles.InitVars
            End If
        End If
        Me.tabletabStoreCashAccountingProperties = CType(MyBase.Tables("tabStoreCashAccountingProperties"),tabStoreCashAccountingPropertiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreCashAccountingProperties) Is Nothing) Then
                Me.tabletabStoreCashAccountingProperties.InitVars
            End If
        End If
        Me.tabletabStoreZalbeViaAccountingProperties = CType(MyBase.Tables("tabStoreZalbeViaAccountingProperties"),tabStoreZalbeViaAccountingPropertiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreZalbeViaAccountingProperties) Is Nothing) Then
                Me.tabletabStoreZalbeViaAccountingProperties.InitVars
            End If
        End If
        Me.tabletabStoreZalbeViaAccountingTranscodes = CType(MyBase.Tables("tabStoreZalbeViaAccountingTranscodes"),tabStoreZalbeViaAccountingTranscodesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreZalbeViaAccountingTranscodes) Is Nothing) Then
                Me.tabletabStoreZalbeViaAccountingTranscodes.InitVars
            End If
        End If
        Me.tabletabStoreZalbeViaImportLog = CType(MyBase.Tables("tabStoreZalbeViaImportLog"),tabStoreZalbeViaImportLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreZalbeViaImportLog) Is Nothing) Then
                Me.tabletabStoreZalbeViaImportLog.InitVars
            End If
        End If
        Me.tabletabVATTypes = CType(MyBase.Tables("tabVATTypes"),tabVATTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabVATTypes) Is Nothing) Then
                Me.tabletabVATTypes.InitVars
            End If
        End If
        Me.tabletabStoreZalbeViaInvoiceConversionProtocol = CType(MyBase.Tables("tabStoreZalbeViaInvoiceConversionProtocol"),tabStoreZalbeViaInvoiceConversionProtocolDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreZalbeViaInvoiceConversionProtocol) Is Nothing) Then
                Me.tabletabStoreZalbeViaInvoiceConversionProtocol.InitVars
            End If
        End If
        Me.tabletabStoreCashAccountingExportLog = CType(MyBase.Tables("tabStoreCashAccountingExportLog"),tabStoreCashAccountingExportLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreCashAccountingExportLog) Is Nothing) Then
                Me.tabletabStoreCashAccountingExportLog.InitVars
            End If
        End If
        Me.tabletabStoreWageExportLog = CType(MyBase.Tables("tabStoreWageExportLog"),tabStoreWageExportLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWageExportLog) Is Nothing) Then
                Me.tabletabStoreWageExportLog.InitVars
            End If
        End If
        Me.tabletabStoreZalbeViaExportLog = CType(MyBase.Tables("tabStoreZalbeViaExportLog"),tabStoreZalbeViaExportLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreZalbeViaExportLog) Is Nothing) Then
                Me.tabletabStoreZalbeViaExportLog.InitVars
            End If
        End If
        Me.tabletabBookingAmountTypes = CType(MyBase.Tables("tabBookingAmountTypes"),tabBookingAmountTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabBookingAmountTypes) Is Nothing) Then
                Me.tabletabBookingAmountTypes.InitVars
            End If
        End If
        Me.tabletabStoreZalbeViaInvoiceImportProtocol = CType(MyBase.Tables("tabStoreZalbeViaInvoiceImportProtocol"),tabStoreZalbeViaInvoiceImportProtocolDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreZalbeViaInvoiceImportProtocol) Is Nothing) Then
                Me.tabletabStoreZalbeViaInvoiceImportProtocol.InitVars
            End If
        End If
        Me.tabletabStoreCashAccountingKeyCodes = CType(MyBase.Tables("tabStoreCashAccountingKeyCodes"),tabStoreCashAccountingKeyCodesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreCashAccountingKeyCodes) Is Nothing) Then
                Me.tabletabStoreCashAccountingKeyCodes.InitVars
            End If
        End If
        Me.tableTabWageTypes = CType(MyBase.Tables("tabWageTypes"),TabWageTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabWageTypes) Is Nothing) Then
                Me.tableTabWageTypes.InitVars
            End If
        End If
        Me.tabletabStoreGlobalCallLog = CType(MyBase.Tables("tabStoreGlobalCallLog"),tabStoreGlobalCallLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreGlobalCallLog) Is Nothing) Then
                Me.tabletabStoreGlobalCallLog.InitVars
            End If
        End If
        Me.tabletabStoreWagePettyMapping = CType(MyBase.Tables("tabStoreWagePettyMapping"),tabStoreWagePettyMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreWagePettyMapping) Is Nothing) Then
                Me.tabletabStoreWagePettyMapping.InitVars
            End If
        End If
        Me.tabletabStore_L_File = CType(MyBase.Tables("tabStore_L_File"),tabStore_L_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_L_File) Is Nothing) Then
                Me.tabletabStore_L_File.InitVars
            End If
        End If
        Me.tabletabStore_R_File = CType(MyBase.Tables("tabStore_R_File"),tabStore_R_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_R_File) Is Nothing) Then
                Me.tabletabStore_R_File.InitVars
            End If
        End If
        Me.tabletabStore_D_T_File = CType(MyBase.Tables("tabStore_D_T_File"),tabStore_D_T_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_D_T_File) Is Nothing) Then
                Me.tabletabStore_D_T_File.InitVars
            End If
        End If
        Me.tabletabStore_N_File = CType(MyBase.Tables("tabStore_N_File"),tabStore_N_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_N_File) Is Nothing) Then
                Me.tabletabStore_N_File.InitVars
            End If
        End If
        Me.tabletabStore_A_File = CType(MyBase.Tables("tabStore_A_File"),tabStore_A_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_A_File) Is Nothing) Then
                Me.tabletabStore_A_File.InitVars
            End If
        End If
        Me.tabletabStore_R_FilePaymentTypes = CType(MyBase.Tables("tabStore_R_FilePaymentTypes"),tabStore_R_FilePaymentTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_R_FilePaymentTypes) Is Nothing) Then
                Me.tabletabStore_R_FilePaymentTypes.InitVars
            End If
        End If
        Me.tabletabStore_L_FilePaymentTypes = CType(MyBase.Tables("tabStore_L_FilePaymentTypes"),tabStore_L_FilePaymentTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_L_FilePaymentTypes) Is Nothing) Then
                Me.tabletabStore_L_FilePaymentTypes.InitVars
            End If
        End If
        Me.tabletabStoreCashAccountingFields = CType(MyBase.Tables("tabStoreCashAccountingFields"),tabStoreCashAccountingFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreCashAccountingFields) Is Nothing) Then
                Me.tabletabStoreCashAccountingFields.InitVars
            End If
        End If
        Me.tabletabStoreCashAccountingFieldList = CType(MyBase.Tables("tabStoreCashAccountingFieldList"),tabStoreCashAccountingFieldListDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStoreCashAccountingFieldList) Is Nothing) Then
                Me.tabletabStoreCashAccountingFieldList.InitVars
            End If
        End If
        Me.tabletabStore_K_File = CType(MyBase.Tables("tabStore_K_File"),tabStore_K_FileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabStore_K_File) Is Nothing) Then
                Me.tabletabStore_K_File.InitVars
            End If
        End If
        Me.tabletabAccountingValueTypes = CType(MyBase.Tables("tabAccountingValueTypes"),tabAccountingValueTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabAccountingValueTypes) Is Nothing) Then
                Me.tabletabAccountingValueTypes.InitVars
            End If
        End If
        Me.tabletabbStoreCoworkersLastAbsencePeriods = CType(MyBase.Tables("tabbStoreCoworkersLastAbsencePeriods"),tabbStoreCoworkersLastAbsencePeriodsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabbStoreCoworkersLastAbsencePeriods) Is Nothing) Then
                Me.tabletabbStoreCoworkersLastAbsencePeriods.InitVars
            End If
        End If
        Me.tabletabCurrentAccountingExportFormats = CType(MyBase.Tables("tabCurrentAccountingExportFormats"),tabCurrentAccountingExportFormatsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabCurrentAccountingExportFormats) Is Nothing) Then
                Me.tabletabCurrentAccountingExportFormats.InitVars
            End If
        End If
        Me.tabletabProxyTypes = CType(MyBase.Tables("tabProxyTypes"),tabProxyTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletabProxyTypes) Is Nothing) Then
                Me.tabletabProxyTypes.InitVars
            End If
        End If
        Me.relationFK_tabStoreProperties_tabToshibaTectImportLog = Me.Relations("FK_tabStoreProperties_tabToshibaTectImportLog")
        Me.relationFK_tabStoreWageProperties_tabStorePersNoMapping = Me.Relations("FK_tabStoreWageProperties_tabStorePersNoMapping")
        Me.relationFK_tabStoreProperties_tabStoreWageProperties = Me.Relations("FK_tabStoreProperties_tabStoreWageProperties")
        Me.relationFK_tabStoreProperties_tabStoreWageTemplates = Me.Relations("FK_tabStoreProperties_tabStoreWageTemplates")
        Me.relationFK_tabWageTypes_tabStoreWageTemplates = Me.Relations("FK_tabWageTypes_tabStoreWageTemplates")
        Me.relationFK_tabToshibaTecWageFields_tabStoreWorkData = Me.Relations("FK_tabToshibaTecWageFields_tabStoreWorkData")
        Me.relationFK_tabStoreProperties_tabStoreWorkData = Me.Relations("FK_tabStoreProperties_tabStoreWorkData")
        Me.relationFK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping = Me.Relations("FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping")
        Me.relationFK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping = Me.Relations("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping")
        Me.relationFK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping = Me.Relations("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping")
        Me.relationFK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping = Me.Relations("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping")
        Me.relationFK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping = Me.Relations("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping")
        Me.relationFK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping = Me.Relations("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping")
        Me.relationFK_tabStoreProperties_tabStoreWorkDataConversionProtoCol = Me.Relations("FK_tabStoreProperties_tabStoreWorkDataConversionProtoCol")
        Me.relationFK_tabStoreProperties_tabWageDataTemplateColumnMapping = Me.Relations("FK_tabStoreProperties_tabWageDataTemplateColumnMapping")
        Me.relationFK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping = Me.Relations("FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping")
        Me.relationFK_tabStoreProperties_tabStoreAccountingProperties = Me.Relations("FK_tabStoreProperties_tabStoreAccountingProperties")
        Me.relationFK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates = Me.Relations("FK_tabStoreCashAccountingFields_tabStoreCashAccountingTemplates")
        Me.relationFK_tabStoreProperties_tabStoreCashAccountingTemplates = Me.Relations("FK_tabStoreProperties_tabStoreCashAccountingTemplates")
        Me.relationFK_tabStoreProperties_tabStoreCashConversionProtoCol = Me.Relations("FK_tabStoreProperties_tabStoreCashConversionProtoCol")
        Me.relationFK_tabStoreProperties_tabStoreMissingFiles = Me.Relations("FK_tabStoreProperties_tabStoreMissingFiles")
        Me.relationFK_tabStoreProperties_tabStoreCashProperties = Me.Relations("FK_tabStoreProperties_tabStoreCashProperties")
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProperties = Me.Relations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProperties")
        Me.relationFK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes = Me.Relations("FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes")
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes = Me.Relations("FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes")
        Me.relationFK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes = Me.Relations("FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes")
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaConverterLog = Me.Relations("FK_tabStoreProperties_tabStoreZalbeViaConverterLog")
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol = Me.Relations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol")
        Me.relationFK_tabStoreProperties_tabStoreCashAccountingExportLog = Me.Relations("FK_tabStoreProperties_tabStoreCashAccountingExportLog")
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaExportLog = Me.Relations("FK_tabStoreProperties_tabStoreZalbeViaExportLog")
        Me.relationFK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol = Me.Relations("FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol")
        Me.relationtabStoreProperties_tabStoreCashAccountingKeyCodes = Me.Relations("tabStoreProperties_tabStoreCashAccountingKeyCodes")
        Me.relationFK_tabStoreProperties_tabStoreGlobalCallLog = Me.Relations("FK_tabStoreProperties_tabStoreGlobalCallLog")
        Me.relationFK_tab_A_FileRecordTypes_tabStoreWagePettyMapping = Me.Relations("FK_tab_A_FileRecordTypes_tabStoreWagePettyMapping")
        Me.relationFK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping = Me.Relations("FK_tabStore_L_File_PaymentTypes_tabStoreWagePettyMapping")
        Me.relationFK_tabStoreProperties_tabStoreWagePettyMapping = Me.Relations("FK_tabStoreProperties_tabStoreWagePettyMapping")
        Me.relationFK_tabStore_L_File_PaymentTypes_tabStore_L_File = Me.Relations("FK_tabStore_L_File_PaymentTypes_tabStore_L_File")
        Me.relationFK_tabStoreProperties_tabStore_L_File = Me.Relations("FK_tabStoreProperties_tabStore_L_File")
        Me.relationFK_tabStore_R_File_PaymentTypes_tabStore_R_File = Me.Relations("FK_tabStore_R_File_PaymentTypes_tabStore_R_File")
        Me.relationFK_tabStoreProperties_tabStore_R_File = Me.Relations("FK_tabStoreProperties_tabStore_R_File")
        Me.relationFK_tab_D_T_FileFields_tabStore_D_T_File = Me.Relations("FK_tab_D_T_FileFields_tabStore_D_T_File")
        Me.relationFK_tabStoreProperties_tabStore_T_File = Me.Relations("FK_tabStoreProperties_tabStore_T_File")
        Me.relationFK_tabStoreProperties_tabStore_N_File = Me.Relations("FK_tabStoreProperties_tabStore_N_File")
        Me.relationFK_tabModesOfEmployment_tabStore_N_File = Me.Relations("FK_tabModesOfEmployment_tabStore_N_File")
        Me.relationFK_tab_A_FileRecordTypes_tabStore_A_File = Me.Relations("FK_tab_A_FileRecordTypes_tabStore_A_File")
        Me.relationFK_tabStoreProperties_tabStore_A_File = Me.Relations("FK_tabStoreProperties_tabStore_A_File")
        Me.relationFK_tabStoreProperties_tabStoreCashAccountingFields = Me.Relations("FK_tabStoreProperties_tabStoreCashAccountingFields")
        Me.relationFK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields = Me.Relations("FK_tabStore_R_File_PaymentTypes_tabStoreCashAccountingFields")
        Me.relationFK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields = Me.Relations("FK_tabStore_L_File_PaymentTypes_tabStoreCashAccountingFields")
        Me.relationFK_tab_A_FileRecordTypes_tabStoreCashAccountingFields = Me.Relations("FK_tab_A_FileRecordTypes_tabStoreCashAccountingFields")
        Me.relationFK_tabStoreProperties_tabStore_K_File = Me.Relations("FK_tabStoreProperties_tabStore_K_File")
        Me.relationFK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods = Me.Relations("FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods")
        Me.relationtabStoreProperties_tabStoreWageExportLog = Me.Relations("tabStoreProperties_tabStoreWageExportLog")
        Me.relationtabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes = Me.Relations("tabBookingAmountTypes_tabStoreZalbeViaAccountingTranscodes")
        Me.relationtab_D_T_FileFields_tabStoreCashAccountingFields = Me.Relations("tab_D_T_FileFields_tabStoreCashAccountingFields")
    End Sub
    
End Class
