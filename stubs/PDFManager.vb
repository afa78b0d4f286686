' Replaces ixnoviaPDFManager (ixnoviaPDFManager, PDF, PDFPage, PDFLine and the line items) and ixnoviaPDFManager.PDFTable:
' a working replacement on the served package PdfPig 0.1.16, which gives the words of each page with their positions.
' An item is one word with its left and right x bound (points from the page's left edge); a line holds the items that
' share one baseline, left to right; the lines of a page run from top to bottom. A table is the run of lines between a
' start sequence and an end sequence, each word placed in the column whose x range holds the word's middle.
Imports UglyToad.PdfPig

Namespace ixnoviaPDFManager

  Public Class ixnoviaPDFManager
    Implements IDisposable

    Public Sub New()
    End Sub

    ''' <summary>Reads all pages of the file at once; the file is closed again before this returns.</summary>
    Public Function AddPDF(ByVal FileName As String, ByVal Password As String) As PDF
      Dim NewPDF As New PDF(FileName)
      Using Document As PdfDocument = PdfDocument.Open(FileName, New ParsingOptions With {.Password = Password})
        For Each Page As Content.Page In Document.GetPages()
          NewPDF.Pages.Add(New PDFPage(Page.GetWords()))
        Next
      End Using
      Return NewPDF
    End Function

    ''' <summary>Nothing is held open: AddPDF closes each file.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

  End Class

  Public Class PDF

    Public ReadOnly Property PDFFileName As String
    Public ReadOnly Property Pages As New List(Of PDFPage)

    Friend Sub New(ByVal FileName As String)
      PDFFileName = FileName
    End Sub

    ''' <summary>
    ''' Rows are the lines after the first match of a start sequence up to the next match of an end sequence, read across
    ''' the pages in order. Nothing when either is not found.
    ''' </summary>
    Public Function GetTable(ByVal Description As PDFTable.TableDescription) As PDFTable.Table
      Dim AllLines As List(Of PDFLine) = Pages.SelectMany(Function(Page) Page.Lines).ToList
      Dim FirstRow As Integer = -1
      For I As Integer = 0 To AllLines.Count - 1
        For Each Sequence As PDFTable.TableTerminationSequence In Description.StartSequences
          If FirstRow < 0 AndAlso Sequence.MatchesAt(AllLines, I) Then FirstRow = I + Sequence.SequenceLines.Count
        Next
        If FirstRow >= 0 Then Exit For
      Next
      If FirstRow < 0 Then Return Nothing
      For I As Integer = FirstRow To AllLines.Count - 1
        For Each Sequence As PDFTable.TableTerminationSequence In Description.EndSequences
          If Sequence.MatchesAt(AllLines, I) Then Return New PDFTable.Table(Description.Columns, AllLines.GetRange(FirstRow, I - FirstRow))
        Next
      Next
      Return Nothing
    End Function

  End Class

  Public Class PDFPage

    Public ReadOnly Property Lines As New PDFList(Of PDFLine)

    ' Words whose baselines lie closer than this (in points) make one line.
    Private Const BaseLineTolerance As Double = 2

    Friend Sub New(ByVal Words As IEnumerable(Of Content.Word))
      Dim LineBaseLine As Double = Double.NaN
      For Each Word As Content.Word In Words.OrderByDescending(Function(W) W.Letters(0).StartBaseLine.Y)
        Dim BaseLine As Double = Word.Letters(0).StartBaseLine.Y
        If Lines.Count = 0 OrElse Math.Abs(LineBaseLine - BaseLine) > BaseLineTolerance Then
          Lines.Add(New PDFLine)
          LineBaseLine = BaseLine
        End If
        Lines(Lines.Count - 1).Items.Add(New PDFLineItem(Word.Text, CDec(Word.BoundingBox.Left), CDec(Word.BoundingBox.Right)))
      Next
      For Each Line As PDFLine In Lines
        Line.Items.Sort(Function(A, B) A.LeftBound.CompareTo(B.LeftBound))
      Next
    End Sub

    ''' <summary>
    ''' Finds the first item whose text is Caption and returns, from the next line below that has items under it (items
    ''' overlapping the caption's x range), those items' texts that convert to T in the current culture.
    ''' </summary>
    Public Function GetNextPDFLineItemsBelow(Of T)(ByVal Caption As String) As List(Of T)
      Dim Result As New List(Of T)
      For LineIndex As Integer = 0 To Lines.Count - 1
        Dim Label As PDFLineItem = Lines(LineIndex).Items.FirstOrDefault(Function(Item) Item.Text = Caption)
        If Label Is Nothing Then Continue For
        Dim Below As List(Of PDFLineItem) = Lines.Skip(LineIndex + 1).Select(Function(Line) Line.Items.Where(Function(Item) Item.LeftBound < Label.RightBound AndAlso Item.RightBound > Label.LeftBound).ToList).FirstOrDefault(Function(Items) Items.Count > 0)
        If Below IsNot Nothing Then
          For Each Item As PDFLineItem In Below
            Try
              Result.Add(CType(Convert.ChangeType(Item.Text, GetType(T), Globalization.CultureInfo.CurrentCulture), T))
            Catch ex As Exception
              ' not a T: skipped
            End Try
          Next
        End If
        Exit For
      Next
      Return Result
    End Function

  End Class

  Public Class PDFLine

    Public ReadOnly Property Items As New List(Of PDFLineItem)

    ''' <summary>The item texts joined without separators.</summary>
    Public Function AllItemsTextToString() As String
      Return String.Concat(Items.Select(Function(Item) Item.Text))
    End Function

  End Class

  Public Class PDFLineItem

    Public ReadOnly Property Text As String
    Public ReadOnly Property LeftBound As Decimal
    Public ReadOnly Property RightBound As Decimal

    Friend Sub New(ByVal Text As String, ByVal LeftBound As Decimal, ByVal RightBound As Decimal)
      Me.Text = Text
      Me.LeftBound = LeftBound
      Me.RightBound = RightBound
    End Sub

    Public Overrides Function ToString() As String
      Return Text
    End Function

  End Class

  ''' <summary>
  ''' A list with its own Where(Of TItem): the callers write Lines.Where(Of PDFLine)(...), which VB refuses for the
  ''' LINQ extension on any IEnumerable(Of T); an instance method takes the explicit type argument.
  ''' </summary>
  Public Class PDFList(Of T)
    Inherits List(Of T)

    Public Function Where(Of TItem)(ByVal Predicate As Func(Of TItem, Boolean)) As IEnumerable(Of TItem)
      Return Enumerable.Where(Me.Cast(Of TItem)(), Predicate)
    End Function

  End Class

End Namespace

Namespace ixnoviaPDFManager.PDFTable

  Public Class TableDescription

    Friend ReadOnly StartSequences As List(Of TableTerminationSequence)
    Friend ReadOnly EndSequences As List(Of TableTerminationSequence)
    Friend ReadOnly Columns As List(Of TableColumnDescription)

    ''' <summary>The table body starts after a line sequence of StartSequences and ends before one of EndSequences.</summary>
    Public Sub New(ByVal Name As String, ByVal StartSequences As List(Of TableTerminationSequence), ByVal EndSequences As List(Of TableTerminationSequence), ByVal Columns As List(Of TableColumnDescription))
      Me.StartSequences = StartSequences
      Me.EndSequences = EndSequences
      Me.Columns = Columns
    End Sub

  End Class

  ''' <summary>Consecutive lines, each matching one TableSequenceLine in order.</summary>
  Public Class TableTerminationSequence

    Friend ReadOnly SequenceLines As List(Of TableSequenceLine)

    ''' <summary>The meaning of Flag is not known from the callers (they always pass False); it is not used.</summary>
    Public Sub New(ByVal SequenceLines As List(Of TableSequenceLine), ByVal Flag As Boolean)
      Me.SequenceLines = SequenceLines
    End Sub

    Friend Function MatchesAt(ByVal Lines As List(Of PDFLine), ByVal Index As Integer) As Boolean
      If Index + SequenceLines.Count > Lines.Count Then Return False
      For K As Integer = 0 To SequenceLines.Count - 1
        If Not SequenceLines(K).Matches(Lines(Index + K)) Then Return False
      Next
      Return True
    End Function

  End Class

  Public Class TableSequenceLine

    Public Enum TableTerminationSequenceSearchMode
      ''' <summary>The words may stand anywhere in the line, in the given order, other items between them.</summary>
      AnyLine
    End Enum

    Private ReadOnly MyWords As List(Of String)

    Public Sub New(ByVal LineSequence As List(Of String), ByVal SearchMode As TableTerminationSequenceSearchMode)
      MyWords = LineSequence
    End Sub

    ''' <summary>True when the line's items hold the words in order (whole items, case ignored).</summary>
    Friend Function Matches(ByVal Line As PDFLine) As Boolean
      Dim WordIndex As Integer = 0
      For Each Item As PDFLineItem In Line.Items
        If WordIndex < MyWords.Count AndAlso String.Equals(Item.Text.Trim, MyWords(WordIndex), StringComparison.OrdinalIgnoreCase) Then WordIndex += 1
      Next
      Return WordIndex = MyWords.Count
    End Function

  End Class

  Public Class TableColumnDescription

    Public Enum ColumnValueRequirements
      ''' <summary>Any line becomes a row, whatever this column holds.</summary>
      NoCondition
    End Enum

    Public ReadOnly Property Name As String
    Public ReadOnly Property LeftBound As Decimal
    Public ReadOnly Property RightBound As Decimal

    Public Sub New(ByVal Name As String, ByVal LeftBound As Decimal, ByVal RightBound As Decimal, ByVal ValueRequirement As ColumnValueRequirements)
      Me.Name = Name
      Me.LeftBound = LeftBound
      Me.RightBound = RightBound
    End Sub

  End Class

  Public Class Table

    Public ReadOnly Property Columns As List(Of TableColumnDescription)
    Public ReadOnly Property Rows As New List(Of TableRow)

    Friend Sub New(ByVal Columns As List(Of TableColumnDescription), ByVal Lines As List(Of PDFLine))
      Me.Columns = Columns
      For Each Line As PDFLine In Lines
        Rows.Add(New TableRow(Columns, Line))
      Next
    End Sub

  End Class

  ''' <summary>
  ''' One row per line: one cell for each column that holds words (a word belongs to the first column whose x range holds
  ''' its middle; words in no column are left out), its value the words joined with a space.
  ''' </summary>
  Public Class TableRow

    Public ReadOnly Property TableCells As New PDFList(Of TableCell)

    Friend Sub New(ByVal Columns As List(Of TableColumnDescription), ByVal Line As PDFLine)
      Dim Words As New Dictionary(Of TableColumnDescription, List(Of String))
      For Each Item As PDFLineItem In Line.Items
        Dim Middle As Decimal = (Item.LeftBound + Item.RightBound) / 2
        Dim Column As TableColumnDescription = Columns.FirstOrDefault(Function(C) C.LeftBound <= Middle AndAlso Middle <= C.RightBound)
        If Column Is Nothing Then Continue For
        If Not Words.ContainsKey(Column) Then Words(Column) = New List(Of String)
        Words(Column).Add(Item.Text)
      Next
      For Each Column As TableColumnDescription In Columns
        If Words.ContainsKey(Column) Then TableCells.Add(New TableCell(Column, String.Join(" ", Words(Column))))
      Next
    End Sub

  End Class

  Public Class TableCell

    Public ReadOnly Property Column As TableColumnDescription
    Public ReadOnly Property CellValue As String

    Friend Sub New(ByVal Column As TableColumnDescription, ByVal CellValue As String)
      Me.Column = Column
      Me.CellValue = CellValue
    End Sub

  End Class

End Namespace
