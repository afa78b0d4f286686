Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' A user at a grid, through the grid's own mouse and key handling: a click is the grid's mouse down, click and up at
''' the cell's centre (its row scrolled into view; its column must be shown); typing begins the edit as a keystroke does (BeginEdit) and types into
''' the editing control; a key goes to the grid's dialog key handling, as the message loop hands on Tab, Enter and Esc,
''' other keys to its key down.
''' </summary>
Friend NotInheritable Class GridUser

  Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

  Friend Shared Sub Click(ByVal Grid As DataGridView, ByVal RowIndex As Integer, ByVal Column As String)
    Dim ColumnIndex As Integer = Grid.Columns(Column).Index
    If Grid.GetCellDisplayRectangle(ColumnIndex, RowIndex, False).Width = 0 Then Grid.FirstDisplayedScrollingRowIndex = RowIndex
    Dim Cell As Rectangle = Grid.GetCellDisplayRectangle(ColumnIndex, RowIndex, False)
    Dim e As New MouseEventArgs(MouseButtons.Left, 1, Cell.X + Cell.Width \ 2, Cell.Y + Cell.Height \ 2, 0)
    For Each Handler As String In {"OnMouseDown", "OnClick", "OnMouseClick", "OnMouseUp"}
      GetType(DataGridView).GetMethod(Handler, Hidden, Nothing, {If(Handler = "OnClick", GetType(EventArgs), GetType(MouseEventArgs))}, Nothing).Invoke(Grid, {If(Handler = "OnClick", EventArgs.Empty, e)})
    Next
    Application.DoEvents()
  End Sub

  Friend Shared Sub Type(ByVal Grid As DataGridView, ByVal Text As String)
    If Not Grid.IsCurrentCellInEditMode Then Grid.BeginEdit(True)
    Grid.EditingControl.Text = Text
  End Sub

  ''' <summary>Picks the entry shown as Entry in the current combo cell's list.</summary>
  Friend Shared Sub Pick(ByVal Grid As DataGridView, ByVal Entry As String)
    If Not Grid.IsCurrentCellInEditMode Then Grid.BeginEdit(True)
    Dim List As ComboBox = TryCast(Grid.EditingControl, ComboBox)
    If List Is Nothing Then Throw New InvalidOperationException("No list at " & Grid.CurrentCellAddress.ToString & ": " & If(Grid.EditingControl, New Control).GetType().Name & " new row " & Grid.NewRowIndex & " shown " & String.Join(",", TestEnv.ShownNumbers()))
    List.SelectedIndex = List.FindStringExact(Entry)
  End Sub

  Friend Shared Sub Press(ByVal Grid As DataGridView, ByVal Key As Keys)
    If (Key And Keys.KeyCode) = Keys.Tab OrElse Key = Keys.Enter OrElse Key = Keys.Escape Then
      GetType(DataGridView).GetMethod("ProcessDialogKey", Hidden).Invoke(Grid, {Key})
    Else
      GetType(DataGridView).GetMethod("OnKeyDown", Hidden).Invoke(Grid, {New KeyEventArgs(Key)})
    End If
    Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Turns the wheel one notch towards the user over the current cell's open editing control, as Mono routes it: to the
  ''' focused control, whose default handling hands it to its parent, the grid, before its own handler has it.
  ''' </summary>
  Friend Shared Sub Wheel(ByVal Grid As DataGridView)
    Dim Editor As Control = Grid.EditingControl
    Dim e As New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120)
    For Each Target As Control In {Grid, Editor}
      GetType(Control).GetMethod("OnMouseWheel", Hidden).Invoke(Target, {e})
    Next
    Application.DoEvents()
  End Sub

  ''' <summary>
  ''' A click at the cell's centre as the X server sends it, through the grid's window: Mono's mouse state holds the left
  ''' button from the press until its release, which doesn't come when something the press brought up, such as a
  ''' message box, took it (Release).
  ''' </summary>
  Friend Shared Sub WindowClick(ByVal Grid As DataGridView, ByVal RowIndex As Integer, ByVal Column As String)
    Dim Cell As Rectangle = Grid.GetCellDisplayRectangle(Grid.Columns(Column).Index, RowIndex, False)
    Dim Point As New IntPtr((Cell.Y + Cell.Height \ 2) << 16 Or (Cell.X + Cell.Width \ 2))
    MouseState.SetValue(Nothing, MouseButtons.Left)
    Dim WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", Hidden)
    WndProc.Invoke(Grid, {Message.Create(Grid.Handle, &H201, New IntPtr(1), Point)})
    If Control.MouseButtons = MouseButtons.Left Then
      Release()
      WndProc.Invoke(Grid, {Message.Create(Grid.Handle, &H202, IntPtr.Zero, Point)})
    End If
    Application.DoEvents()
  End Sub

  ''' <summary>Lets the left button go, as a message box shown during a press takes its release.</summary>
  Friend Shared Sub Release()
    MouseState.SetValue(Nothing, MouseButtons.None)
  End Sub

  Private Shared ReadOnly MouseState As FieldInfo = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", BindingFlags.NonPublic Or BindingFlags.Static)

  ''' <summary>Clicks the cell and types Text, then Tab.</summary>
  Friend Shared Sub Enter(ByVal Grid As DataGridView, ByVal RowIndex As Integer, ByVal Column As String, ByVal Text As String)
    Click(Grid, RowIndex, Column)
    Type(Grid, Text)
    Press(Grid, Keys.Tab)
  End Sub

End Class
