''' <summary>
''' Lists other stores whose wage templates can be copied and returns the user's choice. The
''' constructor fills cbxStores with the converter's store info strings for stores that differ from
''' the current one, share its FFWINVersion and have at least one wage template row. After the
''' dialog closes with OK, SelectedStoreNo maps the chosen string back to a store number through the
''' converter. TemplatesCount tells a caller whether any candidate was found.
''' </summary>
Friend Class dlgCopyStoreWageTemplates
    Private MyConverter As Converter
    Private MyStore As Store

    Friend Sub New(ByVal value As Converter)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim filteredStores As New List(Of String)
        MyConverter = value
        MyStore = MyConverter.Store

        Dim Filter As String = "StoreID<>" + MyConverter.Store.StoreID.ToString + " AND FFWINVersion='" + MyStore.ToshibaTec.FFWINVersion + "'"
        ' The view sorts by StoreNo, so the combo box lists candidates in store number order.
        Using StoreProperties As System.Data.DataView = New System.Data.DataView(MyStore.Properties.Table, Filter, "StoreNo", DataViewRowState.CurrentRows)
            For Each Row As DataRowView In StoreProperties
                Dim myRow As NorroDex.tabStorePropertiesRow = CType(Row.Row, NorroDex.tabStorePropertiesRow)
                ' A store qualifies only if its properties row has at least one child row through
                ' the wage template relation.
                If myRow.GetChildRows("FK_tabStoreProperties_tabStoreWageTemplates").Length > 0 Then
                    filteredStores.Add(MyConverter.GetStoreInfo(myRow.StoreNo))
                End If
            Next
        End Using

        If filteredStores.Count > 0 Then
            cbxStores.DataSource = filteredStores
            cbxStores.SelectedIndex = 0
        Else
            ' With no candidates the combo box stays empty, so TemplatesCount returns zero.
            cbxStores.DataSource = Nothing

        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private fShown As Boolean = False

    Private Sub dlgCopyStoreWageTemplates_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The flag limits focusing to the first Shown event.
        If Not (fShown) Then
            fShown = True

            cbxStores.Focus()
        End If
    End Sub

    Friend ReadOnly Property TemplatesCount() As Integer
        Get
            Return cbxStores.Items.Count

        End Get
    End Property


    Friend ReadOnly Property SelectedStoreNo() As Integer
        Get
            ' Any result other than OK yields -1, and SelectedItem is only read after OK.
            If MyBase.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Return MyConverter.GetStoreNoFromStoreInfo(cbxStores.SelectedItem.ToString)
            End If
            Return -1
        End Get
    End Property


End Class
