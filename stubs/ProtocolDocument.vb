' Replaces dekodi.ProtocolDocument, the maker's print document for a one-column text protocol: a working
' replacement on System.Drawing.Printing. DataSource copies the header and the lines at once (the callers dispose
' the view right after); Preview shows a print preview window with the given Title and Size (bounds), Print
' prints to the default printer, PageSetup lets the user choose paper and margins. The lines are printed in a
' monospaced font, since the callers pad them to fixed widths; each page starts with the title and the header.
Imports System.Drawing
Imports System.Drawing.Printing

Namespace dekodi

  Public Class ProtocolDocument
    Implements IDisposable

    Private WithEvents MyDocument As New PrintDocument
    Private ReadOnly MyTextFont As New Font(FontFamily.GenericMonospace, 9.0F)
    Private ReadOnly MyTitleFont As New Font(FontFamily.GenericMonospace, 11.0F, FontStyle.Bold)
    Private MyHeaderLines As String() = New String() {}
    Private ReadOnly MyLines As New List(Of String)
    Private MyNextLine As Integer = 0

    ''' <summary>The title printed on top of each page, also the preview window's caption and the document name.</summary>
    Public Property Title As String = ""

    ''' <summary>The bounds of the preview window (empty: the dialog's own size and place).</summary>
    Public Property Size As Rectangle = Rectangle.Empty

    ''' <summary>
    ''' Copies the header (several lines possible) and the text of TextColumn of every row of Data; a text with line
    ''' breaks gives several lines. Data may be Nothing: no lines then.
    ''' </summary>
    Public Sub DataSource(ByVal Data As DataView, ByVal Header As String, ByVal TextColumn As String)
      MyHeaderLines = If(String.IsNullOrEmpty(Header), New String() {}, SplitLines(Header))
      MyLines.Clear()
      If Data IsNot Nothing Then
        For Each RowView As DataRowView In Data
          MyLines.AddRange(SplitLines(Convert.ToString(RowView(TextColumn))))
        Next
      End If
    End Sub

    Public Sub Preview()
      Using Dialog As New PrintPreviewDialog
        Dialog.Document = MyDocument
        Dialog.Text = Title
        If Not Size.IsEmpty Then
          Dialog.StartPosition = FormStartPosition.Manual
          Dialog.Bounds = Size
        End If
        Dialog.ShowDialog()
      End Using
    End Sub

    Public Sub Print()
      MyDocument.Print()
    End Sub

    Public Sub PageSetup()
      Using Dialog As New PageSetupDialog
        Dialog.Document = MyDocument
        Dialog.ShowDialog()
      End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      MyDocument.Dispose()
      MyTextFont.Dispose()
      MyTitleFont.Dispose()
    End Sub

    Private Shared Function SplitLines(ByVal Text As String) As String()
      Return If(Text, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
    End Function

    Private Sub MyDocument_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles MyDocument.BeginPrint
      MyDocument.DocumentName = Title
      MyNextLine = 0
    End Sub

    Private Sub MyDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles MyDocument.PrintPage
      Dim Area As Rectangle = e.MarginBounds
      Dim LineHeight As Single = MyTextFont.GetHeight(e.Graphics)
      Dim Y As Single = Area.Top

      e.Graphics.DrawString(Title, MyTitleFont, Brushes.Black, Area.Left, Y)
      Y += MyTitleFont.GetHeight(e.Graphics) + LineHeight / 2
      For Each HeaderLine As String In MyHeaderLines
        e.Graphics.DrawString(HeaderLine, MyTextFont, Brushes.Black, Area.Left, Y)
        Y += LineHeight
      Next
      Y += LineHeight / 2
      e.Graphics.DrawLine(Pens.Black, Area.Left, Y, Area.Right, Y)
      Y += LineHeight / 2

      ' At least one line per page, so a header taller than the page cannot print pages without end.
      Dim LinesOnPage As Integer = Math.Max(1, CInt(Math.Floor((Area.Bottom - Y) / LineHeight)))
      For i As Integer = 1 To LinesOnPage
        If MyNextLine >= MyLines.Count Then Exit For
        e.Graphics.DrawString(MyLines(MyNextLine), MyTextFont, Brushes.Black, Area.Left, Y)
        Y += LineHeight
        MyNextLine += 1
      Next
      e.HasMorePages = MyNextLine < MyLines.Count
    End Sub

  End Class

End Namespace
