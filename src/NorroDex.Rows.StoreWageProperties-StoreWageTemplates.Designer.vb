Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreWagePropertiesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUseSalariedLimitNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageProperties.UseSalariedLimitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUseSalariedLimitNull()
            Me(Me.tabletabStoreWageProperties.UseSalariedLimitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIsInManualModeNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageProperties.IsInManualModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIsInManualModeNull()
            Me(Me.tabletabStoreWageProperties.IsInManualModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCashDifferenceTriggerAmountNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageProperties.CashDifferenceTriggerAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCashDifferenceTriggerAmountNull()
            Me(Me.tabletabStoreWageProperties.CashDifferenceTriggerAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCashDifferenceViaPettyCashNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageProperties.CashDifferenceViaPettyCashColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCashDifferenceViaPettyCashNull()
            Me(Me.tabletabStoreWageProperties.CashDifferenceViaPettyCashColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStoreWageTemplatesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreWageTemplates As tabStoreWageTemplatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreWageTemplates = CType(Me.Table,tabStoreWageTemplatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageTemplateID() As Integer
            Get
                Return CType(Me(Me.tabletabStoreWageTemplates.WageTemplateIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.WageTemplateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MainFactor() As String
            Get
                If Me.IsMainFactorNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageTemplates.MainFactorColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.MainFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BSNo() As String
            Get
                If Me.IsBSNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageTemplates.BSNoColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.BSNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChangeSign() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.ChangeSignColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeSign' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.ChangeSignColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NoCircleStart() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.NoCircleStartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoCircleStart' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.NoCircleStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NoCircleEnd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.NoCircleEndColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoCircleEnd' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.NoCircleEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValidFromEntryDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.ValidFromEntryDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValidFromEntryDate' in table 'tabStoreWageTemplates' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.ValidFromEntryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SecondFactor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.SecondFactorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondFactor' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.SecondFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChangeHoursToDays() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.ChangeHoursToDaysColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeHoursToDays' in table 'tabStoreWageTemplates' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.ChangeHoursToDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LANo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.LANoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LANo' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.LANoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModeOfEmploymentInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.ModeOfEmploymentInfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModeOfEmploymentInfo' in table 'tabStoreWageTemplates' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.ModeOfEmploymentInfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShowAs() As String
            Get
                If Me.IsShowAsNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageTemplates.ShowAsColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.ShowAsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NeedDate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.NeedDateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NeedDate' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.NeedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChangeDaysToHours() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.ChangeDaysToHoursColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeDaysToHours' in table 'tabStoreWageTemplates' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.ChangeDaysToHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BookNever() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.BookNeverColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookNever' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.BookNeverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.WageTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WageTypeID' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.WageTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsAbsenceTime() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.IsAbsenceTimeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsAbsenceTime' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.IsAbsenceTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BookWithoutCostcenter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.BookWithoutCostcenterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookWithoutCostCenter' in table 'tabStoreWageTemplates' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.BookWithoutCostcenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostCenter() As String
            Get
                If Me.IsCostCenterNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageTemplates.CostCenterColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.CostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostUnit() As String
            Get
                If Me.IsCostUnitNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageTemplates.CostUnitColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.CostUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SpecialWageExport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.SpecialWageExportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecialWageExport' in table 'tabStoreWageTemplates' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.SpecialWageExportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NotIn12_6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplates.NotIn12_6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotIn12_6' in table 'tabStoreWageTemplates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplates.NotIn12_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreWageTemplates")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreWageTemplates"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabWageTypesRow() As TabWageTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabWageTypes_tabStoreWageTemplates")),TabWageTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabWageTypes_tabStoreWageTemplates"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreWageTemplates.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMainFactorNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.MainFactorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMainFactorNull()
            Me(Me.tabletabStoreWageTemplates.MainFactorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBSNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.BSNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBSNoNull()
            Me(Me.tabletabStoreWageTemplates.BSNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChangeSignNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.ChangeSignColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChangeSignNull()
            Me(Me.tabletabStoreWageTemplates.ChangeSignColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNoCircleStartNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.NoCircleStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNoCircleStartNull()
            Me(Me.tabletabStoreWageTemplates.NoCircleStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNoCircleEndNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.NoCircleEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNoCircleEndNull()
            Me(Me.tabletabStoreWageTemplates.NoCircleEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValidFromEntryDateNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.ValidFromEntryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValidFromEntryDateNull()
            Me(Me.tabletabStoreWageTemplates.ValidFromEntryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSecondFactorNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.SecondFactorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSecondFactorNull()
            Me(Me.tabletabStoreWageTemplates.SecondFactorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChangeHoursToDaysNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.ChangeHoursToDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChangeHoursToDaysNull()
            Me(Me.tabletabStoreWageTemplates.ChangeHoursToDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLANoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.LANoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLANoNull()
            Me(Me.tabletabStoreWageTemplates.LANoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModeOfEmploymentInfoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplates.ModeOfEmploymentInfoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModeOfEmploymentInfoNull()
            Me(Me.tabletabStoreWageTemplates.ModeOfEmploymentInfoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
