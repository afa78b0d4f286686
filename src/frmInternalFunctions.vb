''' <summary>
''' The internal area (Main, after the "@" password): opens the internal forms.
''' </summary>
Friend Class frmInternalFunctions
    Private MyConverter As Converter

#Region "Propertys"

    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property

#End Region

#Region "Methoden"

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using frm As New frmInternalInfo(MyConverter)
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The button's Tag is the DataSetType of frmInternalTables: 0 database, 1 wage, 2 cash, 3 ZalbeVia.
    ''' </summary>
    Private Sub btnTables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTablesDataBase.Click, btnTablesWage.Click, btnTablesCash.Click, btnTablesZalbeVia.Click
        Using frm As New frmInternalTables
            frm.Converter = MyConverter
            frm.DataSetType = CInt(CType(sender, Button).Tag)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnAccessCodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessCodes.Click
        Using frm As New frmInternalAccessCodes
            frm.Converter = MyConverter
            frm.ShowDialog()
        End Using
    End Sub

#End Region

End Class
