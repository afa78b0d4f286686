Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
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
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub
    
End Class
