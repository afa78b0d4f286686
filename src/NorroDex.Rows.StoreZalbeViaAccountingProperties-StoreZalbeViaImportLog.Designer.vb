Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreZalbeViaAccountingPropertiesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NextZalbeViaPaginNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingProperties.NextZalbeViaPaginNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextZalbeViaPaginNo' in table 'tabStoreZalbeViaAccountingPrope"& _ 
                            "rties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingProperties.NextZalbeViaPaginNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProp"& _ 
                            "erties")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingProp"& _ 
                            "erties"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportPathNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.ExportPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportPathNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.ExportPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsImportPathNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.ImportPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetImportPathNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.ImportPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsArchivePathNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.ArchivePathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetArchivePathNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.ArchivePathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreditorNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.CreditorNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreditorNoNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.CreditorNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBookDifferencesNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.BookDifferencesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBookDifferencesNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.BookDifferencesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTransCodeAlwaysNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.TransCodeAlwaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTransCodeAlwaysNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.TransCodeAlwaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBookAlwaysNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.BookAlwaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBookAlwaysNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.BookAlwaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportWithDocumentsNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.ExportWithDocumentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportWithDocumentsNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.ExportWithDocumentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsClearingAccountNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.ClearingAccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetClearingAccountNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.ClearingAccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNextZalbeViaPaginNoNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingProperties.NextZalbeViaPaginNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNextZalbeViaPaginNoNull()
            Me(Me.tabletabStoreZalbeViaAccountingProperties.NextZalbeViaPaginNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabStoreZalbeViaAccountingTranscodesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreZalbeViaAccountingTranscodes As tabStoreZalbeViaAccountingTranscodesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreZalbeViaAccountingTranscodes = CType(Me.Table,tabStoreZalbeViaAccountingTranscodesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountingTranscodeID() As Integer
            Get
                Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingTranscodeIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingTranscodeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreZalbeViaAccountingTranscodes' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountingValueTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingValueTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountingValueTypeID' in table 'tabStoreZalbeViaAccountingTr"& _ 
                            "anscodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingValueTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountOrigin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountOriginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountOrigin' in table 'tabStoreZalbeViaAccountingTranscodes'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountOriginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BookingAmountTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.BookingAmountTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingAmountTypeID' in table 'tabStoreZalbeViaAccountingTran"& _ 
                            "scodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.BookingAmountTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AccountNew() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountNewColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNew' in table 'tabStoreZalbeViaAccountingTranscodes' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TaxKeyAccount() As String
            Get
                If Me.IsTaxKeyAccountNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.TaxKeyAccountColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.TaxKeyAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostCenter() As String
            Get
                If Me.IsCostCenterNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.CostCenterColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.CostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostUnit() As String
            Get
                If Me.IsCostUnitNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.CostUnitColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.CostUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BookWithoutCostCenter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.BookWithoutCostCenterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookWithoutCostCenter' in table 'tabStoreZalbeViaAccountingTra"& _ 
                            "nscodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.BookWithoutCostCenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VATTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaAccountingTranscodes.VATTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VATTypeID' in table 'tabStoreZalbeViaAccountingTranscodes' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaAccountingTranscodes.VATTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabAccountingValueTypesRow() As tabAccountingValueTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes")),tabAccountingValueTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabAccountingType_tabStoreZalbeViaAccountingTranscodes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingTran"& _ 
                            "scodes")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreZalbeViaAccountingTran"& _ 
                            "scodes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabVATTypesRow() As tabVATTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes")),tabVATTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabVATTypes_tabStoreZalbeViaAccountingTranscodes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabBookingAmountTypesRow() As tabBookingAmountTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("tabBookingAmountTypes_tabStoreZalbeViaAccountingTra"& _ 
                            "nscodes")),tabBookingAmountTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("tabBookingAmountTypes_tabStoreZalbeViaAccountingTra"& _ 
                            "nscodes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAccountingValueTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingValueTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAccountingValueTypeIDNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountingValueTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAccountOriginNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountOriginColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAccountOriginNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountOriginColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBookingAmountTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.BookingAmountTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBookingAmountTypeIDNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.BookingAmountTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAccountNewNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAccountNewNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.AccountNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTaxKeyAccountNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.TaxKeyAccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTaxKeyAccountNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.TaxKeyAccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostCenterNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.CostCenterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostCenterNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.CostCenterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostUnitNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.CostUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostUnitNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.CostUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBookWithoutCostCenterNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.BookWithoutCostCenterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBookWithoutCostCenterNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.BookWithoutCostCenterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVATTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaAccountingTranscodes.VATTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVATTypeIDNull()
            Me(Me.tabletabStoreZalbeViaAccountingTranscodes.VATTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStoreZalbeViaImportLogRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreZalbeViaImportLog As tabStoreZalbeViaImportLogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreZalbeViaImportLog = CType(Me.Table,tabStoreZalbeViaImportLogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ZalbeViaConverterLogID() As Integer
            Get
                Return CType(Me(Me.tabletabStoreZalbeViaImportLog.ZalbeViaConverterLogIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaImportLog.ZalbeViaConverterLogIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
