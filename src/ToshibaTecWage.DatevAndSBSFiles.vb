' Writes the period's wage data as import files for three payroll formats: a DATEV LODAS text
' file, a DATEV Lohn & Gehalt file with its BKLohn.INI layout description, and a fixed-width SBS
' file. Each of the three data exports walks the rows of the shared WageData view and keeps the
' rows that belong to the requested mandate. It passes every column of such a row to GetWageValues
' and exports only complete, non-zero results that pass the special-wage flags. The export period
' is the store's current period unless both override arguments are positive. Data-export failures
' are rethrown as WageDataExportException, and for the default mandate the created file path is
' placed on the clipboard.
Imports System.Text

Partial Class ToshibaTecWage

#Region "Lohndatenexport (Schnittstellen)"

    ''' <summary>
    ''' Builds the LODAS file in two stages. Each exported value becomes either a record-type 1 line
    ''' (row without date) or a record-type 2 calendar line (row with date) and is buffered. After
    ''' all rows are processed, every type 1 line is written before every type 2 line. Returns the
    ''' file name and the number of data lines written.
    ''' </summary>
    Private Function CreateDatevLodasWageFile(ByVal ExportPath As String, ByVal MandateNo As Integer, ByVal IsDefaultMandateNo As Boolean, ByVal BeraterNo As Integer, ByVal storeNo As Integer, ByVal ProgBar As ToolStripProgressBar, ByVal NewExportMonth As Integer, ByVal NewExportYear As Integer, ByVal OnlyExportSpecialWageValues As Boolean, ByVal ExportWithSpecialWageValues As Boolean) As CreateDatevLodasWageFileResult

        Dim result As New CreateDatevLodasWageFileResult
        result.CreatedFileName = ""
        result.WriteCounter = 0

        ' The store's current period is the default; the arguments below can replace it.
        Dim exportMonth As Integer = MyStore.CurrentPeriodMonth
        Dim exportYear As Integer = MyStore.CurrentPeriodYear

        ' Both arguments must be positive to override; a month of 3 with a year of 0 keeps the
        ' store period for month and year alike.
        If NewExportMonth > 0 And NewExportYear > 0 Then
            exportMonth = NewExportMonth
            exportYear = NewExportYear
        End If

        Dim ImportFileName As String = ""
        ' Example: mandate 12, month 3, store 5 gives Lohn_12_03_<yyyy>_5.TXT in ExportPath. The
        ' Lohn & Gehalt export builds the same name, so for the same path, mandate, period and
        ' store the later export replaces the earlier file.
        ImportFileName = ExportPath + "\Lohn_" & MandateNo.ToString.Trim & "_" & Format(exportMonth, "00") & "_" & Format(exportYear, "0000") & "_" & storeNo.ToString & ".TXT"

        Dim dvWageData As DataView = WageData
        Dim dtWageData As DataTable = WageData.Table
        ' Buffers the type 1 lines so they can be written as one block; emptied in Finally.
        Dim FirstLineSingles As New List(Of String)
        ' Buffers the calendar (type 2) lines, written after all type 1 lines.
        Dim FirstLineDoubles As New List(Of String)
        Dim writer As System.IO.StreamWriter = Nothing

        Try
            If ProgBar IsNot Nothing Then
                ProgBar.Visible = True
                ProgBar.Minimum = 0
                ' Maximum is the count of all rows in the view, and the value advances for every
                ' row, including rows the mandate filter skips, so the bar ends full.
                ProgBar.Maximum = dvWageData.Count
                ProgBar.Available = True
            End If
            Dim counter As Integer = 0

            ' Daten schreiben


            Dim utf8 As Encoding = Encoding.GetEncoding(1252)
            ' Opens the file with code page 1252 (Windows-1252) and append set to False, so an
            ' existing file is overwritten.
            writer = New System.IO.StreamWriter(ImportFileName, False, utf8)

            writer.WriteLine("[Allgemein]")
            writer.WriteLine("Ziel=LODAS")
            ' The consultant number comes from MyConverter.GetDatevBeraterNo; the mandate number
            ' comes from the argument.
            writer.WriteLine("BeraterNr=" & MyConverter.GetDatevBeraterNo(False).ToString.Trim)
            writer.WriteLine("MandantenNr=" & MandateNo.ToString.Trim)
            ' The date format declared here must match ExportDate, which is built as
            ' day/month/year with slashes.
            writer.WriteLine("Datumsformat=TT/MM/JJJJ")
            writer.WriteLine("[Satzbeschreibung]")
            Dim LineText As String = ""

            ' Record description 1. Each type 1 data line must list its fields in exactly this
            ' order after the leading record number "1".
            LineText = "1" & ";" & "u_lod_bwd_buchung_standard" & ";" & "abrechnung_zeitraum#bwd" & ";" & "bs_nr#bwd" & ";" & "bs_wert_butab#bwd" & ";" & "la_eigene#bwd" & ";" & "kostenstelle#bwd" & ";" & _
                "kostentraeger#bwd" & ";" & "abw_allg_zuschlag#bwd" & ";" & "abw_lohnfaktor#bwd" & ";" & "lohnver_proz_satz#bwd" & ";" & "pers_zuschlag#bwd" & ";" & "pnr#bwd"
            writer.WriteLine(LineText)
            ' The calendar record description is declared only when wage rows carry a Date column;
            ' type 2 data lines can only arise then as well, because WageDate keeps its default
            ' value otherwise.
            If WageDataHasDateColumn Then
                LineText = "2" & ";" & "u_lod_bwd_buchung_kalendarium" & ";" & "abrechnung_zeitraum#bwd" & ";" & "as_kal#bwd" & ";" & "stunden_pro_tag#bwd" & ";" & "la_eigene#bwd" & ";" & "kalendertag#bwd" & ";" & _
                    "kalenderwoche#bwd" & ";" & "wochentag#kal" & ";" & "kostenstelle#bwd" & ";" & "kostentraeger#bwd" & ";" & "abw_allg_zuschlag#bwd" & ";" & "abw_lohnfaktor#bwd" & ";" & "lohnver_proz_satz#bwd" & ";" & "pers_zuschlag#bwd" & ";" & "pnr#bwd"
                writer.WriteLine(LineText)
            End If
            writer.WriteLine("[Bewegungsdaten]")

            For Each drvWage As DataRowView In dvWageData
                counter = counter + 1
                If ProgBar IsNot Nothing Then
                    ProgBar.Value = counter
                End If
                Dim drWage As DataRow = drvWage.Row
                Dim OkMandateNo As Boolean = False
                Dim altMandateNo As Integer = Convert.ToInt32(drWage("AlternateMandateNo"))
                ' Mandate rule: the default mandate takes rows whose AlternateMandateNo is 0, and
                ' any other mandate takes only rows whose AlternateMandateNo equals MandateNo.
                If IsDefaultMandateNo And altMandateNo = 0 Then OkMandateNo = True
                If Not IsDefaultMandateNo And altMandateNo = MandateNo Then OkMandateNo = True

                If OkMandateNo Then
                    Dim PersNoExport As Integer = Convert.ToInt32(drWage("PersNoExport"))
                    ' Nothing gives the default Date. It stays so without a Date column, which
                    ' later selects record type 1.
                    Dim WageDate As Date = Nothing
                    If WageDataHasDateColumn Then
                        Dim d As Date = Convert.ToDateTime(drWage("Date"))
                        ' .Date drops the time part, so the day and weekday come from the date
                        ' alone.
                        WageDate = d.Date
                    End If

                    ' Every column of the row, not only wage columns, is handed to GetWageValues;
                    ' the checks below decide whether it yields an exportable value.
                    For x As Integer = 0 To dtWageData.Columns.Count - 1
                        Dim OKWageValue As Boolean = True
                        Dim col As DataColumn = dtWageData.Columns(x)
                        Dim result1 As GetWageValuesResult = GetWageValues(drWage, col.ColumnName)
                        Dim value1 As Double = result1.MainFactor
                        Dim value2 As Double = result1.SecondFactor
                        ' A value is dropped when GetWageValues reports it incomplete or its main
                        ' factor is 0.
                        If Not result1.ValuesComplete Then OKWageValue = False
                        If value1 = 0 Then OKWageValue = False

                        If OKWageValue Then
                            ' Special-wage filter: Only=True exports only special values;
                            ' Only=False with ExportWith=True exports all values; Only=False with
                            ' ExportWith=False exports only non-special values.
                            If OnlyExportSpecialWageValues Then
                                ' Nur die Sonderlohnwerte exportieren
                                If result1.SpecialWageExport = False Then OKWageValue = False
                            Else
                                ' Alle Lohnarten exportieren (oder wenigstens auch die Sonderlohnwerte)
                                If Not ExportWithSpecialWageValues Then
                                    ' Nur die NICHT Sonderlohnwerte exportieren
                                    If result1.SpecialWageExport = True Then OKWageValue = False
                                End If
                            End If
                        End If

                        If OKWageValue Then
                            Dim ExportDate As String = ""
                            Dim BSNumber As String = ""
                            Dim LA As String = ""
                            Dim KostenStelle As String = ""
                            Dim KostenTraeger As String = ""
                            Dim AllgZuschlag As String = ""
                            Dim AlternateFactor As String = ""
                            Dim AlternateChange As String = ""
                            Dim PersZuschlag As String = ""
                            Dim PersNo As String = ""

                            ' Cost centre and cost unit are filled only for stores with cost
                            ' centres; otherwise those fields stay empty.
                            If MyStore.HasCostCenter Then KostenStelle = result1.CostCenter
                            If MyStore.HasCostCenter Then KostenTraeger = result1.CostUnit
                            ' Always the first of the export month, e.g. month 3 gives
                            ' "01/03/<yyyy>", regardless of the row's own date.
                            ExportDate = "01/" & Format(exportMonth, "00") & "/" & Format(exportYear, "0000")
                            If result1.BS.Trim.Length > 0 Then BSNumber = result1.BS.Trim
                            ' An LA of 0 leaves the la_eigene field empty.
                            If result1.LA <> 0 Then LA = result1.LA.ToString.Trim
                            PersNo = PersNoExport.ToString.Trim

                            ' Format "0.0#" gives one or two decimals, e.g. 2 gives "2.0" and
                            ' 1.257 gives "1.26"; the decimal separator follows the current
                            ' culture.
                            If value2 <> 0 Then AlternateFactor = Format(value2, "0.0#")

                            ' Without a row date the value goes into bs_wert_butab of record type
                            ' 1; with a date it becomes hours per day in a calendar record.
                            If WageDate = Nothing Then
                                Dim LineText2 As String = ""
                                Dim WertString As String = ""
                                WertString = Format(value1, "0.0#")
                                ' The general and personal surcharge and the alternate change stay
                                ' empty here, so those columns are written as empty fields.
                                LineText2 = "1" & ";" & ExportDate & ";" & BSNumber & ";" & WertString & ";" & LA & ";" & KostenStelle & ";" & KostenTraeger & ";" & AllgZuschlag & ";" & AlternateFactor & ";" & AlternateChange & ";" & PersZuschlag & ";" & PersNo
                                FirstLineSingles.Add(LineText2)
                            Else
                                Dim LineText2 As String = ""
                                Dim StundenzahlString As String = ""
                                Dim KalenderTagString As String = ""
                                Dim KalenderWocheString As String = ""
                                Dim WochenTagString As String = ""

                                StundenzahlString = Format(value1, "0.0#")

                                Dim intTemp As Integer
                                intTemp = WageDate.Day
                                KalenderTagString = intTemp.ToString
                                ' The calendar week comes from
                                ' dekodiUniversal.DateTime.CalendarWeek.
                                intTemp = dekodiUniversal.DateTime.CalendarWeek(WageDate)
                                KalenderWocheString = intTemp.ToString
                                ' Weekdays are written as German two-letter abbreviations, "So"
                                ' for Sunday through "Sa" for Saturday.
                                Select Case WageDate.DayOfWeek
                                    Case DayOfWeek.Sunday
                                        WochenTagString = "So"
                                    Case DayOfWeek.Monday
                                        WochenTagString = "Mo"
                                    Case DayOfWeek.Tuesday
                                        WochenTagString = "Di"
                                    Case DayOfWeek.Wednesday
                                        WochenTagString = "Mi"
                                    Case DayOfWeek.Thursday
                                        WochenTagString = "Do"
                                    Case DayOfWeek.Friday
                                        WochenTagString = "Fr"
                                    Case DayOfWeek.Saturday
                                        WochenTagString = "Sa"
                                End Select
                                ' Field order must match the calendar record description written
                                ' in the header.
                                LineText2 = "2" & ";" & ExportDate & ";" & BSNumber & ";" & StundenzahlString & ";" & LA & ";" & KalenderTagString & ";" & KalenderWocheString & ";" & WochenTagString & ";" & KostenStelle & ";" & KostenTraeger & ";" & _
                                    AllgZuschlag & ";" & AlternateFactor & ";" & AlternateChange & ";" & PersZuschlag & ";" & PersNo

                                FirstLineDoubles.Add(LineText2)
                            End If
                        End If


                    Next
                End If
            Next

            ' Singles first, then doubles. WriteCounter counts only these data lines, not the
            ' header lines.
            For Each FirstLine As String In FirstLineSingles
                writer.WriteLine(FirstLine)
                result.WriteCounter += 1
            Next
            For Each FirstLine As String In FirstLineDoubles
                writer.WriteLine(FirstLine)
                result.WriteCounter += 1
            Next

            ' Closed before the file name is reported and copied, so the file is complete by then;
            ' Finally closes it again.
            writer.Close()

            result.CreatedFileName = ImportFileName

            ' Only the default mandate's file path goes to the clipboard, and clipboard errors are
            ' swallowed so they cannot fail a finished export.
            If IsDefaultMandateNo Then
                Try
                    Dim clip = My.Computer.Clipboard
                    clip.Clear()
                    clip.SetText(ImportFileName)
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            ' Any failure, including file access or converting row fields, is rethrown with
            ' message and stack trace, so no result is returned in that case.
            Throw New WageDataExportException("Fehler Export Datev Lodas" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        Finally
            ' Runs on success and failure: closes the writer, hides the progress bar and empties
            ' both buffers.
            If writer IsNot Nothing Then writer.Close()
            If ProgBar IsNot Nothing Then
                ProgBar.Visible = False
            End If
            FirstLineSingles.Clear()
            FirstLineDoubles.Clear()
        End Try

        Return result

    End Function
    ''' <summary>
    ''' Builds the Lohn &amp; Gehalt file. Each exported value is written at once as one
    ''' semicolon-separated line whose 11 fields follow the layout that CreateDatevLGIniFile
    ''' declares. Absence entries with a BS key that count days are converted to hours via the
    ''' employee's target hours for that date.
    ''' </summary>
    Private Function CreateDatevLGWageFile(ByVal ExportPath As String, ByVal MandateNo As Integer, ByVal IsDefaultMandateNo As Boolean, ByVal BeraterNo As Integer, ByVal storeNo As Integer, ByVal ProgBar As ToolStripProgressBar, ByVal NewExportMonth As Integer, ByVal NewExportYear As Integer, ByVal OnlyExportSpecialWageValues As Boolean, ByVal ExportWithSpecialWageValues As Boolean) As CreateDatevLGWageFileResult

        Dim result As New CreateDatevLGWageFileResult
        result.CreatedFileName = ""
        result.WriteCounter = 0

        Dim exportMonth As Integer = MyStore.CurrentPeriodMonth
        Dim exportYear As Integer = MyStore.CurrentPeriodYear

        If NewExportMonth > 0 And NewExportYear > 0 Then
            exportMonth = NewExportMonth
            exportYear = NewExportYear
        End If

        Dim ImportFileName As String = ""
        ImportFileName = ExportPath + "\Lohn_" & MandateNo.ToString.Trim & "_" & Format(exportMonth, "00") & "_" & Format(exportYear, "0000") & "_" & storeNo.ToString & ".TXT"

        Dim dvWageData As DataView = WageData
        Dim dtWageData As DataTable = WageData.Table
        Dim writer As System.IO.StreamWriter = Nothing

        Try
            If ProgBar IsNot Nothing Then
                ProgBar.Visible = True
                ProgBar.Minimum = 0
                ProgBar.Maximum = dvWageData.Count
                ProgBar.Available = True
            End If
            Dim counter As Integer = 0

            ' Uses the StreamWriter default encoding and overwrites an existing file.
            writer = New System.IO.StreamWriter(ImportFileName)

            ' Header line: consultant;mandate;MM/YYYY, e.g. "<consultant>;12;03/<yyyy>" for
            ' mandate 12 and month 3.
            writer.WriteLine(MyConverter.GetDatevBeraterNo(False).ToString + ";" + MandateNo.ToString.Trim + ";" + Format(exportMonth, "00") + "/" + Format(exportYear, "0000"))

            For Each drvWage As DataRowView In dvWageData
                counter = counter + 1
                If ProgBar IsNot Nothing Then
                    ProgBar.Value = counter
                End If
                Dim drWage As DataRow = drvWage.Row
                Dim OkMandateNo As Boolean = False
                Dim altMandateNo As Integer = Convert.ToInt32(drWage("AlternateMandateNo"))
                If IsDefaultMandateNo And altMandateNo = 0 Then OkMandateNo = True
                If Not IsDefaultMandateNo And altMandateNo = MandateNo Then OkMandateNo = True
                If OkMandateNo Then
                    Dim PersNoExport As Integer = Convert.ToInt32(drWage("PersNoExport"))
                    ' PersNoImport is used only to look up target hours; the file receives
                    ' PersNoExport.
                    Dim PersNoImport As Integer = Convert.ToInt32(drWage("PersNoImport"))
                    Dim WageDate As Date = Nothing
                    If WageDataHasDateColumn Then
                        Dim d As Date = Convert.ToDateTime(drWage("Date"))
                        WageDate = d.Date
                    End If
                    For Each col As DataColumn In dtWageData.Columns
                        Dim OKWageValue As Boolean = True
                        Dim result1 As GetWageValuesResult = GetWageValues(drWage, col.ColumnName)
                        Dim value1 As Double = result1.MainFactor
                        Dim value2 As Double = result1.SecondFactor
                        If Not result1.ValuesComplete Then OKWageValue = False
                        If value1 = 0 Then OKWageValue = False

                        If OKWageValue Then
                            If OnlyExportSpecialWageValues Then
                                ' Nur die Sonderlohnwerte exportieren
                                If result1.SpecialWageExport = False Then OKWageValue = False
                            Else
                                ' Alle Lohnarten exportieren (oder wenigstens auch die Sonderlohnwerte)
                                If Not ExportWithSpecialWageValues Then
                                    ' Nur die NICHT Sonderlohnwerte exportieren
                                    If result1.SpecialWageExport = True Then OKWageValue = False
                                End If
                            End If
                        End If

                        If OKWageValue Then

                            Dim LineText As String = ""

                            Dim PersNo As String = ""
                            Dim Day As String = ""
                            Dim ExceptionalPerson As String = ""
                            Dim LA As String = ""
                            Dim Hour As String = ""
                            Dim Value As String = ""
                            Dim Change As String = ""
                            Dim AlternateFactor As String = ""
                            Dim AlternateChange As String = ""
                            Dim CostCenter As String = ""
                            Dim CostUnit As String = ""

                            PersNo = PersNoExport.ToString.Trim

                            If MyStore.HasCostCenter Then CostCenter = result1.CostCenter
                            If MyStore.HasCostCenter Then CostUnit = result1.CostUnit
                            ' With a BS key the line is an absence entry: BS goes to field 3 and
                            ' the row's day of month to field 2. Without one, value1 goes to the
                            ' Wert field and day and BS stay empty.
                            If result1.BS.Trim.Length > 0 Then
                                ExceptionalPerson = result1.BS.Trim
                                ' Without a Date column WageDate keeps its default value, whose
                                ' day is 1.
                                Day = Format(WageDate.Day, "0")
                                ' InDays means value1 is a number of days: it is written as the
                                ' day count and converted to hours using the target hours.
                                If result1.InDays Then
                                    Value = Format(value1, "0.0#")
                                    ' Selects the Stores_P_Files row for this store staff number
                                    ' whose FromDate equals this exact date, using the date
                                    ' literal from SqlDate.
                                    Using dv As New DataView(CType(MyConverter.Stores_P_Files, DataTable), "StaffNumber= " & PersNoImport.ToString & " AND FromDate= " & dekodiUniversal.DateTime.SqlDate(WageDate, False), "", DataViewRowState.CurrentRows)
                                        Dim c As Integer = dv.Count
                                        ' A missing target-hours row aborts the whole export,
                                        ' wrapped in the catch below.
                                        If c = 0 Then Throw New ApplicationException("Sollstunden für Store-Personal-Nr. " & PersNoImport.ToString & " für den " & Format(WageDate, "dd.MM.yyyy") & " nicht gefunden!")
                                        ' If several rows match, the first row of the view is
                                        ' used.
                                        If c >= 1 Then
                                            Dim drvStoresStuff As NorroDex.tabStore_P_FileRow = CType(dv(0).Row, NorroDex.tabStore_P_FileRow)
                                            ' Example: 0.5 days times 8 target hours gives 4,
                                            ' rounded to two decimals and written as "4.0".
                                            Hour = Format(Math.Round(CDec(value1 * Convert.ToDouble(drvStoresStuff.TargetHours)), 2), "0.0#")
                                        End If


                                    End Using
                                Else
                                    ' Otherwise value1 is already a number of hours.
                                    Hour = Format(value1, "0.0#")
                                End If
                            Else
                                If value1 <> 0 Then Change = Format(value1, "0.0#")
                            End If
                            If result1.LA <> 0 Then
                                LA = result1.LA.ToString.Trim
                            End If
                            If value2 <> 0 Then AlternateFactor = Format(value2, "0.0#")
                            ' Field order matches Feld1 to Feld11 in BKLohn.INI; changing one
                            ' requires changing the other.
                            LineText = PersNo + ";" + Day + ";" + ExceptionalPerson + ";" + LA + ";" + Hour + ";" + Value + ";" + Change + ";" + AlternateFactor + ";" + AlternateChange + ";" + CostCenter + ";" + CostUnit
                            writer.WriteLine(LineText)
                            result.WriteCounter += 1
                        End If
                    Next
                End If
            Next

        Catch ex As Exception
            ' Any failure, including a missing target-hours row, is rethrown with message and
            ' stack trace.
            Throw New WageDataExportException("Fehler in Export Datev Lohn & Gehalt" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        Finally
            If writer IsNot Nothing Then writer.Close()
            If ProgBar IsNot Nothing Then
                ProgBar.Visible = False
            End If
        End Try

        ' Reached only when no exception left the Try, so the file name is reported only for a
        ' completed file.
        result.CreatedFileName = ImportFileName
        If IsDefaultMandateNo Then
            Try
                Dim clip = My.Computer.Clipboard
                clip.Clear()
                clip.SetText(ImportFileName)
            Catch ex As Exception
            End Try
        End If

        Return result

    End Function
    ''' <summary>
    ''' Writes BKLohn.INI into ExportPath, describing the Lohn &amp; Gehalt file: semicolon between
    ''' fields, one record per line, 11 named fields. Errors are shown through message 225 instead
    ''' of being thrown, and the result then keeps FileCreated False.
    ''' </summary>
    Private Function CreateDatevLGIniFile(ByVal ExportPath As String) As CreateDatevLGIniFileResult

        Dim result As New CreateDatevLGIniFileResult
        result.CreatedIniFileName = ""
        result.FileCreated = False

        Dim iniFileName As String = ExportPath & "\BKLohn.INI"

        Dim writer As System.IO.StreamWriter = Nothing

        Try
            ' Code page 1252 keeps the umlauts in the field names readable.
            Dim utf8 As Encoding = Encoding.GetEncoding(1252)
            writer = New System.IO.StreamWriter(iniFileName, False, utf8)

            writer.WriteLine("[Allgemein]")
            writer.WriteLine("")
            ' Must equal the number of fields per line in the Lohn & Gehalt data file.
            writer.WriteLine("Feldanzahl = 11")
            writer.WriteLine("Feldtrennzeichen = Strichpunkt")
            writer.WriteLine("Satztrennzeichen = Enter/Return")
            writer.WriteLine("Anderes Trennzeichen = ")
            ' Declares a decimal comma; the data file's numbers use the current culture's
            ' separator, so both have to agree.
            writer.WriteLine("Zahlenkomma = ,")
            writer.WriteLine("Datumstrennzeichen = /")
            writer.WriteLine("")
            writer.WriteLine("[Feldinhalt]")
            writer.WriteLine("")
            writer.WriteLine("Feld1 = Personalnummer")
            writer.WriteLine("Feld2 = Kalendertag")
            writer.WriteLine("Feld3 = Ausfallschlüssel")
            writer.WriteLine("Feld4 = Lohnartennummer")
            writer.WriteLine("Feld5 = Stundenanzahl")
            writer.WriteLine("Feld6 = Tagesanzahl")
            writer.WriteLine("Feld7 = Wert")
            writer.WriteLine("Feld8 = Abweichender Faktor")
            writer.WriteLine("Feld9 = Abweichende Lohnveränderung")
            writer.WriteLine("Feld10 = Kostenstellennummer")
            writer.WriteLine("Feld11 = Kostenträger")
            writer.Close()
            result.CreatedIniFileName = iniFileName
            result.FileCreated = True

        Catch ex As Exception
            MyConverter.Messenger.Message(225).Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

        ' Closes and disposes the writer also when the Try failed after the file was opened.
        If writer IsNot Nothing Then
            writer.Close()
            writer.Dispose()
        End If

        Return result

    End Function
    ''' <summary>
    ''' Builds the SBS file with one fixed-width, zero-padded line per exported value, in a
    ''' mandate-specific .DAT file.
    ''' </summary>
    Private Function CreateSBSWageFile(ByVal ExportPath As String, ByVal MandateNo As Integer, ByVal IsDefaultMandateNo As Boolean, ByVal ProgBar As ToolStripProgressBar, ByVal NewExportMonth As Integer, ByVal NewExportYear As Integer, ByVal OnlyExportSpecialWageValues As Boolean, ByVal ExportWithSpecialWageValues As Boolean) As CreateSBSWageFileResult

        Dim result As New CreateSBSWageFileResult
        result.CreatedFileName = ""
        result.WriteCounter = 0

        Dim exportMonth As Integer = MyStore.CurrentPeriodMonth
        Dim exportYear As Integer = MyStore.CurrentPeriodYear

        If NewExportMonth > 0 And NewExportYear > 0 Then
            exportMonth = NewExportMonth
            exportYear = NewExportYear
        End If

        ' Uses the subfolder FA-<mandate> if it exists, e.g. mandate 7 gives ExportPath\FA-7;
        ' otherwise ExportPath itself.
        Dim NewExportPath As String = ExportPath + "\FA-" & MandateNo.ToString.Trim
        If IO.Directory.Exists(NewExportPath) Then
            ExportPath = NewExportPath
        End If
        Dim ImportFileName As String = ""
        ' Mandates of up to three digits give BEWA-<3 digits>.DAT, e.g. 7 gives BEWA-007.DAT;
        ' longer ones give BWA<5 digits>.DAT, e.g. 1234 gives BWA01234.DAT.
        If MandateNo.ToString.Trim.Length <= 3 Then
            ImportFileName = ExportPath + "\BEWA-" & Format(MandateNo, "000") & ".DAT"
        Else
            ImportFileName = ExportPath + "\BWA" & Format(MandateNo, "00000") & ".DAT"
        End If
        Dim dvWageData As DataView = WageData
        Dim dtWageData As DataTable = WageData.Table
        Dim writer As System.IO.StreamWriter = Nothing

        Try
            If ProgBar IsNot Nothing Then
                ProgBar.Visible = True
                ProgBar.Minimum = 0
                ProgBar.Maximum = dvWageData.Count
                ProgBar.Available = True
            End If
            Dim counter As Integer = 0

            Dim utf8 As Encoding = Encoding.GetEncoding(1252)
            ' Opens the file with code page 1252, overwriting any existing file.
            writer = New System.IO.StreamWriter(ImportFileName, False, utf8)

            ' Keeps the default Date value in this method, so the comparison below separates dated
            ' rows from rows without a Date column.
            Dim WartWageDate As Date

            For Each drvWage As DataRowView In dvWageData
                counter = counter + 1
                If ProgBar IsNot Nothing Then
                    ProgBar.Value = counter
                End If
                Dim drWage As DataRow = drvWage.Row
                Dim OkMandateNo As Boolean = False
                Dim altMandateNo As Integer = Convert.ToInt32(drWage("AlternateMandateNo"))
                If IsDefaultMandateNo And altMandateNo = 0 Then OkMandateNo = True
                If Not IsDefaultMandateNo And altMandateNo = MandateNo Then OkMandateNo = True
                If OkMandateNo Then
                    Dim PersNoExport As Integer = Convert.ToInt32(drWage("PersNoExport"))
                    Dim WageDate As Date = Nothing
                    If WageDataHasDateColumn Then
                        Dim d As Date = Convert.ToDateTime(drWage("Date"))
                        WageDate = d.Date
                    End If
                    For Each col As DataColumn In dtWageData.Columns
                        Dim OKWageValue As Boolean = True
                        Dim result1 As GetWageValuesResult = GetWageValues(drWage, col.ColumnName)
                        Dim value1 As Double = result1.MainFactor
                        Dim value2 As Double = result1.SecondFactor
                        If Not result1.ValuesComplete Then OKWageValue = False
                        If value1 = 0 Then OKWageValue = False

                        If OKWageValue Then
                            If OnlyExportSpecialWageValues Then
                                ' Nur die Sonderlohnwerte exportieren
                                If result1.SpecialWageExport = False Then OKWageValue = False
                            Else
                                ' Alle Lohnarten exportieren (oder wenigstens auch die Sonderlohnwerte)
                                If Not ExportWithSpecialWageValues Then
                                    ' Nur die NICHT Sonderlohnwerte exportieren
                                    If result1.SpecialWageExport = True Then OKWageValue = False
                                End If
                            End If
                        End If

                        If OKWageValue Then
                            Dim LineText As String = ""

                            ' The defaults fill each field with zeros at its fixed width: 6 for
                            ' the date, 8 for amounts, 12 for cost fields.
                            Dim WageDateString As String = "000000"
                            Dim PersString As String = ""
                            Dim LAString As String = ""
                            Dim SignString As String = "0"
                            Dim Value1String As String = "00000000"
                            Dim Value2String As String = "00000000"
                            Dim ActionString As String = "00000000"
                            Dim ReservString As String = "00000000"
                            Dim Reserv2String As String = "00000000"
                            Dim CostCenterString As String = "000000000000"
                            Dim CostUnitString As String = "000000000000"
                            Dim EndString As String = ""

                            ' Dated rows get YYMMDD from the export year and month with the row's
                            ' own day; undated rows get the last day of the export month, e.g.
                            ' month 4 gives day 30. exportYear - 2000 gives two digits for years
                            ' 2000 to 2099.
                            If WageDate <> WartWageDate Then
                                WageDateString = Format(exportYear - 2000, "00") + Format(exportMonth, "00") + Format(WageDate.Day, "00")
                            Else
                                WageDateString = Format(exportYear - 2000, "00") + Format(exportMonth, "00") + Format(System.DateTime.DaysInMonth(exportYear, exportMonth), "00")
                            End If
                            ' Personnel number is padded to 6 digits and the wage type to 4.
                            PersString = Format(PersNoExport, "000000")
                            LAString = Format(result1.LA, "0000")
                            ' The same fixed tail ends every line.
                            EndString = "0000  E00000000000000000000000000000000000000000000000000000000000000"

                            ' sign
                            If value1 < 0 Then
                                SignString = "1"
                            End If

                            ' Value 1
                            Value1String = Format(Math.Abs(value1), "000000.00")
                            ' Drops the decimal point, leaving two implied decimals: 12.5 becomes
                            ' "000012.50", then "000012" plus "50" gives "00001250".
                            Value1String = Left(Value1String, 6) + Right(Value1String, 2)

                            ' Value 2
                            If value2 <> 0 Then
                                Value2String = Format(Math.Abs(value2), "000000.00")
                                Value2String = Left(Value2String, 6) + Right(Value2String, 2)
                            End If

                            ' CostCenter
                            If MyStore.HasCostCenter Then
                                CostCenterString = result1.CostCenter
                                CostCenterString = Format(CostCenterString, "000000000000")
                                CostUnitString = result1.CostUnit
                                CostUnitString = Format(CostUnitString, "000000000000")
                            End If

                            ' The concatenation order defines the record layout:
                            ' 6+6+4+1+8+8+8+8+8+12+12 characters, then the fixed tail.
                            LineText = WageDateString + PersString + LAString + SignString + Value1String + Value2String + ActionString + ReservString + Reserv2String + CostCenterString + CostUnitString + EndString
                            writer.WriteLine(LineText)

                            result.WriteCounter += 1
                        End If
                    Next
                End If
            Next

        Catch ex As Exception
            ' Any failure is rethrown with message and stack trace.
            Throw New WageDataExportException("Fehler in Export SBS-W-Lohn" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        Finally
            If writer IsNot Nothing Then writer.Close()
            If ProgBar IsNot Nothing Then
                ProgBar.Visible = False
            End If
        End Try

        ' Reached only when no exception left the Try.
        result.CreatedFileName = ImportFileName
        ' Only the default mandate's file path goes to the clipboard, and clipboard errors are
        ' swallowed.
        If IsDefaultMandateNo Then
            Try
                Dim clip = My.Computer.Clipboard
                clip.Clear()
                clip.SetText(ImportFileName)
            Catch ex As Exception
            End Try
        End If

        Return result

    End Function

#End Region


End Class
