' Replaces ixnoviaUniversal.DataGridview and dekodiUniversal.DataGridview, the maker's grid (the same grid under
' two names): a working replacement. A DataGridView that opens a combo cell's list on one click, can commit
' the pending edit to the bound row and reports IsCurrentCellDirty as .NET's grid does (Mono's never sets it).
' The dekodiUniversal name inherits the ixnoviaUniversal one.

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

    ''' <summary>
    ''' Whether the open edit holds a changed value: the change flag of the editing control (or of a check box cell),
    ''' which Mono sets on a typed text or a ticked box, clears when the edit begins and drops with the edit.
    ''' </summary>
    Public Shadows ReadOnly Property IsCurrentCellDirty As Boolean
      Get
        If Not IsCurrentCellInEditMode Then Return False
        If TypeOf CurrentCell Is IDataGridViewEditingCell Then Return CType(CurrentCell, IDataGridViewEditingCell).EditingCellValueChanged
        Return CType(EditingControl, IDataGridViewEditingControl).EditingControlValueChanged
      End Get
    End Property

    ''' <summary>Mono's combo editing control never sets its change flag: a picked entry sets it, as on .NET.</summary>
    Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
      MyBase.OnEditingControlShowing(e)
      If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
        CType(e.Control, IDataGridViewEditingControl).EditingControlValueChanged = False
        RemoveHandler CType(e.Control, ComboBox).SelectedIndexChanged, AddressOf ComboPicked
        AddHandler CType(e.Control, ComboBox).SelectedIndexChanged, AddressOf ComboPicked
      End If
    End Sub

    Private Sub ComboPicked(ByVal sender As Object, ByVal e As EventArgs)
      If CType(sender, ComboBox).SelectedIndex <> -1 Then CType(sender, IDataGridViewEditingControl).EditingControlValueChanged = True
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
