''' <summary>
''' Shared, stateless helpers for the program's forms and imports. The validators sort a numeric
''' value or a cost-center/unit code into one of the result enums. The string utilities remap
''' characters, count overlapping substrings and pad with spaces. Other helpers compare dotted
''' version strings, look up a grid column by name, and copy a DataGridView's visible columns into a
''' new Excel worksheet through COM interop. The 8-character cost-center check passes its work to
''' IsNumericValueValid and translates the result into the second enum. CheckAfterBinding relies on
''' Validating handlers running in the order they were attached.
''' </summary>
Friend Class Tools

	Friend Enum IsNumericValueValidResult
		Ok
		IsEmpty
		ContentsInvalidChars
		OutOfRange
		IsZero
	End Enum
	''' <summary>
	''' Has the same members as IsNumericValueValidResult, so IsDatevCostCenterOrUnit_Or_Unit_Valid
	''' can map the numeric check's outcome member by member.
	''' </summary>
	Friend Enum IsCostCenterOrUnitValidResult
		Ok
		IsEmpty
		ContentsInvalidChars
		OutOfRange
		IsZero
	End Enum

	''' <summary>
	''' Mono's binding sets Cancel from its own write as its field is validated (.NET's only sets it), which clears the
	''' refusal of a check attached before it. Attached again after the binding, the check runs last.
	''' </summary>
	Friend Shared Sub CheckAfterBinding(ByVal Field As Control, ByVal Check As System.ComponentModel.CancelEventHandler)
		' Removing before adding moves Check to the end of the Validating invocation list. If
		' Check was attached once or not at all, exactly one attachment remains, because
		' RemoveHandler does nothing for a delegate that is not attached, so calling this twice
		' does not make the check run twice.
		RemoveHandler Field.Validating, Check
		AddHandler Field.Validating, Check
	End Sub

	Friend Shared Function DataGridViewColumnExists(ByVal Datagrid As DataGridView, _
																									 ByVal ColumnName As String) As Boolean
		Dim fExists As Boolean = False

		' An empty name returns False without scanning. Otherwise every column's Name (not its
		' HeaderText) is compared, and the loop keeps running after a match, which leaves the
		' result unchanged.
		If ColumnName.Length > 0 Then
			For ColumnIndex As Int32 = 0 To Datagrid.Columns.Count - 1
				If Datagrid.Columns.Item(ColumnIndex).Name = ColumnName Then
					fExists = True
				End If
			Next
		End If
		Return fExists

	End Function

	''' <summary>
	''' Classifies Value against RequiredType and the inclusive bounds. Only GetType(Int32) and
	''' GetType(Double) are checked; any other type yields Ok for every non-blank value. Value must
	''' not be Nothing, since ToString is called on it first. Zero is tested before the range, so
	''' with LowerBound 1 a value of 0 yields IsZero, not OutOfRange.
	''' </summary>
	Friend Shared Function IsNumericValueValid(ByVal Value As Object, _
																						  ByVal RequiredType As System.Type, _
																							ByVal LowerBound As Decimal, _
																							ByVal UpperBound As Decimal) As IsNumericValueValidResult

		Dim Result As IsNumericValueValidResult = IsNumericValueValidResult.Ok
		Dim fProceed As Boolean = True

		' Prüfungen auf numerischen Wert
		' - kann numerisch konvertiert werden ?
		' - ist numerischer Wert positiv ?
		' - liegt der Wert in definiertem Bereich ?

		If Value.ToString.Trim.Length = 0 Then

			Result = IsNumericValueValidResult.IsEmpty
			fProceed = False

		End If

		If fProceed Then

			' Integer
			If RequiredType Is GetType(Int32) Then

				Try
					' A non-numeric string fails here with FormatException and maps to
					' ContentsInvalidChars. The Double is kept to detect whether the Int32
					' conversion changed the value. A string such as "12.5" fails inside
					' Convert.ToInt32 with FormatException, and "3000000000" throws
					' OverflowException and maps to OutOfRange.
					Dim DoubleValue As Double = Convert.ToDouble(Value)
					Dim IntValue As Int32 = Convert.ToInt32(Value)
					' Convert.ToInt32 rounds the Decimal bounds to the nearest even integer. A
					' bound outside the Int32 range throws OverflowException, which reports
					' OutOfRange for any value.
					Dim IntLowerBound As Int32 = Convert.ToInt32(LowerBound)
					Dim IntUpperBound As Int32 = Convert.ToInt32(UpperBound)
					If IntValue = 0 Then
						Result = IsNumericValueValidResult.IsZero
					End If
					' Result = 0 means Result is still Ok, so the range test is skipped once
					' IsZero has been set.
					If Result = 0 Then
						If IntValue < IntLowerBound Or IntValue > IntUpperBound Then
							Result = IsNumericValueValidResult.OutOfRange
						End If
					End If
                    If Result = IsNumericValueValidResult.Ok Then
                        ' Catches values that Convert.ToInt32 rounded instead of rejecting. A
                        ' boxed Double 7.6 becomes 8; since 8.0 differs from 7.6, the thrown
                        ' OverflowException reports OutOfRange. This runs only while the result is
                        ' Ok, so a value rounded to 0 stays IsZero.
                        If Convert.ToDouble(IntValue) <> DoubleValue Then
                            Throw New System.OverflowException
                        End If
                    End If
                Catch Ex As Exception
					' OverflowException maps to OutOfRange; any other exception, such as
					' FormatException from a non-numeric string, maps to ContentsInvalidChars.
					If TypeOf Ex Is OverflowException Then
						Result = IsNumericValueValidResult.OutOfRange
					Else
						Result = IsNumericValueValidResult.ContentsInvalidChars
					End If
				End Try

			End If

			' Currency
			If RequiredType Is GetType(Double) Then

				Try
					' No whole-number test is made for Double. 0.0 gives IsZero, and only non-zero
					' values are range-checked, e.g. 150.5 against 0 to 100 gives OutOfRange.
					Dim DoubleValue As Double = Convert.ToDouble(Value)
					Dim DoubleLowerBound As Double = Convert.ToDouble(LowerBound)
					Dim DoubleUpperBound As Double = Convert.ToDouble(UpperBound)

					If DoubleValue = 0.0 Then
						Result = IsNumericValueValidResult.IsZero
					ElseIf DoubleValue < DoubleLowerBound Or DoubleValue > DoubleUpperBound Then
						Result = IsNumericValueValidResult.OutOfRange
					End If

				Catch Ex As Exception
					If TypeOf Ex Is OverflowException Then
						Result = IsNumericValueValidResult.OutOfRange
					Else
						Result = IsNumericValueValidResult.ContentsInvalidChars
					End If
				End Try
			End If
		End If

		Return Result

	End Function
	''' <summary>
	''' Trimmed length decides first: a blank code gives IsEmpty, and more than 8 characters gives
	''' OutOfRange before any digit test, e.g. "123456789". Up to 8 characters, the untrimmed text
	''' goes to IsNumericValueValid as Int32 within 1 to 99999999. Int32 parsing accepts surrounding
	''' blanks, so " 42 " is Ok, and "00000000" gives IsZero.
	''' </summary>
	Friend Shared Function IsDatevCostCenterOrUnit_Or_Unit_Valid(ByVal CostCenterOrUnit As String) As IsCostCenterOrUnitValidResult
		Dim Result As IsCostCenterOrUnitValidResult = IsCostCenterOrUnitValidResult.Ok
		If CostCenterOrUnit.Trim.Length = 0 Then
			Result = IsCostCenterOrUnitValidResult.IsEmpty

		ElseIf CostCenterOrUnit.Trim.Length > 8 Then
			Result = IsCostCenterOrUnitValidResult.OutOfRange

		Else
			Select Case IsNumericValueValid(CostCenterOrUnit, GetType(Int32), 1, 99999999)
				Case IsNumericValueValidResult.IsEmpty
					Result = IsCostCenterOrUnitValidResult.IsEmpty
				Case IsNumericValueValidResult.IsZero
					Result = IsCostCenterOrUnitValidResult.IsZero
				Case IsNumericValueValidResult.OutOfRange
					Result = IsCostCenterOrUnitValidResult.OutOfRange
			End Select

		End If
		Return Result
	End Function

	Friend Shared Function IsSageCostCenter_Or_Unit_Valid(ByVal CostCenterORUnit As String) As IsCostCenterOrUnitValidResult
		Dim Result As IsCostCenterOrUnitValidResult = IsCostCenterOrUnitValidResult.Ok
		' After trimming, an empty or all-blank code returns Ok. Otherwise more than 12 characters
		' gives OutOfRange, and the exact text "0" gives IsZero while "00" passes. An inner space
		' gives ContentsInvalidChars; letters and other characters are accepted.
		CostCenterORUnit = CostCenterORUnit.Trim
		If CostCenterORUnit.Trim.Length > 0 Then
			If CostCenterORUnit.Trim.Length > 12 Then
				Result = IsCostCenterOrUnitValidResult.OutOfRange

			ElseIf CostCenterORUnit = "0" Then
				Result = IsCostCenterOrUnitValidResult.IsZero

			ElseIf CostCenterORUnit.Contains(" ") Then
				Result = IsCostCenterOrUnitValidResult.ContentsInvalidChars

			End If
		End If
		Return Result

	End Function


	''' <summary>
	''' Builds a new string one character at a time, replacing each character whose Asc code matches
	''' a listed case with the letter, § or € given there; every other character is copied
	''' unchanged. For characters above 127, Asc works through the current ANSI code page, so the
	''' result depends on that setting.
	''' </summary>
	Friend Shared Function ReplaceVowelMutation(ByVal Input As String) As String

		Dim Output As String = ""
		Dim [char] As String = ""

		For i As Integer = 0 To Input.Length - 1
			[char] = Input.Substring(i, 1)
			' Ü = Strg + ü = 154
			Select Case Asc([char])
				Case 21
					[char] = "§"
				Case 129
					[char] = "ü"
				Case 132
					[char] = "ä"
				Case 142
					[char] = "Ä"
				Case 148
					[char] = "ö"
				Case 153
					[char] = "Ö"
				Case 154
					[char] = "Ü"
				Case 225, 226
					[char] = "ß"
				Case 254
					[char] = "€"
				Case Else
			End Select
			Output += [char]
		Next

		Return Output

	End Function

	''' <summary>
	''' Upper-cases and trims both strings, then counts from one position past each hit, so matches
	''' may overlap. For example, "aaa" with "aa" gives 2, and " abcabc " with "BC" gives 2. The
	''' loop ends when IndexOf returns -1.
	''' </summary>
	Friend Shared Function GetSubstringCount(ByVal text As String, ByVal Substring As String) As Integer
		Dim Result As Integer = 0

		text = text.ToUpper.Trim
		Substring = Substring.ToUpper.Trim

		Dim i As Integer = 0
		While i >= 0
			i = text.IndexOf(Substring, i)
			If i >= 0 Then
				Result += 1
				i += 1
			End If
		End While
		Return Result

	End Function

	''' <summary>
	''' Pads the trimmed text with spaces on the right up to NeededLength, e.g. "  ab " with 5 gives
	''' "ab   ". If the trimmed text is longer, Space gets a negative count and throws. The empty
	''' Catch then returns the trimmed text at its full length, so the result is never cut.
	''' </summary>
	Friend Shared Function FillUp(ByVal Text As String, ByVal NeededLength As Int32) As String

		Text = Text.Trim
		Try
			Text += Space(NeededLength - Text.Length)
		Catch Ex As Exception

		End Try
		Return (Text)

	End Function

	''' <summary>
	''' Starts a new Excel instance through COM, writes the visible columns as a header row plus
	''' data rows, and leaves Excel visible for the user. An exception in the main path resets the
	''' cursor, drops the COM references and is thrown again to the caller.
	''' </summary>
	Friend Shared Sub DataGridViewToExcel(ByVal Grid As DataGridView, ByVal LandScape As Boolean)
		Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
		Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
		Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

		Dim RowNr As Int32 = 1
		Dim ColumnNr As Int32 = 1
		Dim DataArray As Object(,) = Nothing

		Try

			' Struktur
			Dim Column As DataGridViewColumn
			Dim Row As DataGridViewRow

			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


			xlApp = New Microsoft.Office.Interop.Excel.Application
			xlWorkbook = xlApp.Workbooks.Add()
			xlWorksheet = xlWorkbook.Worksheets(1)

			' Landscape
			If LandScape Then
				xlWorksheet.PageSetup.Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
			End If

			' Format für Decimal-Felder
			Dim DecimalPlacesFormat As String = "###,###,##0.00"
			' For Excel version 12.0 and below, the format string swaps '.' and ','; later
			' versions use ',' for groups and '.' for decimals.
			If CDbl(xlApp.Version) <= 12.0 Then
				DecimalPlacesFormat = "###.###.##0,00"
			End If

			' Spaltenbreite & Format Spalten
			ColumnNr = 1
			' ColumnNr counts only visible columns, so hidden grid columns leave no gap in the
			' sheet. The header, data and AutoFit loops repeat this visible-only numbering and
			' must stay in step. Columns default to right alignment; String goes left, Boolean is
			' centered, and Double and Decimal get the number format.
			For Each Column In Grid.Columns
				If Column.Visible Then
					With CType(xlWorksheet.Columns(ColumnNr, Type.Missing), Microsoft.Office.Interop.Excel.Range)

						.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight

						If Column.ValueType Is Nothing = False Then
							' DateTime, String, Boolean, Single, Double, Decimal

							Select Case Column.ValueType.Name
								Case "DateTime"
								Case "String"
									.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
								Case "Boolean"
									.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
								Case "Double", "Decimal"
									.NumberFormat = DecimalPlacesFormat
								Case Else
							End Select

						End If
					End With
					ColumnNr += 1
				End If

			Next

			' Header
			RowNr = 1
			ColumnNr = 1
			For Each Column In Grid.Columns
				If Column.Visible Then
					With CType(xlWorksheet.Cells(RowNr, ColumnNr), Microsoft.Office.Interop.Excel.Range)
						Dim HeaderText As String = Column.HeaderText
						' A CR LF inside a header becomes a lone LF, which Excel shows as a line
						' break within the cell.
						HeaderText = HeaderText.Replace(Chr(13) & Chr(10), Chr(10))
						.Value(Type.Missing) = HeaderText
						.Interior.ColorIndex = 15
						.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
						.Font.Bold = True
					End With
					ColumnNr += 1
				End If
			Next

			If Grid.RowCount > 0 Then

				RowNr = 0


				' Daten
				' Datenarray erstellen
				ReDim DataArray(Grid.RowCount, Grid.ColumnCount)

				For Each Row In Grid.Rows

					ColumnNr = 0
					For Each Column In Grid.Columns
						If Column.Visible Then

							If Column.ValueType Is Nothing = False Then

								' Empty formatted text leaves the cell blank. A column without a
								' ValueType is skipped but still takes a column position.
								Dim Text As String = Row.Cells(Column.Index).EditedFormattedValue.ToString.Trim
								If Text <> "" Then
									' DateTime, String, Boolean, Single, Double, Decimal
									Select Case Column.ValueType.Name
										Case "DateTime"
											' Einrigung wegen Fehler mit String , der nach Datum aussieht aber nicht in Datum umgewandelt werden kann

											Try
												' Text that looks like a date but that CDate cannot
												' convert falls back to the formatted value as shown
												' in the grid.
												DataArray(RowNr, ColumnNr) = CDate(Text)
											Catch ex As Exception
												DataArray(RowNr, ColumnNr) = Row.Cells(Column.Index).EditedFormattedValue
											End Try

										Case "Boolean"
											' True becomes "x" and False becomes an empty string.
											DataArray(RowNr, ColumnNr) = ""
											If CBool(Row.Cells(Column.Index).EditedFormattedValue) Then
												DataArray(RowNr, ColumnNr) = "x"
											End If
										Case "Decimal"
											DataArray(RowNr, ColumnNr) = CDec(Row.Cells(Column.Index).EditedFormattedValue)
										Case "Double"
											DataArray(RowNr, ColumnNr) = CDbl(Row.Cells(Column.Index).EditedFormattedValue)
										Case Else
											DataArray(RowNr, ColumnNr) = Row.Cells(Column.Index).EditedFormattedValue
									End Select
								End If
							End If
							ColumnNr += 1
						End If
					Next
					RowNr += 1
				Next
				' A single bulk assignment starts at A2, below the header, and covers RowCount by
				' ColumnCount cells of the array. With 3 rows and 5 columns, 2 of them hidden, it
				' fills A2:E4, and columns D and E receive only empty cells.
				xlWorksheet.Range("A2").Resize(Grid.RowCount, Grid.ColumnCount).Value(Type.Missing) = DataArray

				ColumnNr = 1
				Try
					For Each Column In Grid.Columns
						If Column.Visible Then
							xlWorksheet.Columns(ColumnNr, Type.Missing).AutoFit()
							ColumnNr += 1
						End If
					Next
					' After the loop ColumnNr is one past the last visible column, so subtracting
					' 1 leaves the number of visible columns for the border range. AutoFit errors
					' are ignored.
					ColumnNr -= 1

				Catch ex As Exception

				End Try

				' Adding the header row to Rows.Count gives the last row of the bordered block; 10
				' data rows give a block from A1 down to row 11.
				RowNr = Grid.Rows.Count + 1

				' Validierung der Zellgrenzen, ohne Korrektur, kommt es zu COM-Exceptions + ApplicationExit
				If RowNr < 1 Then RowNr = 1
				If ColumnNr < 1 Then ColumnNr = 1

				Try
					' Thin continuous lines on the outer edges and all inner lines frame the
					' header and data as a grid. Formatting errors are ignored so the code still
					' goes on to show Excel.
					With xlWorksheet.Range(xlWorksheet.Cells(1, 1), xlWorksheet.Cells(RowNr, ColumnNr))
						With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft)
							.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
							.Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
						End With
						With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop)
							.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
							.Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
						End With
						With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
							.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
							.Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
						End With
						With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
							.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
							.Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
						End With
						With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideVertical)
							.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
							.Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
						End With
						With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideHorizontal)
							.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
							.Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
						End With
					End With

				Catch ex As Exception

				End Try

			End If
			' Excel anzeigen
			xlApp.Visible = True
			xlWorkbook.Activate()
			xlWorksheet.Activate()

			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

			DataArray = Nothing
			xlWorksheet = Nothing
			xlWorkbook = Nothing
			xlApp = Nothing

			' The references are dropped and a collection is forced so the COM wrappers can be
			' released; the visible Excel keeps running for the user.
			GC.Collect()

		Catch Ex As Exception

			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			xlWorksheet = Nothing
			xlWorkbook = Nothing
			xlApp = Nothing
			GC.Collect()

			' After the same cleanup, the caller receives the exception that was caught.
			Throw Ex

		End Try

	End Sub

	''' <summary>
	''' Compares dot-separated versions part by part as integers, after padding the shorter one with
	''' zeros. "1.2" and "1.2.0" give 0, and "1.10" against "1.9" gives 1 because 10 &gt; 9. A part
	''' that is not an integer, such as "b" in "1.b", counts as 0 because TryParse leaves 0 on
	''' failure; the first differing part decides the result.
	''' </summary>
	Friend Shared Function VersionCompare(ByVal Version1 As String, ByVal Version2 As String) As Int32
		' returns: 
		' 0 --> gleiche version
		' 1 --> Version1 > Version 2
		' -1 --> Version < Version2

		Dim Result As Int32 = 0
		Dim aChar(0) As Char
		aChar(0) = Convert.ToChar(".")

		Dim aVersion1() As String = Version1.Split(aChar)
		Dim aVersion2() As String = Version2.Split(aChar)

		If aVersion1 Is Nothing OrElse aVersion1.Length <= 0 Then
			Throw New ApplicationException("Fehler, Version1 ist leer")
		ElseIf aVersion2 Is Nothing OrElse aVersion2.Length <= 0 Then
			Throw New ApplicationException("Fehler, Version2 ist leer")
		End If

		Dim MaxLength As Int32 = aVersion1.Length
		If aVersion2.Length > MaxLength Then
			MaxLength = aVersion2.Length
		End If

		Dim aVersion1Normalized As New List(Of Int32)
		Dim aVersion2Normalized As New List(Of Int32)

		' Listen mit gleiche Anzahl Elemente belegen
		For i As Int32 = 0 To MaxLength - 1
			aVersion1Normalized.Add(0)
			aVersion2Normalized.Add(0)
		Next

		' Get Versionvalues
		For PartCount As Int32 = 0 To aVersion1.Length - 1
			Dim Part As Int32 = 0
			Int32.TryParse(aVersion1(PartCount).Trim, Part)
			aVersion1Normalized(PartCount) = Part
		Next
		For PartCount As Int32 = 0 To aVersion2.Length - 1
			Dim Part As Int32 = 0
			Int32.TryParse(aVersion2(PartCount).Trim, Part)
			aVersion2Normalized(PartCount) = Part
		Next

		For PartCount As Int32 = 0 To MaxLength - 1
			If aVersion1Normalized(PartCount) < aVersion2Normalized(PartCount) Then
				Result = -1
				Exit For
			ElseIf aVersion1Normalized(PartCount) > aVersion2Normalized(PartCount) Then
				Result = 1
				Exit For
			End If
		Next

		Return Result

	End Function

End Class
