' Replaces Microsoft.Office.Interop.Excel (the Excel automation interface): a plain stand-in for a host that
' can't be had here (no Excel, no COM). It has only the members GarriZa.Tools.DataGridViewToExcel uses. It keeps
' the cell values it is given; formats, borders and page setup are taken and dropped. When the Application is
' made visible, each sheet is written as a .csv file (list separator of the current culture, UTF-8) into the
' temp folder, and its path is written to the console.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

  Public Enum XlPageOrientation
    xlPortrait = 1
    xlLandscape = 2
  End Enum

  Public Enum XlHAlign
    xlHAlignCenter = -4108
    xlHAlignLeft = -4131
    xlHAlignRight = -4152
  End Enum

  Public Enum XlBordersIndex
    xlInsideHorizontal = 12
    xlInsideVertical = 11
    xlEdgeBottom = 9
    xlEdgeLeft = 7
    xlEdgeRight = 10
    xlEdgeTop = 8
  End Enum

  Public Enum XlLineStyle
    xlContinuous = 1
  End Enum

  Public Enum XlBorderWeight
    xlThin = 2
  End Enum

  Public Class Application

    Private ReadOnly MyWorkbooks As New Workbooks
    Private MyVisible As Boolean = False

    Public ReadOnly Property Workbooks As Workbooks
      Get
        Return MyWorkbooks
      End Get
    End Property

    Public ReadOnly Property Version As String
      Get
        Return "16.0"
      End Get
    End Property

    ''' <summary>Setting it True writes every sheet as a .csv file into the temp folder and prints the path.</summary>
    Public Property Visible As Boolean
      Get
        Return MyVisible
      End Get
      Set(ByVal Value As Boolean)
        MyVisible = Value
        If Value Then
          For Each Book As Workbook In MyWorkbooks.Items
            For Each Sheet As Worksheet In Book.Worksheets.Items
              Dim FileName As String = Path.Combine(Path.GetTempPath(), "Excel_" & Now.ToString("yyyyMMdd_HHmmss_fff") & "_" & (Book.Worksheets.Items.IndexOf(Sheet) + 1).ToString & ".csv")
              File.WriteAllText(FileName, Sheet.ToCsv(), Encoding.UTF8)
              Console.WriteLine("Excel (Platzhalter): Tabelle geschrieben nach " & FileName)
            Next
          Next
        End If
      End Set
    End Property

  End Class

  Public Class Workbooks

    Friend ReadOnly Items As New List(Of Workbook)

    ''' <summary>A new workbook with one empty sheet.</summary>
    Public Function Add() As Workbook
      Dim Book As New Workbook
      Items.Add(Book)
      Return Book
    End Function

  End Class

  Public Class Workbook

    Private ReadOnly MySheets As New Sheets

    Public ReadOnly Property Worksheets As Sheets
      Get
        Return MySheets
      End Get
    End Property

    Public Sub Activate()
    End Sub

  End Class

  Public Class Sheets

    Friend ReadOnly Items As New List(Of Worksheet) From {New Worksheet}

    ''' <summary>The sheet at Index, counted from 1.</summary>
    Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
      Get
        Return Items(CInt(Index) - 1)
      End Get
    End Property

  End Class

  Public Class Worksheet

    ''' <summary>The values by (row, column), both counted from 1.</summary>
    Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)
    Private ReadOnly MyPageSetup As New PageSetup

    Public ReadOnly Property PageSetup As PageSetup
      Get
        Return MyPageSetup
      End Get
    End Property

    ''' <summary>The whole column ColumnIndex (Excel's 1048576 rows); the second argument is not used.</summary>
    Public ReadOnly Property Columns(ByVal ColumnIndex As Object, Optional ByVal Unused As Object = Nothing) As Range
      Get
        Return New Range(Me, 1, CInt(ColumnIndex), 1048576, CInt(ColumnIndex))
      End Get
    End Property

    Public ReadOnly Property Cells(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
      Get
        Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
      End Get
    End Property

    ''' <summary>Range("A2") (one cell by its address), or Range(cell, cell) for the block between two cells.</summary>
    Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
      Get
        Dim First As Range = If(TypeOf Cell1 Is Range, CType(Cell1, Range), AddressToCell(CStr(Cell1)))
        Dim Last As Range = If(Cell2 Is Nothing, First, If(TypeOf Cell2 Is Range, CType(Cell2, Range), AddressToCell(CStr(Cell2))))
        Return New Range(Me, First.Row1, First.Column1, Last.Row2, Last.Column2)
      End Get
    End Property

    Public Sub Activate()
    End Sub

    ''' <summary>The cell at an address such as "A2" or "AB10".</summary>
    Private Function AddressToCell(ByVal Address As String) As Range
      Dim ColumnIndex As Integer = 0
      Dim Position As Integer = 0
      Address = Address.Replace("$", "").ToUpperInvariant
      While Position < Address.Length AndAlso Char.IsLetter(Address(Position))
        ColumnIndex = ColumnIndex * 26 + (AscW(Address(Position)) - AscW("A"c) + 1)
        Position += 1
      End While
      Return Cells(CInt(Address.Substring(Position)), ColumnIndex)
    End Function

    ''' <summary>The sheet from A1 to its last used cell as CSV text.</summary>
    Friend Function ToCsv() As String
      Dim Separator As String = CultureInfo.CurrentCulture.TextInfo.ListSeparator
      Dim LastRow As Integer = 0
      Dim LastColumn As Integer = 0
      For Each Key As Tuple(Of Integer, Integer) In Values.Keys
        LastRow = Math.Max(LastRow, Key.Item1)
        LastColumn = Math.Max(LastColumn, Key.Item2)
      Next
      Dim Csv As New StringBuilder
      For RowIndex As Integer = 1 To LastRow
        Dim Fields As New List(Of String)
        For ColumnIndex As Integer = 1 To LastColumn
          Dim Value As Object = Nothing
          Values.TryGetValue(Tuple.Create(RowIndex, ColumnIndex), Value)
          Dim Text As String
          If TypeOf Value Is Date AndAlso CDate(Value).TimeOfDay = TimeSpan.Zero Then
            Text = CDate(Value).ToShortDateString
          Else
            Text = Convert.ToString(Value)
          End If
          If Text.Contains(Separator) OrElse Text.Contains("""") OrElse Text.Contains(vbCr) OrElse Text.Contains(vbLf) Then
            Text = """" & Text.Replace("""", """""") & """"
          End If
          Fields.Add(Text)
        Next
        Csv.AppendLine(String.Join(Separator, Fields))
      Next
      Return Csv.ToString
    End Function

  End Class

  ''' <summary>A block of cells from (Row1, Column1) to (Row2, Column2) of a sheet.</summary>
  Public Class Range

    Private ReadOnly MySheet As Worksheet
    Friend ReadOnly Row1, Column1, Row2, Column2 As Integer

    Friend Sub New(ByVal Sheet As Worksheet, ByVal Row1 As Integer, ByVal Column1 As Integer, ByVal Row2 As Integer, ByVal Column2 As Integer)
      MySheet = Sheet
      Me.Row1 = Row1
      Me.Column1 = Column1
      Me.Row2 = Row2
      Me.Column2 = Column2
    End Sub

    Public Property HorizontalAlignment As Object
    Public Property NumberFormat As Object
    Public ReadOnly Property Interior As New Interior
    Public ReadOnly Property Font As New Font
    Public ReadOnly Property Borders As New Borders

    ''' <summary>
    ''' Get: the value of the first cell. Set: a two-dimensional array fills the block from its first element on
    ''' (as far as both reach); any other value goes into every cell of the block. Nothing empties the cells.
    ''' </summary>
    Public Property Value(Optional ByVal RangeValueDataType As Object = Nothing) As Object
      Get
        Dim Result As Object = Nothing
        MySheet.Values.TryGetValue(Tuple.Create(Row1, Column1), Result)
        Return Result
      End Get
      Set(ByVal NewValue As Object)
        Dim Data As Array = TryCast(NewValue, Array)
        If Data IsNot Nothing AndAlso Data.Rank = 2 Then
          For r As Integer = 0 To Math.Min(Row2 - Row1, Data.GetLength(0) - 1)
            For c As Integer = 0 To Math.Min(Column2 - Column1, Data.GetLength(1) - 1)
              SetCell(Row1 + r, Column1 + c, Data.GetValue(Data.GetLowerBound(0) + r, Data.GetLowerBound(1) + c))
            Next
          Next
        Else
          For r As Integer = Row1 To Row2
            For c As Integer = Column1 To Column2
              SetCell(r, c, NewValue)
            Next
          Next
        End If
      End Set
    End Property

    Private Sub SetCell(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer, ByVal CellValue As Object)
      Dim Key As Tuple(Of Integer, Integer) = Tuple.Create(RowIndex, ColumnIndex)
      If CellValue Is Nothing Then
        MySheet.Values.Remove(Key)
      Else
        MySheet.Values(Key) = CellValue
      End If
    End Sub

    ''' <summary>The block of RowSize rows and ColumnSize columns starting at this block's first cell.</summary>
    Public ReadOnly Property Resize(ByVal RowSize As Object, ByVal ColumnSize As Object) As Range
      Get
        Return New Range(MySheet, Row1, Column1, Row1 + CInt(RowSize) - 1, Column1 + CInt(ColumnSize) - 1)
      End Get
    End Property

    Public Sub AutoFit()
    End Sub

  End Class

  Public Class Interior
    Public Property ColorIndex As Object
  End Class

  Public Class Font
    Public Property Bold As Object
  End Class

  Public Class Borders
    Default Public ReadOnly Property Item(ByVal Index As XlBordersIndex) As Border
      Get
        Return New Border
      End Get
    End Property
  End Class

  Public Class Border
    Public Property LineStyle As Object
    Public Property Weight As Object
  End Class

  Public Class PageSetup
    Public Property Orientation As XlPageOrientation
  End Class

End Namespace
