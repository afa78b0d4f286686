Option Strict Off
Option Explicit On

Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabStoreCashAccountingExportLogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportedBookingsCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreCashAccountingExportLog.ExportedBookingsCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedBookingsCount' in table 'tabStoreCashAccountingExpor"& _ 
                            "tLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreCashAccountingExportLog.ExportedBookingsCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreCashAccountingExportLog")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreCashAccountingExportLog"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreCashAccountingExportLog.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportDateNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.ExportDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportDateNull()
            Me(Me.tabletabStoreCashAccountingExportLog.ExportDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportFileNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.ExportFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportFileNameNull()
            Me(Me.tabletabStoreCashAccountingExportLog.ExportFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportIniFileNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.ExportIniFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportIniFileNameNull()
            Me(Me.tabletabStoreCashAccountingExportLog.ExportIniFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodYearNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.PeriodYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodYearNull()
            Me(Me.tabletabStoreCashAccountingExportLog.PeriodYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodMonthNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.PeriodMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodMonthNull()
            Me(Me.tabletabStoreCashAccountingExportLog.PeriodMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportedBookingsCountNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreCashAccountingExportLog.ExportedBookingsCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportedBookingsCountNull()
            Me(Me.tabletabStoreCashAccountingExportLog.ExportedBookingsCountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabStoreWageExportLogRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreWageExportLog As tabStoreWageExportLogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreWageExportLog = CType(Me.Table,tabStoreWageExportLogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LogID() As Integer
            Get
                Return CType(Me(Me.tabletabStoreWageExportLog.LogIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.LogIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageExportLog.ExportDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportDate' in table 'tabStoreWageExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.ExportDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportFileName() As String
            Get
                If Me.IsExportFileNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageExportLog.ExportFileNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.ExportFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportIniFileName() As String
            Get
                If Me.IsExportIniFileNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreWageExportLog.ExportIniFileNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.ExportIniFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PeriodYear() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageExportLog.PeriodYearColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodYear' in table 'tabStoreWageExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.PeriodYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PeriodMonth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageExportLog.PeriodMonthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodMonth' in table 'tabStoreWageExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.PeriodMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageExportLog.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreWageExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportedValuesCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageExportLog.ExportedValuesCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedValuesCount' in table 'tabStoreWageExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageExportLog.ExportedValuesCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("tabStoreProperties_tabStoreWageExportLog")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("tabStoreProperties_tabStoreWageExportLog"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportDateNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.ExportDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportDateNull()
            Me(Me.tabletabStoreWageExportLog.ExportDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportFileNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.ExportFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportFileNameNull()
            Me(Me.tabletabStoreWageExportLog.ExportFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportIniFileNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.ExportIniFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportIniFileNameNull()
            Me(Me.tabletabStoreWageExportLog.ExportIniFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodYearNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.PeriodYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodYearNull()
            Me(Me.tabletabStoreWageExportLog.PeriodYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodMonthNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.PeriodMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodMonthNull()
            Me(Me.tabletabStoreWageExportLog.PeriodMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreWageExportLog.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportedValuesCountNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageExportLog.ExportedValuesCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportedValuesCountNull()
            Me(Me.tabletabStoreWageExportLog.ExportedValuesCountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStoreZalbeViaExportLogRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreZalbeViaExportLog As tabStoreZalbeViaExportLogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreZalbeViaExportLog = CType(Me.Table,tabStoreZalbeViaExportLogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LogID() As Integer
            Get
                Return CType(Me(Me.tabletabStoreZalbeViaExportLog.LogIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.LogIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreZalbeViaExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.ExportDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportDate' in table 'tabStoreZalbeViaExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.ExportDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportFileName() As String
            Get
                If Me.IsExportFileNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.ExportFileNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.ExportFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportIniFileName() As String
            Get
                If Me.IsExportIniFileNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.ExportIniFileNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.ExportIniFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExportedBookingsCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.ExportedBookingsCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedBookingsCount' in table 'tabStoreZalbeViaExportLog' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.ExportedBookingsCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PeriodMonth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.PeriodMonthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodMonth' in table 'tabStoreZalbeViaExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.PeriodMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PeriodYear() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreZalbeViaExportLog.PeriodYearColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodYear' in table 'tabStoreZalbeViaExportLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreZalbeViaExportLog.PeriodYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreZalbeViaExportLog")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreZalbeViaExportLog"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreZalbeViaExportLog.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportDateNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.ExportDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportDateNull()
            Me(Me.tabletabStoreZalbeViaExportLog.ExportDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportFileNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.ExportFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportFileNameNull()
            Me(Me.tabletabStoreZalbeViaExportLog.ExportFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportIniFileNameNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.ExportIniFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportIniFileNameNull()
            Me(Me.tabletabStoreZalbeViaExportLog.ExportIniFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExportedBookingsCountNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.ExportedBookingsCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExportedBookingsCountNull()
            Me(Me.tabletabStoreZalbeViaExportLog.ExportedBookingsCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodMonthNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.PeriodMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodMonthNull()
            Me(Me.tabletabStoreZalbeViaExportLog.PeriodMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodYearNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreZalbeViaExportLog.PeriodYearColumn)
        End Function
        
    End Class
    
End Class
