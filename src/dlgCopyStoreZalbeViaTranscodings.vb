''' <summary>
''' Picks the store whose ZalbeVia account transcodes are copied into the current store.
''' </summary>
Friend Class dlgCopyStoreZalbeViaTranscodings
    Inherits dlgCopyStoreAccountingTemplates

    Friend Sub New(ByVal value As Converter)
        MyBase.New(value)
        Me.Label1.Text = "Kontoumschlüsselungen übernehmen von Store:"
        Me.Text = "ZalbeVia-Kontoumschlüsselungen von anderem Store übernehmen"
    End Sub

    ''' <summary>
    ''' The transcodes don't depend on the till's FFWIN version, so every store is offered.
    ''' </summary>
    Protected Overrides ReadOnly Property SameFFWINVersionOnly() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides Function HasCopySource(ByVal StoreRow As NorroDex.tabStorePropertiesRow) As Boolean
        Return StoreRow.GetChildRows("FK_tabStoreProperties_tabStoreZalbeViaAccountingTranscodes").Length > 0
    End Function

End Class
