' Builds semicolon-separated payroll import text files in Windows-1252 from the rows of the
' WageData view, either in an Addison layout or as a pair of Sage Office Line files. Each row is
' first filtered by mandate number. Each of its columns is then passed to GetWageValues, which
' decides whether the column yields a wage value, its template, its factors and whether it is a
' special export. A separate set of absence periods from GetAbsenceTimePeriods feeds the Sage
' absence file. The writers share the same mandate rule and the same special-export filter, and
' they update an optional progress bar while writing. Small helpers resolve cost center and cost
' unit with a store-level fallback, and small nested exception, counter and comparer classes
' support the rest of the partial class.
Imports System.Text
Imports System.IO
Imports GarriZa.NorroDex
Imports ixnoviaPDFManager.ixnoviaPDFManager
Imports ixnoviaUniversal.Universal

Partial Class ToshibaTecWage


    ''' <summary>
    ''' Writes one line for every qualifying pair of row and column to IMP_LBW_&lt;mandate&gt;.TXT.
    ''' It returns the file name and the number of lines written. The file is created and the name
    ''' is returned even when no line qualifies.
    ''' </summary>
    Private Function CreateAddisonWageFile(ExportPath As String, MandateNo As Integer, IsDefaultMandateNo As Boolean, ProgBar As System.Windows.Forms.ToolStripProgressBar, NewExportMonth As Integer, NewExportYear As Integer, OnlyExportSpecialWageValues As Boolean, ExportWithSpecialWageValues As Boolean) As CreateAddisonWageFileResult

        Dim ReturnValues As CreateAddisonWageFileResult = Nothing
        ReturnValues = New CreateAddisonWageFileResult
        ReturnValues.CreatedFileName = ""
        ReturnValues.WriteCounter = 0


        ' The export period defaults to the store's current period and is replaced only when both
        ' the new month and the new year are positive. A month of 5 with a year of 0 keeps the
        ' store period.
        Dim ExportMonth As Integer = MyStore.CurrentPeriodMonth
        Dim ExportYear As Integer = MyStore.CurrentPeriodYear

        If NewExportMonth > 0 And NewExportYear > 0 Then
            ExportMonth = NewExportMonth
            ExportYear = NewExportYear
        End If

        If NewExportMonth > 0 And NewExportYear > 0 Then
            ExportMonth = NewExportMonth
            ExportYear = NewExportYear
        End If

        ' For example, MandateNo 12 produces "<ExportPath>\IMP_LBW_12.TXT". The StreamWriter below
        ' opens with append set to False, so an existing file of that name is overwritten.
        Dim SlipFileName As String = ExportPath & "\IMP_LBW_" & MandateNo.ToString.Trim & ".TXT"

        Dim MyView As DataView = WageData
        Dim MyTable As DataTable = WageData.Table


        Dim sw As StreamWriter = Nothing

        Try

            If ProgBar IsNot Nothing Then
                ProgBar.Visible = True
                ProgBar.Minimum = 0
                ProgBar.Maximum = MyView.Count
                ProgBar.Available = True

            End If
            Dim ProgCounter As Integer = 0

            ' Code page 1252 is the Windows Western European encoding, so umlauts in cost centers
            ' are written as single bytes.
            Dim WriterEncoding As Encoding = System.Text.Encoding.GetEncoding(1252)

            sw = New StreamWriter(SlipFileName, False, WriterEncoding)


            ' Rows come from the view, so its filter and sort order apply. Columns come from the
            ' underlying table, so every column, including the key and date columns, is offered to
            ' GetWageValues. A WageTemplateID of -1 from that call is what excludes a column.
            For Each drv As DataRowView In MyView


                ProgCounter += 1

                If ProgBar IsNot Nothing Then
                    ProgBar.Value = ProgCounter

                End If

                Dim dr As DataRow = drv.Row

                Dim AddMandate As Boolean = False
                ' Mandate rule: the default mandate takes rows whose AlternateMandateNo is 0. Any
                ' other mandate takes only rows whose AlternateMandateNo equals MandateNo. CInt
                ' fails on DBNull, and that failure is wrapped at the Catch below.
                Dim MandateValue As Integer = CInt(dr("AlternateMandateNo"))

                If IsDefaultMandateNo And MandateValue = 0 Then
                    AddMandate = True

                End If

                If Not IsDefaultMandateNo And MandateValue = MandateNo Then
                    AddMandate = True

                End If

                If AddMandate Then


                    Dim PersNo As Integer = CInt(dr("PersNoExport"))

                    ' Without a Date column, ValueDate keeps its default value, which compares
                    ' equal to Nothing further down and leaves the day field empty.
                    Dim ValueDate As DateTime
                    If WageDataHasDateColumn Then
                        ValueDate = CDate(dr("Date")).Date


                    End If

                    For Each dc As DataColumn In MyTable.Columns

                        Dim AddLW As Boolean = True

                        Dim WageValues As GetWageValuesResult = GetWageValues(dr, dc.ColumnName)

                        If WageValues.WageTemplateID = -1 Then
                            AddLW = False
                        End If

                        If AddLW Then
                            ' A value is dropped when GetWageValues reports it incomplete or when
                            ' its main factor is zero, so a column with only a second factor
                            ' writes nothing.
                            If Not WageValues.ValuesComplete OrElse WageValues.MainFactor = 0 Then
                                AddLW = False

                            End If

                        End If

                        ' Special-export filter: when OnlyExportSpecialWageValues is True, only
                        ' special values pass. Otherwise special values pass only when
                        ' ExportWithSpecialWageValues is True, and normal values always pass.
                        If AddLW Then
                            If OnlyExportSpecialWageValues Then
                                If Not WageValues.SpecialWageExport Then
                                    AddLW = False
                                End If

                            Else
                                If Not ExportWithSpecialWageValues Then
                                    If WageValues.SpecialWageExport Then
                                        AddLW = False
                                    End If

                                End If

                            End If

                        End If

                        If AddLW Then

                            AddLW = False

                            ' The unit decides which of the days, hours or amount fields receives
                            ' MainFactor, and the other two stay 0. A unit outside these three
                            ' leaves AddLW False, so no line is written. For example, unit Hours
                            ' with MainFactor 7.5 and SecondFactor 12 gives value "12.00", days
                            ' "0.00", hours "7.50" and amount "0.00".
                            Dim Unit As MainFactorUnits = GetWageValueUnit(WageValues.WageTemplateID)
                            Dim Hours As Double = 0
                            Dim Days As Double = 0
                            Dim Amount As Double = 0

                            Select Case Unit
                                Case MainFactorUnits.Hours
                                    Hours = WageValues.MainFactor
                                    AddLW = True

                                Case MainFactorUnits.Days
                                    Days = WageValues.MainFactor
                                    AddLW = True
                                Case MainFactorUnits.Amount
                                    Amount = WageValues.MainFactor
                                    AddLW = True
                            End Select

                            Dim value As Double = WageValues.SecondFactor


                            If AddLW Then
                                Dim MandateNoStr As String = MandateNo.ToString
                                Dim PersNoStr As String = PersNo.ToString.Trim
                                Dim LA As String = WageValues.LA.ToString
                                Dim CostCenter As String = ""
                                Dim CostUnit As String = ""

                                If MyStore.HasCostCenter Then
                                    CostCenter = WageValues.CostCenter
                                    CostUnit = WageValues.CostUnit
                                End If
                                Dim Day As String = ""

                                ' A DateTime compared with Nothing is tested against
                                ' DateTime.MinValue, so only a real date column value fills the
                                ' day of month, for example "5" without a leading zero.
                                If ValueDate <> Nothing Then
                                    Day = ValueDate.Day.ToString
                                End If

                                Dim myDate As String
                                ' The period field is always the first of the export month, padded
                                ' to two digits for the month and four for the year, so month 3
                                ' gives "01.03." followed by the year. VB Format uses the current
                                ' culture's decimal separator for the "0.00" fields.
                                myDate = "01." & Format(ExportMonth, "00") & "." & Format(ExportYear, "0000")
                                Dim StrValue As String = Format(value, "0.00")
                                Dim StrDays As String = Format(Days, "0.00")
                                Dim StrHours As String = Format(Hours, "0.00")
                                Dim StrAmount As String = Format(Amount, "0.00")

                                ' There are twelve fields: mandate, personnel number, LA, cost
                                ' center, cost unit, day, period, value, a fixed 0, days, hours
                                ' and amount. Cost center and cost unit stay empty when the store
                                ' has no cost centers.
                                Dim AddisonString As String = MandateNoStr & ";" & PersNoStr & ";" & LA & ";" & CostCenter & ";" & CostUnit & ";" & Day & ";" & myDate & ";" & StrValue & ";0;" & StrDays & ";" & StrHours & ";" & StrAmount
                                sw.WriteLine(AddisonString)
                                ReturnValues.WriteCounter += 1

                            End If

                        End If

                    Next


                End If

            Next


        Catch ex As Exception
            ' Any failure, including failure to create the file, is rethrown as
            ' WageDataExportException with the original message and stack trace embedded in its
            ' text. A partially written file stays on disk.
            Throw New WageDataExportException("Fehler in Export Addison-Lohn" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)

        Finally

            ' The Finally block closes the writer and hides the progress bar whether the loop
            ' succeeded or failed.
            If sw IsNot Nothing Then
                sw.Close()

            End If

            If ProgBar IsNot Nothing Then
                ProgBar.Visible = False

            End If

        End Try

        ReturnValues.CreatedFileName = SlipFileName

        ' Only the default mandate's file name goes to the clipboard. Clipboard access can fail
        ' while another process holds it, so errors there are swallowed and do not fail the
        ' export.
        If IsDefaultMandateNo Then
            Try
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(SlipFileName)

            Catch ex As Exception

            End Try
        End If


        Return ReturnValues


    End Function


    ''' <summary>
    ''' Produces two Sage Office Line files, one for normal wage values and one for absence periods.
    ''' It returns the names of those that received at least one line, joined by newlines, and the
    ''' sum of their line counts.
    ''' </summary>
    Private Function CreateSageOfficeLineWageFiles(ExportPath As String, MandateNo As Integer, IsDefaultMandateNo As Boolean, ProgBar As System.Windows.Forms.ToolStripProgressBar, NewExportMonth As Integer, NewExportYear As Integer, OnlyExportSpecialWageValues As Boolean, ExportWithSpecialWageValues As Boolean) As CreateSageOfficeLineFileResult

        Dim MyNormalWageValues As New List(Of DataRow)
        Dim AbsenceTimePeriods As List(Of AbsenceTimePeriod)

        Dim MyDataView As DataView = WageData

        ' The rows are copied out of the view into a list so that the normal-values writer and
        ' GetAbsenceTimePeriods work from the same snapshot, in view order.
        For Each drv As DataRowView In MyDataView
            MyNormalWageValues.Add(drv.Row)
        Next

        ' Absence periods are built from all rows before mandate filtering. The absence writer
        ' then filters each period by its own AlternateMandateNo.
        AbsenceTimePeriods = GetAbsenceTimePeriods(MyNormalWageValues)

        Dim ExportMonth As Integer = MyStore.CurrentPeriodMonth
        Dim ExportYear As Integer = MyStore.CurrentPeriodYear

        If NewExportMonth > 0 And NewExportYear > 0 Then
            ExportMonth = NewExportMonth
            ExportYear = NewExportYear
        End If

        ' For mandate 12 this gives Sage_OL_Lohn_12.txt, and the absence file below is
        ' Sage_OL_Lohn_FZ_12.txt.
        Dim NormalExportFileName As String = ExportPath & "\Sage_OL_Lohn_" & MandateNo.ToString.Trim & ".txt"
        Dim ExportedNormalWageValues As Integer = 0
        Try
            ExportedNormalWageValues = CreateSageOfficeLineNormalWageValuesFile(NormalExportFileName, MyNormalWageValues, MandateNo, IsDefaultMandateNo, ProgBar, ExportMonth, ExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
        Catch ex As Exception
            ' Each writer's failure is wrapped with a message naming which of the two files
            ' failed. A failure in the normal file stops the absence file from being written.
            Throw New WageDataExportException("Fehler beim Export nach Sage-Office-Line (normale Lohnwerte)." & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try

        Dim AbsenceExportFileName As String = ExportPath & "\Sage_OL_Lohn_FZ_" & MandateNo.ToString.Trim & ".txt"
        Dim ExportedAbsencePeriods As Integer = 0
        Try
            ExportedAbsencePeriods = CreateSageOfficeLineAbsenceWageValuesFile(AbsenceExportFileName, AbsenceTimePeriods, MandateNo, IsDefaultMandateNo, ProgBar, ExportMonth, ExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)

        Catch ex As Exception
            Throw New WageDataExportException("Fehler beim Export nach Sage-Office-Line (Fehlzeiten)." & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try

        ' For example, 5 normal lines and 0 absence lines give only the normal file name with a
        ' count of 5. With 5 and 2, both names are returned, separated by a newline, with a count
        ' of 7. A file that was opened but got no lines is still on disk, yet it is not reported.
        Dim CreatedFileNames As String = ""
        Dim WriteCounter As Integer = 0

        If ExportedNormalWageValues > 0 Then
            CreatedFileNames = NormalExportFileName
            WriteCounter = ExportedNormalWageValues
        End If


        If ExportedAbsencePeriods > 0 Then
            If CreatedFileNames.Length > 0 Then
                CreatedFileNames &= vbNewLine
            End If

            CreatedFileNames &= AbsenceExportFileName
            WriteCounter += ExportedAbsencePeriods
        End If

        Return New CreateSageOfficeLineFileResult With {.CreatedFileName = CreatedFileNames, .WriteCounter = WriteCounter}

    End Function

    ''' <summary>
    ''' Creates the normal wage values export file for Sage Office Line
    ''' </summary>
    ''' <param name="ExportFileName">File name for the export file</param>
    ''' <returns>number of exported wage values</returns>
    Private Function CreateSageOfficeLineNormalWageValuesFile(ExportFileName As String, WageValues As List(Of DataRow), MandateNo As Integer, IsDefaultMandateNo As Boolean, ProgBar As System.Windows.Forms.ToolStripProgressBar, ExportMonth As Integer, ExportYear As Integer, OnlyExportSpecialWageValues As Boolean, ExportWithSpecialWageValues As Boolean) As Integer

        'Bei Sage - Office Line werden nur die normalen Lohnwerte ausgegeben
        Dim ValueCounter As Integer = 0

        ' Code page 1252 is the Windows Western European encoding. It matches the Addison file and
        ' the absence file.
        Dim FileEncoding As Encoding = System.Text.Encoding.GetEncoding(1252)
        Dim MyWriter As StreamWriter = Nothing

        Dim MyTable As DataTable = Nothing


        ' An empty list creates no file, leaves the progress bar untouched and returns 0.
        If WageValues.Count > 0 Then

            If ProgBar IsNot Nothing Then
                ProgBar.Visible = True
                ProgBar.Minimum = 0
                ProgBar.Maximum = WageValues.Count
                ProgBar.Available = True
            End If

            Dim ProgCounter As Integer = 0

            ' The column set is taken from the first row's table, which holds for all rows because
            ' they come from the same view.
            MyTable = WageValues(0).Table

            ' Columns named in these mappings are skipped in this file, whatever value they hold.
            Dim MultipleWageColumns As List(Of tabStoreWageDataTemplateColumnMappingRow) = WageDataTemplateColumnMappingsAbsenceTime()

            Try

                MyWriter = New StreamWriter(ExportFileName, False, FileEncoding)

                For Each MyDataRow In WageValues

                    ProgCounter += 1

                    If ProgBar IsNot Nothing Then
                        ProgBar.Value = ProgCounter

                    End If

                    Dim WriteMyRow As Boolean = False

                    Dim MandateValue As Integer = CInt(MyDataRow("AlternateMandateNo"))

                    If IsDefaultMandateNo And MandateValue = 0 Then
                        WriteMyRow = True

                    End If

                    'Mandate number in the row has to match the selected mandate
                    If Not IsDefaultMandateNo And MandateValue = MandateNo Then
                        WriteMyRow = True

                    End If

                    If WriteMyRow Then

                        Dim PersNoExport As Integer = CInt(MyDataRow("PersNoExport"))

                        Dim ValueDate As DateTime
                        If WageDataHasDateColumn Then
                            ValueDate = CDate(MyDataRow("Date")).Date
                        End If

                        ' For Each column
                        For Each dc As DataColumn In MyTable.Columns

                            ' Despite its name, this flag means "skip this column". It is set by a
                            ' mapping match, by a template ID of -1, by an incomplete or zero
                            ' value, or by the special-export filter, and each later check runs
                            ' only while it is still False.
                            Dim AddedInMultipleExports As Boolean = False
                            Dim WageValueResult As GetWageValuesResult = New GetWageValuesResult With {.BS = ""}

                            If MultipleWageColumns.Count > 0 Then
                                For Each WageTemplateColumnRow As tabStoreWageDataTemplateColumnMappingRow In MultipleWageColumns
                                    If dc.ColumnName = WageTemplateColumnRow.ColumnName Then
                                        AddedInMultipleExports = True
                                        Exit For
                                    End If
                                Next
                            End If

                            If Not AddedInMultipleExports Then
                                WageValueResult = GetWageValues(MyDataRow, dc.ColumnName)
                                If WageValueResult.WageTemplateID = -1 Then
                                    AddedInMultipleExports = True
                                End If
                            End If

                            If Not AddedInMultipleExports Then
                                If Not WageValueResult.ValuesComplete OrElse WageValueResult.MainFactor = 0 Then
                                    AddedInMultipleExports = True
                                End If
                            End If

                            If Not AddedInMultipleExports Then
                                If OnlyExportSpecialWageValues Then
                                    If Not WageValueResult.SpecialWageExport Then
                                        AddedInMultipleExports = True
                                    End If

                                Else
                                    If Not ExportWithSpecialWageValues Then
                                        If WageValueResult.SpecialWageExport Then
                                            AddedInMultipleExports = True
                                        End If
                                    End If

                                End If
                            End If

                            If Not AddedInMultipleExports Then

                                ' This mapping differs from the Addison file. Hours and Days both
                                ' go to the first numeric field, and Amount goes to the second.
                                ' Any other unit leaves HoursDays False, so no line is written.
                                Dim Unit As MainFactorUnits = GetWageValueUnit(WageValueResult.WageTemplateID)
                                Dim HoursDays As Boolean = False

                                Dim Hours As Double = 0
                                Dim Days As Double = 0
                                Select Case Unit
                                    Case MainFactorUnits.Hours, MainFactorUnits.Days
                                        Hours = WageValueResult.MainFactor
                                        HoursDays = True

                                    Case MainFactorUnits.Amount
                                        Days = WageValueResult.MainFactor
                                        HoursDays = True
                                End Select

                                Dim ValueAmount As Double = WageValueResult.SecondFactor
                                ' The second numeric field takes either an Amount-unit main factor
                                ' or the second factor, never both. For example, unit Hours with 8
                                ' and 15 gives "8.00" and "15.00". Unit Amount with 50 and 0 gives
                                ' "0.00" and "50.00". Unit Amount with 50 and 3 throws, which
                                ' aborts the whole file.
                                If ValueAmount <> 0 And Days <> 0 Then
                                    Throw New ApplicationException("Doppelte Betragsübergabe in Lohnwert!")
                                End If
                                If ValueAmount <> 0 Then
                                    Days = ValueAmount
                                End If

                                If HoursDays Then
                                    Dim MandateNoStr As String = MandateNo.ToString
                                    Dim PersNoStr As String = PersNoExport.ToString.Trim
                                    Dim LA As String = WageValueResult.LA.ToString
                                    Dim BS As String = WageValueResult.BS
                                    Dim CostCenter As String = ""
                                    Dim CostUnit As String = ""

                                    If MyStore.HasCostCenter Then
                                        CostCenter = WageValueResult.CostCenter
                                        CostUnit = WageValueResult.CostUnit
                                    End If
                                    Dim Day As String = ""

                                    If ValueDate <> Nothing Then
                                        Day = ValueDate.Day.ToString
                                    End If

                                    Dim myDate As String
                                    myDate = "01." & Format(ExportMonth, "00") & "." & Format(ExportYear, "0000")
                                    Dim StrHours As String = Format(Hours, "0.00")
                                    Dim StrDays As String = Format(Days, "0.00")

                                    ' There are fourteen fields: mandate, month without padding,
                                    ' year, personnel number, LA, day, quoted cost center, quoted
                                    ' cost unit, quoted BS, hours, second value, a literal 0,00
                                    ' with a comma, and two empty quoted fields.
                                    Dim SageLine As String = MandateNo.ToString & ";" & ExportMonth.ToString & ";" & ExportYear.ToString & ";" & PersNoExport.ToString & ";" & LA.ToString & ";" & Day & ";" & """" & CostCenter & """;" & """" & CostUnit & """;" & """" & BS & """;" & StrHours & ";" & StrDays & ";0,00;" & """"";" & """"""

                                    MyWriter.WriteLine(SageLine)
                                    ValueCounter += 1

                                End If

                            End If

                        Next ' For each column

                    End If

                Next ' For each DataRow

                ' On success the writer is closed before the clipboard step, so the file is
                ' complete when its name is offered.
                MyWriter.Close()
                MyWriter.Dispose()

                If ProgBar IsNot Nothing Then
                    ProgBar.Visible = False

                End If

                ' The clipboard receives only the normal-values file name, and only for the
                ' default mandate. Clipboard errors are ignored.
                If IsDefaultMandateNo Then
                    Try
                        My.Computer.Clipboard.Clear()
                        My.Computer.Clipboard.SetText(ExportFileName)

                    Catch ex As Exception

                    End Try
                End If


            Catch ex As Exception
                ' On failure the writer is closed and the progress bar hidden before the exception
                ' is rethrown to CreateSageOfficeLineWageFiles, which wraps it.
                If MyWriter IsNot Nothing Then
                    MyWriter.Close()
                    MyWriter.Dispose()
                End If

                If ProgBar IsNot Nothing Then
                    ProgBar.Visible = False

                End If

                Throw ex

            End Try

        End If

        Return ValueCounter

    End Function

    ''' <summary>
    ''' Writes one line per absence period that passes the mandate rule and the special-export
    ''' filter, and returns the number of lines. No template, unit or cost-center lookup is done
    ''' here because each period already carries its LA number and day values.
    ''' </summary>
    Private Function CreateSageOfficeLineAbsenceWageValuesFile(ExportFileName As String, AbsencePeriods As List(Of AbsenceTimePeriod), MandateNo As Integer, IsDefaultMandateNo As Boolean, ProgBar As System.Windows.Forms.ToolStripProgressBar, ExportMonth As Integer, ExportYear As Integer, OnlyExportSpecialWageValues As Boolean, ExportWithSpecialWageValues As Boolean) As Integer

        'Only absence times are exported
        Dim ValueCounter As Integer = 0

        Dim FileEncoding As Encoding = System.Text.Encoding.GetEncoding(1252)
        Dim MyWriter As StreamWriter = Nothing


        ' With no periods, no file is created and the result is 0.
        If AbsencePeriods.Count > 0 Then

            If ProgBar IsNot Nothing Then
                ProgBar.Visible = True
                ProgBar.Minimum = 0
                ProgBar.Maximum = AbsencePeriods.Count
                ProgBar.Available = True

            End If

            Dim ProgCounter As Integer = 0

            Try

                MyWriter = New StreamWriter(ExportFileName, False, FileEncoding)

                For Each MyDataRow In AbsencePeriods

                    ProgCounter += 1

                    If ProgBar IsNot Nothing Then
                        ProgBar.Value = ProgCounter

                    End If

                    Dim WriteMyRow As Boolean = False

                    ' This is the same mandate rule as for rows: AlternateMandateNo 0 for the
                    ' default mandate, otherwise an exact match with MandateNo.
                    Dim MandateValue As Integer = MyDataRow.AlternateMandateNo

                    If IsDefaultMandateNo And MandateValue = 0 Then
                        WriteMyRow = True

                    End If

                    'Mandate number in the row has to match the selected mandate
                    If Not IsDefaultMandateNo And MandateValue = MandateNo Then
                        WriteMyRow = True

                    End If

                    If WriteMyRow Then
                        ' This is the same special-export filter as for normal values, applied to
                        ' the period's SpecialWageExport flag.
                        If OnlyExportSpecialWageValues Then
                            If Not MyDataRow.SpecialWageExport Then
                                WriteMyRow = False
                            End If

                        Else
                            If Not ExportWithSpecialWageValues Then
                                If MyDataRow.SpecialWageExport Then
                                    WriteMyRow = False
                                End If
                            End If

                        End If

                    End If

                    If WriteMyRow Then

                        Dim PersNoExport As Integer = MyDataRow.PersNoExport

                        Dim LA As String = MyDataRow.LANo.ToString
                        ' Dates are written day first with four-digit years. The first and last
                        ' day values keep one decimal, so 0.5 becomes "0.5" with the current
                        ' culture's separator and 1 becomes "1.0".
                        Dim AbsenceFrom As String = Format(MyDataRow.AbsenceFrom, "dd.MM.yyyy")
                        Dim AbsenceTo As String = Format(MyDataRow.AbsenceTo, "dd.MM.yyyy")
                        Dim DecFirstDayValue As String = Format(MyDataRow.FirstDayValue, "0.0")
                        Dim DecLastDayValue As String = Format(MyDataRow.LastDayValue, "0.0")

                        ' There are twelve fields: mandate, month, year, personnel number, LA,
                        ' from date, an empty field, to date, a quoted N, an empty quoted field,
                        ' the first-day value and the last-day value.
                        Dim SageLine As String = MandateNo.ToString & ";" & ExportMonth.ToString & ";" & ExportYear.ToString & ";" & PersNoExport.ToString & ";" & LA & ";" & AbsenceFrom & ";;" & AbsenceTo & ";""N"";"""";" & DecFirstDayValue & ";" & DecLastDayValue

                        MyWriter.WriteLine(SageLine)
                        ValueCounter += 1



                    End If

                Next

                MyWriter.Close()
                MyWriter.Dispose()


                If ProgBar IsNot Nothing Then
                    ProgBar.Visible = False

                End If

            Catch ex As Exception
                If MyWriter IsNot Nothing Then
                    MyWriter.Close()
                    MyWriter.Dispose()
                End If

                If ProgBar IsNot Nothing Then
                    ProgBar.Visible = False

                End If

                Throw ex

            End Try

        End If

        Return ValueCounter

    End Function


    ''' <summary>
    ''' Returns "" unless the store uses cost centers and a template is given that is not flagged
    ''' BookWithoutCostcenter. In that case it returns the template's trimmed cost center, falling
    ''' back to the store's cost center from GetCostCenter(False) when that one is blank and
    ''' reported valid.
    ''' </summary>
    Private Function GetCurrentCostCenter(drTemplate As tabStoreWageTemplatesRow) As String

        Dim ReturnValue As String = ""

        Dim CreateCostCenter As Boolean = True

        If Not MyStore.HasCostCenter Then
            CreateCostCenter = False
        End If

        If drTemplate Is Nothing Then
            CreateCostCenter = False

        Else
            If drTemplate.BookWithoutCostcenter Then
                CreateCostCenter = False
            End If

        End If


        If CreateCostCenter Then
            ReturnValue = drTemplate.CostCenter.Trim

            If ReturnValue.Length = 0 Then
                Dim CostCenterInfo As Store.GetCostCenterResult = MyStore.GetCostCenter(False)

                If CostCenterInfo.IsValid Then
                    ReturnValue = CostCenterInfo.CostCenter
                End If

            End If

        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Mirrors GetCurrentCostCenter for the cost unit. The same HasCostCenter and
    ''' BookWithoutCostcenter checks gate it, and GetCostUnit(False) is the fallback when the
    ''' template's trimmed value is blank.
    ''' </summary>
    Private Function GetCurrentCostUnit(drTemplate As tabStoreWageTemplatesRow) As String

        Dim ReturnValue As String = ""

        Dim CreateCostCenter As Boolean = True

        If Not MyStore.HasCostCenter Then
            CreateCostCenter = False
        End If

        If drTemplate Is Nothing Then
            CreateCostCenter = False

        Else
            If drTemplate.BookWithoutCostcenter Then
                CreateCostCenter = False
            End If

        End If


        If CreateCostCenter Then
            ReturnValue = drTemplate.CostUnit.Trim

            If ReturnValue.Length = 0 Then
                Dim CostUnitInfo As Store.GetCostUnitResult = MyStore.GetCostUnit(False)

                If CostUnitInfo.IsValid Then
                    ReturnValue = CostUnitInfo.CostUnit
                End If

            End If

        End If

        Return ReturnValue

    End Function

#Region "Classes"

    ''' <summary>
    ''' Marker exceptions with no message of their own. Callers tell them apart only by type.
    ''' </summary>
    Friend Class TaregtHoursNotFoundException
        Inherits System.ApplicationException

        Sub New()
            MyBase.New()

        End Sub

    End Class
    Friend Class HourlyWageNotFoundException
        Inherits System.ApplicationException

        Sub New()
            MyBase.New()

        End Sub

    End Class

    Friend Class CoworkerExitedException
        Inherits System.ApplicationException

        Sub New()
            MyBase.New()

        End Sub

    End Class

    ''' <summary>
    ''' Always carries the same fixed German message about a follow-up wage template that occurs
    ''' more than once.
    ''' </summary>
    Friend Class TemplateFollwosExcpetionException
        Inherits System.ApplicationException

        Sub New()
            MyBase.New("Mehrfach vorkommende Folgelohnbuchungsvorlage. (WageTemplateFollows)")

        End Sub

    End Class

    ''' <summary>
    ''' Every export writer in this class uses this type to wrap failures, with the caller's
    ''' composed text as the message.
    ''' </summary>
    Friend Class WageDataExportException
        Inherits ApplicationException

        Sub New(Message As String)
            MyBase.New(Message)

        End Sub

    End Class


#End Region


#Region "Private classes"


    ''' <summary>
    ''' Counts how often a work symbol was excluded, keyed by its name and short name.
    ''' </summary>
    Private Class ExcludedWorkDataInfo
        ''' <summary>
        ''' The count starts at 1 because an instance stands for its first exclusion. Each further
        ''' one calls IncreaseCounter.
        ''' </summary>
        Private MyExclusionCounter As Integer = 1
        Private MyWorkSymbolShortName As String
        Private MyWorkSymbolName As String

        Friend Sub New(WSName As String, WSShortName As String)
            MyWorkSymbolShortName = WSShortName
            MyWorkSymbolName = WSName

        End Sub

        Friend Sub IncreaseCounter()
            MyExclusionCounter += 1

        End Sub

        Friend ReadOnly Property WorkSymbolShortName As String
            Get
                Return MyWorkSymbolShortName

            End Get
        End Property

        Friend ReadOnly Property WorkSymbolName As String
            Get
                Return MyWorkSymbolName
            End Get
        End Property
        Friend ReadOnly Property ExclusionCounter As Integer
            Get
                Return MyExclusionCounter
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Orders employment modes by description using VB string comparison operators, so the ordering
    ''' follows the project's Option Compare setting. Equal descriptions compare as 0.
    ''' </summary>
    Private Class MoeComparer
        Implements IComparer(Of tabModesOfEmploymentRow)

        Function Compare(ByVal x As tabModesOfEmploymentRow, ByVal y As tabModesOfEmploymentRow) As Integer Implements IComparer(Of tabModesOfEmploymentRow).Compare
            Dim ReturnValue As Integer = 0

            If x.ModeOfEmploymentDescription > y.ModeOfEmploymentDescription Then
                ReturnValue = 1

            ElseIf x.ModeOfEmploymentDescription < y.ModeOfEmploymentDescription Then
                ReturnValue = -1
            End If

            Return ReturnValue

        End Function

    End Class

#End Region


End Class
