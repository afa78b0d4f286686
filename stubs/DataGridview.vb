' Replaces ixnoviaUniversal.DataGridview and dekodiUniversal.DataGridview, the maker's grid (the same grid under
' two names): a working replacement. A DataGridView that opens a combo cell's list on one click, can commit
' the pending edit to the bound row, and does under Mono what .NET's grid does and Mono's doesn't: it reports
' IsCurrentCellDirty and IsCurrentRowDirty, raises RowValidating / RowValidated when a row or the grid is left and
' commits the row to the bound list then (cell edits go into an edit of the item, so a sorted list reorders only
' then, and the move goes to the item clicked; a commit that throws, as a key the table has, raises DataError, shown
' without a handler in .NET's dialog with the exception, and keeps the row: Mono's exception ended the program),
' adds the list's new item once when the new row is edited and drops
' it when it is left untouched, before Mono's keys and clicks aim below it, keeping the new row current (Mono adds it
' twice, ends the first with its defaults and loses the rows' order; its moves aimed past the dropped row's end, and
' in an empty grid left no current cell), lets no form's handler move to
' another row while it moves (the row went unchecked),
' keeps one row per item, no longer follows its list once disposed (Mono's throws on the next removed item, and the
' list's other grids kept its row), removes the item of a removed row (Mono removes only the row) and then keeps the current
' cell's address and the list's position on the current cell's row (Mono keeps the old ones, and a Tab after the
' last template was deleted ended the program), keeps the settings of the
' columns it generated when its handle is created (Mono makes them anew), CellValidating
' once (also when a cell check ends the edit itself; a failed check, or a DataError as a value fails to parse or a check
' throws, commits no item, Mono's commits the new row's) and CellValidated after the value is written, leaves the
' wheel over a combo's dropped-down list to the list (Mono hands it to the grid, where the forms end the edit, or to
' the grid alone), ends an unchanged edit with the value it had (Mono parses the shown text, and a blank fails), keeps
' the focus on Esc and on a cancelled edit and cancels the new row's item on an Esc outside an edit (Mono drops the
' focus with the editing control and leaves the half row), ends the edit as it is validated, not as it is left, and
' hands the edit's focus on to the control the window activates (Mono's leave checked a cell twice and dropped the
' focus: Save and Beenden did nothing), keeps itself as its form's active control when its check refuses a leave
' (Mono's form was left without one: a Tab ended the program), is neither left nor validated when its window,
' activated again, selects its active control anew, if it had the focus (Mono leaves and checks it, and a refused
' cell's message came back on each activation), its text box
' cells raise CellParsing as the edit is parsed, so what a form's handler makes of the text (a blank entry stored
' as 0) is the value written (Mono never raises it: a blank number is refused with a DataError), and hand a text that
' doesn't parse to CellValidating, as .NET's grid checks the text before it parses (Mono's check never ran), its combo
' columns over a DataSource show, offer and save the entries' values and show no text for a value no entry has
' (Mono's show the raw value, so a new store's Kassen-Feld -1 passed the forms' check and failed the commit, start
' the list on its first entry and can't save a pick: DataError "zwei is not a valid value for Int32"), and a column
' bound through its DataPropertyName gets the bound field's type as its ValueType (Mono gives it only to the columns
' it generates itself; the Excel export writes only columns with a ValueType); it scrolls back to the first column as
' its columns are cleared (Mono painted past the fewer ones built anew: the program ended), Shift+Tab goes on past
' a hidden column (Mono's stopped right of it) and from the first cell of a split container's second panel to the first
' panel's last control (Mono's panels stand in the other order), its scroll bars take no focus, and a current cell set
' anew moves and scrolls nothing (Mono's did both: the click that gave the focus back picked another cell).
' The dekodiUniversal name inherits the ixnoviaUniversal one.

Namespace ixnoviaUniversal

  Public Class DataGridview
    Inherits System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Its scroll bars take no focus as they are clicked, as on .NET (Mono's took it from the grid, and a form that sets
    ''' its last cell current again as the grid gets the focus back scrolled there before the next click picked a cell).
    ''' </summary>
    Public Sub New()
      For Each Bar As ScrollBar In {HorizontalScrollBar, VerticalScrollBar}
        GetType(Control).GetMethod("SetStyle", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {ControlStyles.Selectable, False})
      Next
    End Sub

    ''' <summary>
    ''' Setting the current cell anew moves and scrolls nothing, as on .NET (Mono scrolled to it: a form that sets its
    ''' last cell current again as the grid gets the focus back scrolled the grid under the click that gave it).
    ''' </summary>
    Public Shadows Property CurrentCell As DataGridViewCell
      Get
        Return MyBase.CurrentCell
      End Get
      Set(ByVal value As DataGridViewCell)
        If value IsNot MyBase.CurrentCell Then MyBase.CurrentCell = value
      End Set
    End Property

    ''' <summary>When True, one click on an editable combo cell starts the edit and drops its list down (the cell the mouse made current: a sorted list may have moved the rows meanwhile).</summary>
    Public Property OpenCombosOnCellMouseClick As Boolean = False

    Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
      MyBase.OnCellMouseClick(e)
      If OpenCombosOnCellMouseClick AndAlso e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
        Dim Cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf Cell Is DataGridViewComboBoxCell AndAlso Not Cell.ReadOnly AndAlso Cell Is CurrentCell Then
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

    ''' <summary>Set when an edited cell of the current row is committed; cleared when the row is left.</summary>
    Private RowChanged As Boolean

    ''' <summary>Whether the current row holds a committed cell edit since it was entered, or a dirty cell.</summary>
    Public Shadows ReadOnly Property IsCurrentRowDirty As Boolean
      Get
        Return RowChanged OrElse IsCurrentCellDirty
      End Get
    End Property

    ''' <summary>Set while CellValidating is raised.</summary>
    Private CellChecking As Boolean

    ''' <summary>The value Mono parsed from the edit; it hands it to CellValidating as the FormattedValue.</summary>
    Private Parsed As Object

    ''' <summary>
    ''' Set when a cell check cancelled the commit of an open edit of a bound grid: Mono's EndEdit then calls the
    ''' manager's EndCurrentEdit, which commits the new row's item while the check fails (.NET's commits nothing), so
    ''' that read of the BindingContext, the next one, finds none.
    ''' </summary>
    Private CheckFailed As Boolean

    Public Overrides Property BindingContext As BindingContext
      Get
        If Not CheckFailed Then Return MyBase.BindingContext
        CheckFailed = False
        Return Nothing
      End Get
      Set(ByVal value As BindingContext)
        MyBase.BindingContext = value
      End Set
    End Property

    ''' <summary>
    ''' The forms' cell checks end the edit from CellValidating; Mono raises CellValidating again for that, without
    ''' end. As on .NET, the nested end of the edit commits without a second CellValidating. A check that cancels an
    ''' open edit keeps the list's item in its edit (CheckFailed).
    ''' </summary>
    Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
      Parsed = e.FormattedValue
      If CellChecking Then Exit Sub
      CellChecking = True
      Try
        MyBase.OnCellValidating(e)
      Finally
        CellChecking = False
      End Try
      CheckFailed = e.Cancel AndAlso IsCurrentCellInEditMode AndAlso DataSource IsNot Nothing
    End Sub

    ''' <summary>
    ''' A DataError raised as an open edit is committed refuses the commit, as a failed cell check does (CheckFailed).
    ''' Without a handler .NET's default dialog shows the exception (Mono's shows only the name of the event's type).
    ''' </summary>
    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
      If displayErrorDialogIfNoHandler AndAlso Events(GetType(System.Windows.Forms.DataGridView).GetField("DataErrorEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)) Is Nothing Then
        MessageBox.Show("The following exception occurred in the DataGridView:" & vbCrLf & vbCrLf & e.Exception.ToString() & vbCrLf & vbCrLf & "To replace this default dialog please handle the DataError event.", "DataGridView Default Error Dialog", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Else
        MyBase.OnDataError(displayErrorDialogIfNoHandler, e)
      End If
      CheckFailed = e.Context = DataGridViewDataErrorContexts.Commit AndAlso IsCurrentCellInEditMode AndAlso DataSource IsNot Nothing
    End Sub

    ''' <summary>
    ''' The wheel over a combo cell's dropped-down list is the list's, as on .NET: Mono hands it from the focused editing
    ''' control on to the grid too, where the forms end the edit, and to the grid alone while the grid has the focus (the
    ''' list opened by a click): then the grid hands it to the list.
    ''' </summary>
    Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
      If TypeOf EditingControl Is ComboBox AndAlso CType(EditingControl, ComboBox).DroppedDown Then
        If Not EditingControl.Focused Then GetType(Control).GetMethod("OnMouseWheel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(EditingControl, {e})
        Exit Sub
      End If
      MyBase.OnMouseWheel(e)
    End Sub

    ''' <summary>
    ''' Mono raises CellValidated as it commits a cell edit, before it writes the value; .NET writes it first, and the
    ''' forms read it there. So a changed value is written here as Mono parsed it (Mono writes it once more) and marks
    ''' the row.
    ''' </summary>
    Protected Overrides Sub OnCellValidated(ByVal e As DataGridViewCellEventArgs)
      If IsCurrentCellDirty Then
        CurrentCell.Value = Parsed
        RowChanged = True
      End If
      MyBase.OnCellValidated(e)
    End Sub

    ''' <summary>Set while the current cell moves: the moves Mono makes meanwhile (new row, binding) validate nothing.</summary>
    Private Moving As Boolean

    ''' <summary>The bound list's manager; Nothing while the grid is unbound.</summary>
    Private ReadOnly Property Manager As CurrencyManager
      Get
        If DataSource Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
        Return CType(BindingContext(DataSource, If(DataMember, "")), CurrencyManager)
      End Get
    End Property

    ''' <summary>
    ''' Leaving a row first ends the cell edit, then leaves the row (LeaveRow); with CausesValidation off (as the forms
    ''' set it to delete a row) the row is left unvalidated. A sorted list reorders as the row is committed (Mono then
    ''' builds the rows anew), so the move goes to the item that was clicked. A click on the current cell moves nothing:
    ''' the edit Mono begins for it is begun as any other (in the new row it adds the item). While a move runs, only
    ''' the moves by which Mono follows the list or the new row go through: another row asked for meanwhile (a form's
    ''' GotFocus restoring its cell as the focus comes back from the editing control) is refused, as it would leave
    ''' the row unchecked and commit its new item.
    ''' </summary>
    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
      If Moving AndAlso rowIndex <> -1 AndAlso rowIndex <> CurrentCellAddress.Y AndAlso rowIndex <> NewRowIndex AndAlso Manager IsNot Nothing AndAlso rowIndex <> Manager.Position Then Return False
      If Moving OrElse (throughMouseClick AndAlso CurrentCellAddress.X = columnIndex AndAlso CurrentCellAddress.Y = rowIndex) Then Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
      Dim LeftCell = CurrentCellAddress
      Dim List As CurrencyManager = Manager
      Moving = True
      Try
        If LeftCell.Y <> -1 AndAlso rowIndex <> LeftCell.Y Then
          Dim Target As Object = If(List IsNot Nothing AndAlso rowIndex >= 0 AndAlso rowIndex < List.Count, List.List(rowIndex), Nothing)
          If rowIndex = -1 Then
            If Not EndEdit() Then Return False
            RowChanged = False
          ElseIf Not LeaveRow(List, CausesValidation) Then
            Return False
          ElseIf Target IsNot Nothing Then
            rowIndex = List.List.IndexOf(Target)
          ElseIf List IsNot Nothing Then
            rowIndex = NewRowIndex
          End If
        End If
        ' Mono sets the list's position to the row moved to, which the list holds at its last item for the new row,
        ' and the grid then follows that item: for the new row the list is set there first.
        If List IsNot Nothing AndAlso rowIndex >= List.Count AndAlso List.Count > 0 AndAlso List.Position <> List.Count - 1 Then List.Position = List.Count - 1
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
      Finally
        Moving = False
      End Try
    End Function

    ''' <summary>
    ''' Leaves the current row as .NET does and Mono doesn't: ends the cell edit, then drops a new item left untouched,
    ''' or raises RowValidating (False on a cancel, the row stays) and RowValidated and commits the row to the list; a
    ''' commit that throws (a key the table has) raises DataError and the row stays for correction (Mono's exception
    ''' ended the program).
    ''' </summary>
    Private Function LeaveRow(ByVal List As CurrencyManager, ByVal Validate As Boolean, Optional ByVal Context As DataGridViewDataErrorContexts = DataGridViewDataErrorContexts.Commit) As Boolean
      Dim LeftCell = CurrentCellAddress
      If Not EndEdit(Context) Then Return False
      Dim Item As DataRowView = If(List IsNot Nothing AndAlso List.Position >= 0, TryCast(List.Current, DataRowView), Nothing)
      If Item IsNot Nothing AndAlso Item.IsNew AndAlso Not RowChanged Then
        List.CancelCurrentEdit()
      Else
        If Validate Then
          Dim Args As New DataGridViewCellCancelEventArgs(LeftCell.X, LeftCell.Y)
          OnRowValidating(Args)
          If Args.Cancel Then Return False
          OnRowValidated(New DataGridViewCellEventArgs(LeftCell.X, LeftCell.Y))
        End If
        If List IsNot Nothing Then
          Try
            List.EndCurrentEdit()
          Catch ex As Exception
            Dim Failure As New DataGridViewDataErrorEventArgs(ex, LeftCell.X, LeftCell.Y, DataGridViewDataErrorContexts.Commit)
            OnDataError(True, Failure)
            If Failure.ThrowException Then Throw Failure.Exception
            Return False
          End Try
          ' Mono's manager takes the committed new item's ItemAdded for one more item: its position goes back to the item.
          If Item IsNot Nothing AndAlso List.List.IndexOf(Item) >= 0 AndAlso List.Position <> List.List.IndexOf(Item) Then List.Position = List.List.IndexOf(Item)
        End If
      End If
      RowChanged = False
      Return True
    End Function

    ''' <summary>
    ''' Leaving the grid ends its edit and leaves its row, as on .NET (so a form commits a row by moving the focus); a
    ''' cancelled check keeps the focus in the grid, as its form's active control (Mono's window left the form without
    ''' one: a Tab then ended the program). A modal dialog that is being closed validates nothing on .NET (Mono
    ''' validates it). The focus of the ended edit's control goes on to the control the window activates (Mono drops
    ''' it with the control: Main's Save and Beenden found their function box without it and did nothing).
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
      If Reselected Then Exit Sub
      Dim Owner As Form = FindForm()
      Dim Closing As Boolean = Owner IsNot Nothing AndAlso Owner.Modal AndAlso Owner.DialogResult <> DialogResult.None
      If Not Moving AndAlso Not Closing AndAlso CurrentCellAddress.Y <> -1 Then
        Dim HadFocus As Boolean = EditingControl IsNot Nothing AndAlso EditingControl.ContainsFocus
        Moving = True
        Try
          If Not LeaveRow(Manager, True, DataGridViewDataErrorContexts.LeaveControl) Then
            e.Cancel = True
            BeginInvoke(New MethodInvoker(AddressOf Refocus))
            Exit Sub
          End If
        Finally
          Moving = False
        End Try
        If HadFocus Then TopLevelControl.Focus()
      End If
      MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' A cell edit writes into an edit of its list item, committed when the row is left, as on .NET; Mono writes the
    ''' value straight into the item, so a sorted list reorders (and Mono builds the rows anew) under the edit.
    ''' </summary>
    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
      MyBase.OnCellBeginEdit(e)
      Dim Item As System.ComponentModel.IEditableObject = TryCast(Rows(e.RowIndex).DataBoundItem, System.ComponentModel.IEditableObject)
      If Not e.Cancel AndAlso Item IsNot Nothing Then Item.BeginEdit()
    End Sub

    ''' <summary>
    ''' An edit begun in a bound grid's new row first adds the list's new item in the new row's place, as .NET does once
    ''' the new row is edited; till then the new row stays the new row (IsNewRow), as the forms expect.
    ''' </summary>
    Public Overrides Function BeginEdit(ByVal selectAll As Boolean) As Boolean
      Dim List As CurrencyManager = Manager
      Dim Cell = CurrentCellAddress
      If Not Moving AndAlso List IsNot Nothing AndAlso Cell.Y <> -1 AndAlso Cell.Y = NewRowIndex AndAlso Cell.Y >= List.Count Then
        Moving = True
        Try
          List.AddNew()
          MyBase.SetCurrentCellAddressCore(Cell.X, List.Position, True, False, False)
        Finally
          Moving = False
        End Try
      End If
      Return MyBase.BeginEdit(selectAll)
    End Function

    ''' <summary>A cancelled edit leaves the focus in the grid, as on .NET (Mono's takes it away with the editing control: after a delete button's cancel the keys went nowhere).</summary>
    Public Shadows Function CancelEdit() As Boolean
      Dim HadFocus As Boolean = EditingControl IsNot Nothing AndAlso EditingControl.ContainsFocus
      CancelEdit = MyBase.CancelEdit()
      If HadFocus Then Focus()
    End Function

    ''' <summary>
    ''' Esc keeps the focus in the grid (Mono's cancelled edit takes it away with the editing control), and Esc outside an
    ''' edit cancels the new row's item, as on .NET (Mono does nothing: the half row stays). Shift+Tab goes on to the
    ''' shown cell left of the current one, from a row's first to the row above's last, and out of the grid from the first
    ''' row's first, as on .NET (Mono's aimed at a hidden column left of it, and went on from there to the right: back to
    ''' the current cell); in a split container's second panel it goes on to the first panel's last control, as on .NET
    ''' (Mono's panels stand in the other order, so its containers went round to the grid).
    ''' </summary>
    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
      If {Keys.Enter, Keys.Down, Keys.Tab, Keys.Next}.Contains(e.KeyCode) Then DropUntouchedItem(CurrentCellAddress.Y + 1)
      If e.KeyData = (Keys.Shift Or Keys.Tab) AndAlso CurrentCell IsNot Nothing Then
        Dim Shown As List(Of DataGridViewColumn) = Columns.Cast(Of DataGridViewColumn)().Where(Function(Column) Column.Visible).OrderBy(Function(Column) Column.DisplayIndex).ToList()
        Dim Index As Integer = Shown.IndexOf(CurrentCell.OwningColumn)
        If Index <= 0 AndAlso CurrentCellAddress.Y = 0 Then
          Dim Box As SplitContainer = TryCast(Parent.Parent, SplitContainer)
          Return Box IsNot Nothing AndAlso Parent Is Box.Panel2 AndAlso Box.Panel1.SelectNextControl(Nothing, False, True, True, False)
        End If
        CurrentCell = If(Index > 0, CurrentRow.Cells(Shown(Index - 1).Index), Rows(CurrentCellAddress.Y - 1).Cells(Shown.Last().Index))
        Return True
      End If
      Dim Item As DataRowView = If(e.KeyData <> Keys.Escape OrElse CurrentRow Is Nothing, Nothing, TryCast(CurrentRow.DataBoundItem, DataRowView))
      If e.KeyData <> Keys.Escape OrElse (Not IsCurrentCellInEditMode AndAlso (Item Is Nothing OrElse Not Item.IsNew)) Then Return MyBase.ProcessDataGridViewKey(e)
      If IsCurrentCellInEditMode Then
        CancelEdit()
      Else
        RowChanged = False
        CancelNewItem(Item)
      End If
      Focus()
      Return True
    End Function

    ''' <summary>The mouse buttons held as the left button's press reached the grid, while Mono handles it.</summary>
    Private PressedButtons As MouseButtons?

    Protected Overrides Sub WndProc(ByRef m As Message)
      If m.Msg = &H201 Then PressedButtons = Control.MouseButtons ' WM_LBUTTONDOWN
      Try
        MyBase.WndProc(m)
      Finally
        If m.Msg = &H201 Then PressedButtons = Nothing
      End Try
    End Sub

    ''' <summary>
    ''' A click below the current row first drops its untouched new item (DropUntouchedItem). As on .NET, a press whose
    ''' button was released while the focus moved to the grid (a message box shown by the check of the control left
    ''' took the release) raises no MouseDown and keeps no capture (Mono set the current cell and kept the capture, so
    ''' the next click, aimed elsewhere, reached the grid).
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
      If PressedButtons.HasValue AndAlso PressedButtons.Value <> Control.MouseButtons Then
        Capture = False
        Exit Sub
      End If
      DropUntouchedItem(HitTest(e.X, e.Y).RowIndex)
      MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' Before the current row is left for a row below it, a new item left untouched there is dropped with its row: .NET
    ''' has no row for it, and Mono's key and mouse handling go on with the row they aimed at, which the item's row
    ''' removed later in the move would shift past the last row. So they find the new row in the item's place.
    ''' </summary>
    Private Sub DropUntouchedItem(ByVal RowIndex As Integer)
      Dim Item As DataRowView = If(CurrentRow Is Nothing, Nothing, TryCast(CurrentRow.DataBoundItem, DataRowView))
      If RowIndex > CurrentCellAddress.Y AndAlso Item IsNot Nothing AndAlso Item.IsNew AndAlso Not IsCurrentRowDirty AndAlso EndEdit() Then CancelNewItem(Item)
    End Sub

    ''' <summary>Cancels the new row's item; in a grid left empty the new row stays current (Mono's emptied list sets no current cell).</summary>
    Private Sub CancelNewItem(ByVal Item As DataRowView)
      Dim Column As Integer = CurrentCellAddress.X
      Item.CancelEdit()
      If CurrentCellAddress.Y = -1 Then MyBase.SetCurrentCellAddressCore(Column, NewRowIndex, True, False, False)
    End Sub

    ''' <summary>A bound grid's new item is added by BeginEdit; Mono's AddNew here runs twice and ends the first item with its defaults.</summary>
    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
      If Manager Is Nothing Then MyBase.OnUserAddedRow(e)
    End Sub

    ''' <summary>
    ''' A combo column over a DataSource gets cells that show, offer and save its entries as .NET's do; a text box
    ''' column gets cells that raise CellParsing. The cells Mono has already made for the rows are replaced (the new
    ''' row is made anew after this).
    ''' </summary>
    Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
      SetBoundValueType(e.Column)
      Dim Combo As DataGridViewComboBoxColumn = TryCast(e.Column, DataGridViewComboBoxColumn)
      Dim Template As DataGridViewCell = Nothing
      If Combo IsNot Nothing AndAlso Combo.DataSource IsNot Nothing AndAlso Not TypeOf Combo.CellTemplate Is EntryCell Then
        Template = New EntryCell With {.DataSource = Combo.DataSource, .DisplayMember = Combo.DisplayMember, .ValueMember = Combo.ValueMember}
      ElseIf TypeOf e.Column Is DataGridViewTextBoxColumn AndAlso Not TypeOf e.Column.CellTemplate Is TextCell Then
        Template = New TextCell
      End If
      If Template IsNot Nothing Then
        e.Column.CellTemplate = Template
        For Each Row As DataGridViewRow In Rows
          If Row.IsNewRow Then Continue For
          Row.Cells.RemoveAt(e.Column.Index)
          Row.Cells.Insert(e.Column.Index, CType(Template.Clone(), DataGridViewCell))
        Next
      End If
      MyBase.OnColumnAdded(e)
    End Sub

    ''' <summary>Columns bound before the DataSource was set get their fields' types.</summary>
    Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
      For Each Column As DataGridViewColumn In Columns
        SetBoundValueType(Column)
      Next
      Dim List As CurrencyManager = Manager
      If List IsNot Nothing Then
        RemoveHandler List.ListChanged, AddressOf List_ListChanged
        AddHandler List.ListChanged, AddressOf List_ListChanged
      End If
      MyBase.OnDataBindingComplete(e)
    End Sub

    ''' <summary>
    ''' Mono adds a row for each ItemAdded, also for the one a list raises when its new item is committed (its count
    ''' stays): the rows are then built anew. Runs after Mono's handler, which subscribed first.
    ''' </summary>
    Private Sub List_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
      Dim List As CurrencyManager = Manager
      If sender IsNot List OrElse e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded Then Exit Sub
      If Rows.Count > List.Count + If(AllowUserToAddRows, 1, 0) Then
        Dim WasMoving As Boolean = Moving
        Moving = True
        Try
          List.Refresh()
        Finally
          Moving = WasMoving
        End Try
      End If
    End Sub

    ''' <summary>
    ''' A disposed grid no longer follows its list, as on .NET: Mono's stays bound, and as its rows are gone it throws on
    ''' the list's next removed item, which the list swallows before the list's other grids hear of it (Main binds a
    ''' form opened anew for the store picked to the same list: the row of a cancelled new item stayed).
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      Dim List As CurrencyManager = If(disposing, Manager, Nothing)
      If List IsNot Nothing Then
        RemoveHandler List.ListChanged, CType([Delegate].CreateDelegate(GetType(System.ComponentModel.ListChangedEventHandler), Me, GetType(System.Windows.Forms.DataGridView).GetMethod("OnListChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)), System.ComponentModel.ListChangedEventHandler)
        RemoveHandler List.ListChanged, AddressOf List_ListChanged
      End If
      MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Set when Mono leaves the grid, which had the focus, while each container above it keeps the grid (or its editing
    ''' control) active: a window activated again, after a message box or dialog, selects its active control anew, and
    ''' Mono leaves and validates the controls below it although the focus comes back (a refused cell's message showed
    ''' again on each activation). As on .NET that is no leave: the grid is neither left nor validated, and the focus
    ''' goes back to it. A grid that never had the focus is not given it (a text box's refused check left it active).
    ''' </summary>
    Private Reselected As Boolean

    ''' <summary>Set when the grid gets the focus, cleared when it is left.</summary>
    Private HeldFocus As Boolean

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
      HeldFocus = True
      MyBase.OnGotFocus(e)
    End Sub

    ''' <summary>
    ''' As on .NET, the edit is ended as the grid is validated, not as it is left: Mono's OnLeave ends it while the form
    ''' still has the editing control active, and the control's removal then made the form select another (a cell was
    ''' checked twice on each leave, and the focus went astray). Only the Leave event is raised here.
    ''' </summary>
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
      Reselected = HeldFocus AndAlso IsHandleCreated
      Dim Child As Control = Me
      Do While Child.Parent IsNot Nothing
        Dim Active As Control = If(TypeOf Child.Parent Is ContainerControl, CType(Child.Parent, ContainerControl).ActiveControl, Nothing)
        If Active IsNot Nothing AndAlso Active IsNot Child AndAlso Not Child.Contains(Active) Then Reselected = False
        Child = Child.Parent
      Loop
      If Reselected Then
        BeginInvoke(New MethodInvoker(AddressOf Refocus))
        Exit Sub
      End If
      HeldFocus = False
      Dim Handler As EventHandler = CType(Events(GetType(Control).GetField("LeaveEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)), EventHandler)
      If Handler IsNot Nothing Then Handler(Me, e)
    End Sub

    Private Sub Refocus()
      Reselected = False
      If IsDisposed OrElse Not Visible Then Exit Sub
      FindForm().ActiveControl = Me
      If EditingControl IsNot Nothing Then EditingControl.Focus() Else Focus()
    End Sub

    ''' <summary>
    ''' Mono builds the columns it generated anew when the handle is created (as when a dialog that bound its grid in
    ''' its constructor is shown), which drops what the form set on them; .NET keeps them. Their settings are carried
    ''' over to the new columns.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
      Dim Before As List(Of DataGridViewColumn) = Columns.Cast(Of DataGridViewColumn).ToList()
      MyBase.OnHandleCreated(e)
      For Each Old As DataGridViewColumn In Before.Where(Function(c) Not Columns.Contains(c))
        Dim Column As DataGridViewColumn = Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.DataPropertyName = Old.DataPropertyName AndAlso Not Before.Contains(c))
        If Column Is Nothing Then Continue For
        Column.HeaderText = Old.HeaderText : Column.Visible = Old.Visible : Column.MinimumWidth = Old.MinimumWidth : Column.Width = Old.Width
        Column.DefaultCellStyle = Old.DefaultCellStyle : Column.HeaderCell.Style = Old.HeaderCell.Style
      Next
    End Sub

    ''' <summary>A column without a ValueType whose DataPropertyName names a field of the bound list (in any case) gets the field's type, as on .NET.</summary>
    Private Sub SetBoundValueType(ByVal Column As DataGridViewColumn)
      If Column.ValueType IsNot Nothing OrElse DataSource Is Nothing Then Exit Sub
      Dim Field As System.ComponentModel.PropertyDescriptor = ListBindingHelper.GetListItemProperties(ListBindingHelper.GetList(DataSource, DataMember)).Find(If(Column.DataPropertyName, ""), True)
      If Field IsNot Nothing Then Column.ValueType = Field.PropertyType
    End Sub

    ''' <summary>
    ''' A text box cell whose parse of the edited value first raises the grid's CellParsing, as .NET's does: the value a
    ''' handler applies, else its own parse. DesiredType is the column's ValueType, as .NET's cells take it (Mono's
    ''' cells keep Object). An edit ended unchanged gives the cell's value, as .NET writes none (Mono parses the shown
    ''' text, a blank number fails and the failed commit commits the new row's item).
    ''' </summary>
    Private Class TextCell
      Inherits DataGridViewTextBoxCell

      Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
        If IsInEditMode AndAlso Not CType(DataGridView, DataGridview).IsCurrentCellDirty Then Return Value
        Dim e As New DataGridViewCellParsingEventArgs(RowIndex, ColumnIndex, formattedValue, If(OwningColumn.ValueType, ValueType), cellStyle)
        CType(DataGridView, DataGridview).OnCellParsing(e)
        If e.ParsingApplied Then Return e.Value
        Try
          Return MyBase.ParseFormattedValue(e.Value, e.InheritedCellStyle, formattedValueTypeConverter, valueTypeConverter)
        Catch ex As Exception
          Return formattedValue
        End Try
      End Function

    End Class

    ''' <summary>
    ''' A combo cell over a DataSource: shows the DisplayMember of the entry whose ValueMember is the value (no text if no
    ''' entry has it, as .NET's cell shows none), starts
    ''' the list on that entry and saves the ValueMember of the entry picked; an edit ended unchanged gives the cell's
    ''' value, as the text box cell's does.
    ''' </summary>
    Private Class EntryCell
      Inherits DataGridViewComboBoxCell

      ''' <summary>The ToMember of the list entry whose FromMember equals Value; Nothing if there is none. Member names in any case.</summary>
      Private Function Lookup(ByVal FromMember As String, ByVal Value As Object, ByVal ToMember As String) As Object
        For Each Entry As Object In Items
          Dim Members As System.ComponentModel.PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(Entry)
          If Object.Equals(Members.Find(FromMember, True).GetValue(Entry), Value) Then Return Members.Find(ToMember, True).GetValue(Entry)
        Next
        Return Nothing
      End Function

      Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        Return If(Lookup(ValueMember, value, DisplayMember), "")
      End Function

      Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
        If IsInEditMode AndAlso Not CType(DataGridView, DataGridview).IsCurrentCellDirty Then Return Value
        Return If(Lookup(DisplayMember, formattedValue, ValueMember), MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
      End Function

      Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim List As ComboBox = CType(DataGridView.EditingControl, ComboBox)
        List.SelectedIndex = List.FindStringExact(CStr(initialFormattedValue))
      End Sub

    End Class

    ''' <summary>
    ''' Clearing the columns scrolls back to the first column, as on .NET (Mono kept the index of the first column shown, set
    ''' by the scroll bar or a move of the current cell, and read that many columns as it painted the fewer ones added anew:
    ''' the program ended).
    ''' </summary>
    Protected Overrides Function CreateColumnsInstance() As DataGridViewColumnCollection
      Return New ColumnCollection(Me)
    End Function

    Private Class ColumnCollection
      Inherits DataGridViewColumnCollection

      Public Sub New(ByVal Grid As DataGridview)
        MyBase.New(Grid)
      End Sub

      Public Overrides Sub Clear()
        Dim Grid As DataGridview = CType(DataGridView, DataGridview)
        Grid.HorizontalScrollBar.Value = 0
        Grid.HorizontalScrollingOffset = 0
        GetType(System.Windows.Forms.DataGridView).GetField("first_col_index", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Grid, 0)
        MyBase.Clear()
      End Sub

    End Class

    ''' <summary>Removing a bound row removes its item from the list, as on .NET (Mono removes only the grid row).</summary>
    Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
      Return New RowCollection(Me)
    End Function

    Private Class RowCollection
      Inherits DataGridViewRowCollection

      Public Sub New(ByVal Grid As DataGridview)
        MyBase.New(Grid)
      End Sub

      Public Overrides Sub Remove(ByVal dataGridViewRow As DataGridViewRow)
        Dim List As CurrencyManager = CType(DataGridView, DataGridview).Manager
        If List IsNot Nothing AndAlso dataGridViewRow.Index >= 0 AndAlso dataGridViewRow.Index < List.Count Then
          List.RemoveAt(dataGridViewRow.Index)
        Else
          MyBase.Remove(dataGridViewRow)
        End If
      End Sub

    End Class

    ''' <summary>
    ''' Mono keeps the current cell's old address, and the list its old position, when a row above the current cell or
    ''' its own row is removed: both are set to the cell's row, as on .NET.
    ''' </summary>
    Protected Overrides Sub OnRowsRemoved(ByVal e As DataGridViewRowsRemovedEventArgs)
      If CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex <> CurrentCellAddress.Y Then
        MyBase.SetCurrentCellAddressCore(CurrentCell.ColumnIndex, CurrentCell.RowIndex, False, False, False)
        If Manager IsNot Nothing AndAlso CurrentCell.RowIndex < Manager.Count Then Manager.Position = CurrentCell.RowIndex
      End If
      MyBase.OnRowsRemoved(e)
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
