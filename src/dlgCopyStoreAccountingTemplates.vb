''' <summary>
''' Picks the store whose cash booking templates are copied into the current store. Offers only
''' stores with the current store's FFWIN version that have templates (as dlgCopyStoreWageTemplates
''' does for wage templates).
''' </summary>
Friend Class dlgCopyStoreAccountingTemplates
    Protected MyConverter As Converter

    Friend Sub New(ByVal value As Converter)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim filteredStores As New List(Of String)
        MyConverter = value

        Dim Filter As String = "StoreID<>" + MyConverter.Store.StoreID.ToString
        If SameFFWINVersionOnly Then Filter += " AND FFWINVersion='" + MyConverter.Store.ToshibaTec.FFWINVersion + "'"
        Using StoreProperties As System.Data.DataView = New System.Data.DataView(MyConverter.StoresProperties, Filter, "StoreNo", DataViewRowState.CurrentRows)
            For Each Row As DataRowView In StoreProperties
                Dim myRow As NorroDex.tabStorePropertiesRow = CType(Row.Row, NorroDex.tabStorePropertiesRow)
                If HasCopySource(myRow) Then
                    filteredStores.Add(MyConverter.GetStoreInfo(myRow.StoreNo))
                End If
            Next
        End Using

        If filteredStores.Count > 0 Then
            cbxStores.DataSource = filteredStores
            cbxStores.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Only stores with the current store's FFWIN version are offered: the cash data depends on it.
    ''' </summary>
    Protected Overridable ReadOnly Property SameFFWINVersionOnly() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' True when the store has something to copy: here cash booking templates.
    ''' </summary>
    Protected Overridable Function HasCopySource(ByVal StoreRow As NorroDex.tabStorePropertiesRow) As Boolean
        Return StoreRow.GetChildRows("FK_tabStoreProperties_tabStoreCashAccountingTemplates").Length > 0
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Friend ReadOnly Property TemplatesCount() As Integer
        Get
            Return cbxStores.Items.Count
        End Get
    End Property

    ''' <summary>
    ''' Returns -1 unless the dialog closed with OK.
    ''' </summary>
    Friend ReadOnly Property SelectedStoreNo() As Integer
        Get
            If MyBase.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Return MyConverter.GetStoreNoFromStoreInfo(cbxStores.SelectedItem.ToString)
            End If
            Return -1
        End Get
    End Property

End Class
