''' <summary>
''' Picks the store whose function-key accounts (cash key codes) are copied into the current store.
''' The key codes have no relation to the store row, so they are looked up by StoreID.
''' </summary>
Friend Class dlgCopyStoreAccountingKeycodes
    Inherits dlgCopyStoreAccountingTemplates

    Friend Sub New(ByVal value As Converter)
        MyBase.New(value)
        Me.Label1.Text = "Funktionstasten-Kontierungen übernehmen von Store:"
        Me.Text = "Funktionstasten-Kontierungen von anderem Store übernehmen"
    End Sub

    Protected Overrides Function HasCopySource(ByVal StoreRow As NorroDex.tabStorePropertiesRow) As Boolean
        Using KeyCodes As New DataView(MyConverter.StoresCashAccountingKeyCodes, "StoreID=" & StoreRow.StoreID.ToString, "", DataViewRowState.CurrentRows)
            Return KeyCodes.Count > 0
        End Using
    End Function

    Friend ReadOnly Property KeyCodesCount() As Integer
        Get
            Return TemplatesCount
        End Get
    End Property

End Class
