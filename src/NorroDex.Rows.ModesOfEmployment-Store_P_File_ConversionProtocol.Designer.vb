Partial Public Class NorroDex
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tabModesOfEmploymentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModeOfEmploymentID() As Integer
            Get
                Return CType(Me(Me.tabletabModesOfEmployment.ModeOfEmploymentIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabModesOfEmployment.ModeOfEmploymentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModeOfEmploymentCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabModesOfEmployment.ModeOfEmploymentCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModeOfEmploymentCode' in table 'tabModesOfEmployment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabModesOfEmployment.ModeOfEmploymentCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModeOfEmploymentDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabletabModesOfEmployment.ModeOfEmploymentDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModeOfEmploymentDescription' in table 'tabModesOfEmployment' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabModesOfEmployment.ModeOfEmploymentDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModeOfEmploymentCodeNull() As Boolean
            Return Me.IsNull(Me.tabletabModesOfEmployment.ModeOfEmploymentCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModeOfEmploymentCodeNull()
            Me(Me.tabletabModesOfEmployment.ModeOfEmploymentCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModeOfEmploymentDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletabModesOfEmployment.ModeOfEmploymentDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModeOfEmploymentDescriptionNull()
            Me(Me.tabletabModesOfEmployment.ModeOfEmploymentDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStore_N_FileRows() As tabStore_N_FileRow()
            If (Me.Table.ChildRelations("FK_tabModesOfEmployment_tabStore_N_File") Is Nothing) Then
                Return New tabStore_N_FileRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabModesOfEmployment_tabStore_N_File")),tabStore_N_FileRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GettabStoreWageTemplatesModeOfEmploymentMappingRows() As tabStoreWageTemplatesModeOfEmploymentMappingRow()
            If (Me.Table.ChildRelations("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping") Is Nothing) Then
                Return New tabStoreWageTemplatesModeOfEmploymentMappingRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping")),tabStoreWageTemplatesModeOfEmploymentMappingRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabStoreWageTemplate_P_FileFieldsMappingRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreWageTemplate_P_FileFieldsMapping As tabStoreWageTemplate_P_FileFieldsMappingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreWageTemplate_P_FileFieldsMapping = CType(Me.Table,tabStoreWageTemplate_P_FileFieldsMappingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageTemplatePFileFieldMappID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplatePFileFieldMappIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WageTemplatePFileFieldMappID' in table 'tabStoreWageTemplate_P_"& _ 
                            "FileFieldsMapping' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplatePFileFieldMappIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreWageTemplate_P_FileFieldsMapping' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageTemplateID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplateIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WageTemplateID' in table 'tabStoreWageTemplate_P_FileFieldsMappi"& _ 
                            "ng' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P_FileFieldID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.P_FileFieldIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_FileFieldID' in table 'tabStoreWageTemplate_P_FileFieldsMappin"& _ 
                            "g' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.P_FileFieldIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tab_P_File_FieldsRow() As tab_P_FileFieldsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping")),tab_P_FileFieldsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tab_P_File_Fields_tabStoreWageTemplate_P_FileFieldsMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStoreWageTemplatesRow() As tabStoreWageTemplatesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping")),tabStoreWageTemplatesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreWageTemplates_tabStoreWageTemplate_P_FileFieldsMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreWageTemplate_P_FileFieldsMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWageTemplatePFileFieldMappIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplatePFileFieldMappIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWageTemplatePFileFieldMappIDNull()
            Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplatePFileFieldMappIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWageTemplateIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplateIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWageTemplateIDNull()
            Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.WageTemplateIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsP_FileFieldIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.P_FileFieldIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetP_FileFieldIDNull()
            Me(Me.tabletabStoreWageTemplate_P_FileFieldsMapping.P_FileFieldIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tabStoreWageTemplatesModeOfEmploymentMappingRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStoreWageTemplatesModeOfEmploymentMapping As tabStoreWageTemplatesModeOfEmploymentMappingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStoreWageTemplatesModeOfEmploymentMapping = CType(Me.Table,tabStoreWageTemplatesModeOfEmploymentMappingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageTemplateModeOfEmploymentMappID() As Integer
            Get
                Return CType(Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateModeOfEmploymentMappIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateModeOfEmploymentMappIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStoreWageTemplatesModeOfEmploymentMapping"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WageTemplateID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WageTemplateID' in table 'tabStoreWageTemplatesModeOfEmploymentMa"& _ 
                            "pping' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModeOfEmploymentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.ModeOfEmploymentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModeOfEmploymentID' in table 'tabStoreWageTemplatesModeOfEmploym"& _ 
                            "entMapping' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.ModeOfEmploymentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStorePropertiesRow() As tabStorePropertiesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping")),tabStorePropertiesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreProperties_tabStoreWageTemplatesModeOfEmploymentMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabModesOfEmploymentRow() As tabModesOfEmploymentRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping")),tabModesOfEmploymentRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabModesOfEmployment_tabStoreWageTemplatesModeOfEmploymentMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property tabStoreWageTemplatesRow() As tabStoreWageTemplatesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping")),tabStoreWageTemplatesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tabStoreWageTemplates_tabStoreWageTemplatesModeOfEmploymentMapping"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStoreIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.StoreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStoreIDNull()
            Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.StoreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWageTemplateIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWageTemplateIDNull()
            Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.WageTemplateIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModeOfEmploymentIDNull() As Boolean
            Return Me.IsNull(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.ModeOfEmploymentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModeOfEmploymentIDNull()
            Me(Me.tabletabStoreWageTemplatesModeOfEmploymentMapping.ModeOfEmploymentIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tabStore_P_File_ConversionProtocolRow
        Inherits Global.System.Data.DataRow
        
        Private tabletabStore_P_File_ConversionProtocol As tabStore_P_File_ConversionProtocolDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletabStore_P_File_ConversionProtocol = CType(Me.Table,tabStore_P_File_ConversionProtocolDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProtcolID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.ProtcolIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProtcolID' in table 'tabStore_P_File_ConversionProtocol' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.ProtcolIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StoreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.StoreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoreID' in table 'tabStore_P_File_ConversionProtocol' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.StoreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataTableName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.DataTableNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataTableName' in table 'tabStore_P_File_ConversionProtocol' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.DataTableNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProtocolText() As String
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.ProtocolTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProtocolText' in table 'tabStore_P_File_ConversionProtocol' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.ProtocolTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P_FileID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.P_FileIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_FileID' in table 'tabStore_P_File_ConversionProtocol' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.P_FileIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MessageID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.MessageIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessageID' in table 'tabStore_P_File_ConversionProtocol' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.MessageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A_FileID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletabStore_P_File_ConversionProtocol.A_FileIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_FileID' in table 'tabStore_P_File_ConversionProtocol' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletabStore_P_File_ConversionProtocol.A_FileIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
