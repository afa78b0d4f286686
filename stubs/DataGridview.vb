' Replaces ixnoviaUniversal.DataGridview and dekodiUniversal.DataGridview, the maker's grid (the same grid under
' two names): a working replacement. A DataGridView that opens a combo cell's list on one click and can commit
' the pending edit to the bound row. The dekodiUniversal name inherits the ixnoviaUniversal one.

Namespace ixnoviaUniversal

  Public Class DataGridview
    Inherits System.Windows.Forms.DataGridView

    ''' <summary>When True, one click on an editable combo cell starts the edit and drops its list down.</summary>
    Public Property OpenCombosOnCellMouseClick As Boolean = False

    Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
      MyBase.OnCellMouseClick(e)
      If OpenCombosOnCellMouseClick AndAlso e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
        Dim Cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf Cell Is DataGridViewComboBoxCell AndAlso Not Cell.ReadOnly Then
          CurrentCell = Cell
          If BeginEdit(False) AndAlso TypeOf EditingControl Is ComboBox Then
            CType(EditingControl, ComboBox).DroppedDown = True
          End If
        End If
      End If
    End Sub

    ''' <summary>Ends the pending cell edit and commits it to the bound row.</summary>
    Public Sub AcceptChanges()
      EndEdit()
      If DataSource IsNot Nothing Then
        BindingContext(DataSource, DataMember).EndCurrentEdit()
      End If
    End Sub

  End Class

End Namespace

Namespace dekodiUniversal

  Public Class DataGridview
    Inherits ixnoviaUniversal.DataGridview
  End Class

End Namespace
