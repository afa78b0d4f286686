Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabWageSystemsRowChangeEventHandler(ByVal sender As Object, ByVal e As tabWageSystemsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tab_P_FileFieldsRowChangeEventHandler(ByVal sender As Object, ByVal e As tab_P_FileFieldsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabWageSecondFactorFieldsRowChangeEventHandler(ByVal sender As Object, ByVal e As tabWageSecondFactorFieldsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabStore_P_FileRowChangeEventHandler(ByVal sender As Object, ByVal e As tabStore_P_FileRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabStore_P_File_ConversionProtocolRowChangeEventHandler(ByVal sender As Object, ByVal e As tabStore_P_File_ConversionProtocolRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tab_A_FileRecordTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As tab_A_FileRecordTypesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tab_D_T_FileFieldsRowChangeEventHandler(ByVal sender As Object, ByVal e As tab_D_T_FileFieldsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabVATTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As tabVATTypesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabStore_R_FileRowChangeEventHandler(ByVal sender As Object, ByVal e As tabStore_R_FileRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabStore_R_FilePaymentTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As tabStore_R_FilePaymentTypesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub tabbStoreCoworkersLastAbsencePeriodsRowChangeEventHandler(ByVal sender As Object, ByVal e As tabbStoreCoworkersLastAbsencePeriodsRowChangeEvent)
    
End Class
