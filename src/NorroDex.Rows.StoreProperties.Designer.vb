Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStorePropertiesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreCostCenter() As String
            Get
                If Me.IsStoreCostCenterNull = true Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreProperties.StoreCostCenterColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreProperties.StoreCostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostCenterCircleNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.CostCenterCircleNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCenterCircleNo' in table 'tabStoreProperties' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.CostCenterCircleNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreCostUnit() As String
            Get
                If Me.IsStoreCostUnitNull = true Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreProperties.StoreCostUnitColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreProperties.StoreCostUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreName() As String
            Get
                If Me.IsStoreNameNull = true Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreProperties.StoreNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreProperties.StoreNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.StoreNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreNo' in table 'tabStoreProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.StoreNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PeriodYear() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.PeriodYearColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodYear' in table 'tabStoreProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.PeriodYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PeriodMonth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.PeriodMonthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodMonth' in table 'tabStoreProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.PeriodMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreTelephone() As String
            Get
                If Me.IsStoreTelephoneNull = true Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreProperties.StoreTelephoneColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreProperties.StoreTelephoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GlobalCallAllowed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.GlobalCallAllowedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GlobalCallAllowed' in table 'tabStoreProperties' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.GlobalCallAllowedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WithoutWage() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.WithoutWageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WithoutWage' in table 'tabStoreProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.WithoutWageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WithOutCash() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreProperties.WithOutCashColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WithoutCash' in table 'tabStoreProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreProperties.WithOutCashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FFWINVersion() As String
            Get
                If Me.IsFFWINVersionNull = true Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreProperties.FFWINVersionColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreProperties.FFWINVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreProperties.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreCostCenterNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.StoreCostCenterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreCostCenterNull()
            Me(Me.tabletabStoreProperties.StoreCostCenterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostCenterCircleNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.CostCenterCircleNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostCenterCircleNoNull()
            Me(Me.tabletabStoreProperties.CostCenterCircleNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreCostUnitNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.StoreCostUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreCostUnitNull()
            Me(Me.tabletabStoreProperties.StoreCostUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.StoreNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreNameNull()
            Me(Me.tabletabStoreProperties.StoreNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.StoreNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreNoNull()
            Me(Me.tabletabStoreProperties.StoreNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodYearNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.PeriodYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodYearNull()
            Me(Me.tabletabStoreProperties.PeriodYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodMonthNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.PeriodMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodMonthNull()
            Me(Me.tabletabStoreProperties.PeriodMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreTelephoneNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.StoreTelephoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreTelephoneNull()
            Me(Me.tabletabStoreProperties.StoreTelephoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGlobalCallAllowedNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.GlobalCallAllowedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGlobalCallAllowedNull()
            Me(Me.tabletabStoreProperties.GlobalCallAllowedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWithoutWageNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.WithoutWageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWithoutWageNull()
            Me(Me.tabletabStoreProperties.WithoutWageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWithOutCashNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.WithOutCashColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWithOutCashNull()
            Me(Me.tabletabStoreProperties.WithOutCashColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFFWINVersionNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreProperties.FFWINVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFFWINVersionNull()
            Me(Me.tabletabStoreProperties.FFWINVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabbStoreCoworkersLastAbsencePeriodsRows() As tabbStoreCoworkersLastAbsencePeriodsRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods") Is Nothing) Then
                Return New tabbStoreCoworkersLastAbsencePeriodsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabbStoreCoworkersLastAbsencePeriods")),tabbStoreCoworkersLastAbsencePeriodsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_K_FileRows() As tabStore_K_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_K_File") Is Nothing) Then
                Return New tabStore_K_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_K_File")),tabStore_K_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreCashAccountingFieldsRows() As tabStoreCashAccountingFieldsRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashAccountingFields") Is Nothing) Then
                Return New tabStoreCashAccountingFieldsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashAccountingFields")),tabStoreCashAccountingFieldsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_A_FileRows() As tabStore_A_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_A_File") Is Nothing) Then
                Return New tabStore_A_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_A_File")),tabStore_A_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_N_FileRows() As tabStore_N_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_N_File") Is Nothing) Then
                Return New tabStore_N_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_N_File")),tabStore_N_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_D_T_FileRows() As tabStore_D_T_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_T_File") Is Nothing) Then
                Return New tabStore_D_T_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_T_File")),tabStore_D_T_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_R_FileRows() As tabStore_R_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_R_File") Is Nothing) Then
                Return New tabStore_R_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_R_File")),tabStore_R_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_L_FileRows() As tabStore_L_FileRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_L_File") Is Nothing) Then
                Return New tabStore_L_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStore_L_File")),tabStore_L_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWagePettyMappingRows() As tabStoreWagePettyMappingRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWagePettyMapping") Is Nothing) Then
                Return New tabStoreWagePettyMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreWagePettyMapping")),tabStoreWagePettyMappingRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreGlobalCallLogRows() As tabStoreGlobalCallLogRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreGlobalCallLog") Is Nothing) Then
                Return New tabStoreGlobalCallLogRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreGlobalCallLog")),tabStoreGlobalCallLogRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreCashAccountingKeyCodesRows() As tabStoreCashAccountingKeyCodesRow()
            If (Me.Table.ChildRelations("tabStoreProperties_tabStoreCashAccountingKeyCodes") Is Nothing) Then
                Return New tabStoreCashAccountingKeyCodesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tabStoreProperties_tabStoreCashAccountingKeyCodes")),tabStoreCashAccountingKeyCodesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreZalbeViaInvoiceImportProtocolRows() As tabStoreZalbeViaInvoiceImportProtocolRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol") Is Nothing) Then
                Return New tabStoreZalbeViaInvoiceImportProtocolRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaInvoiceImportProtocol")),tabStoreZalbeViaInvoiceImportProtocolRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreZalbeViaExportLogRows() As tabStoreZalbeViaExportLogRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaExportLog") Is Nothing) Then
                Return New tabStoreZalbeViaExportLogRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaExportLog")),tabStoreZalbeViaExportLogRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreCashAccountingExportLogRows() As tabStoreCashAccountingExportLogRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashAccountingExportLog") Is Nothing) Then
                Return New tabStoreCashAccountingExportLogRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreCashAccountingExportLog")),tabStoreCashAccountingExportLogRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreZalbeViaInvoiceConversionProtocolRows() As tabStoreZalbeViaInvoiceConversionProtocolRow()
            If (Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol") Is Nothing) Then
                Return New tabStoreZalbeViaInvoiceConversionProtocolRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProtocol")),tabStoreZalbeViaInvoiceConversionProtocolRow())
            End If
        End Function
    End Class
    
End Class
