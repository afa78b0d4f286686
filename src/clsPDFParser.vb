' Reads every file in one directory as a PDF, pulls store number, invoice date, invoice number,
' the three closing totals and the Datev-Kontierung table out of each, and returns the accepted
' invoices with a log of what happened to every file. ParsePDFs drives the work in two passes:
' first it loads all files through one shared PDF manager, then it hands each loaded PDF to
' ParsePDF and filters the result by period, store number and duplicate invoice number. ParsePDF
' gets the totals from GetInvoiceSumValue and the booking rows from GetPDFAccountingTable.
' Exceptions thrown while parsing are turned into log entries rather than passed on, and the
' accepted invoices are sorted by date, then by invoice number.
Imports ixnoviaPDFManager
Imports ixnoviaUniversal

''' <summary>
''' Raises ParsingInit once before the file loop, ParsingProgress once per directory entry and
''' ParsingComplete just before ParsePDFs returns, so a progress bar can be sized and then advanced.
''' </summary>
Friend Class clsPDFParser

    'Delegates
    Friend Delegate Sub ParsingInitEventHandler(ByVal Min As Integer, ByVal Max As Integer)
    ''' <summary>
    ''' Value is the zero-based index of the directory entry about to be handled, so the last value
    ''' sent is the file count minus one.
    ''' </summary>
    Friend Delegate Sub ParsingProgressEventHandler(ByVal Value As Integer)
    Friend Delegate Sub ParsingCompleteEventHandler()

    'Datentyp, enthält die Parametrierung
    Private MyConverter As clsPDFConverter

    'Event Delcarations
    Friend Event ParsingInit As ParsingInitEventHandler
    ''' <summary>
    ''' A RaiseEvent with no handler attached does nothing, so the parser also runs without a GUI
    ''' listening.
    ''' </summary>
    Friend Event ParsingProgress As ParsingProgressEventHandler
    Friend Event ParsingComplete As ParsingCompleteEventHandler

    'Konstruktor
    Sub New(ByVal Converter As clsPDFConverter)
        ' The converter is kept only so that ParsePDFs can empty its invoice member list before a
        ' new run.
        Me.MyConverter = Converter
    End Sub

    '
    'Liest alle PDFs aus dem angegebenen Pfad ein und gibt die Anzahl der gelesenen PDF-Files zurück.
    '
    Friend Function ParsePDFs(ByVal Path As String, ByVal WorkPath As String, ByVal Month As Integer, ByVal Year As Integer, ByVal StoreNo As Integer) As ParsePDFsResult

        ' ParsePDFs result: FilesRead counts accepted invoices, not directory entries, so a folder
        ' of ten files with three rejects yields 7.
        Dim TmpParsePDFs As New ParsePDFsResult
        TmpParsePDFs.FilesRead = 0

        ' One manager holds every loaded PDF for the whole run and is disposed both on the early
        ' error path and at the end.
        Dim PDFManager As ixnoviaPDFManager.ixnoviaPDFManager = New ixnoviaPDFManager.ixnoviaPDFManager()
        ' fParser is reset to True for each file in both loops, and every check after the parse is
        ' skipped once it turns False.
        Dim fParser As Boolean = True 'Ein Parser-Fehler, der den Import der Rechnung ausschließt; Der Fehler wird hier der Liste der Fehlermeldungen hinzugefügt. 
        Dim RawPDFFiles As String() = Nothing 'Rohliste mit PDF-Files
        Dim PDFList As List(Of PDF) = New List(Of PDF)() 'Liste aller einzulesenden PDFs. 
        Dim InvoiceList As List(Of clsPDFInvoice) = New List(Of clsPDFInvoice)() 'Endgültige Liste der einzulesenden Rechnungen. 
        Dim InvoiceNoList As List(Of Integer) = New List(Of Integer)()
        Dim PDFFileList As List(Of String) = New List(Of String)()
        Dim ParsedFileCount As Integer
        ' MyErrorLog is a structure, so each ImportErrorList.Add stores a copy, and reusing the
        ' same variable for the next entry does not change entries already added.
        Dim MyErrorLog As ParseErrorLog = New ParseErrorLog 'Objekt, das während des Parsings mit Fehlermeldungen gefüllt wird. 
        Dim ImportErrorList As List(Of ParseErrorLog) = New List(Of ParseErrorLog) 'Liste, die Fehler und Meldungen beim Einlesen der PDFs enthält. 

        '
        'Alle angegebenen PDF-Files auflösen
        '

        Try
            ' A missing directory and any failure of GetFiles are both passed on to the caller
            ' after the manager is disposed, so no result is returned in that case.
            If Not IO.Directory.Exists(Path) Then Throw New ArgumentException("Importpfad ist ungültig oder existiert nicht mehr!")
            RawPDFFiles = IO.Directory.GetFiles(Path)
        Catch
            PDFManager.Dispose()
            Throw
        End Try

        If fParser Then

            'Initialisierung des ProgressBars
            RaiseEvent ParsingInit(0, RawPDFFiles.Count)

            ' The converter's previous invoice list is emptied before parsing starts, whether or
            ' not this run finds any files.
            If MyConverter.Invoices.Members IsNot Nothing Then
                MyConverter.Invoices.Members.Clear() 'Altes Objekt rausschmeißen.
            End If

            'Alle Dateien durchlaufen und sehen, ob es PDFs gibt
            For I As Integer = 0 To RawPDFFiles.Length - 1

                ' GetFiles reads only the top level of the directory, so files in subfolders are
                ' never counted or reported.
                RaiseEvent ParsingProgress(I) 'Statusinformationsupdate in der GUI

                'Fehlervariable initialisieren
                fParser = True

                'Directory extrahieren
                Dim FI As IO.FileInfo = New IO.FileInfo(RawPDFFiles(I))

                'Prüfen, ob es wirklich ein PDF-File ist.
                If FI.Extension.ToLower() <> ".pdf" Then
                    ' The extension test ignores case, so "A.PDF" counts as a PDF; every other
                    ' file gets one PDFErr entry and is not loaded.
                    fParser = False
                    With MyErrorLog
                        .ErrCode = ParseErrCode.PDFErr
                        .LogText = FI.Name & " ist keine PDF Datei."
                        .fImport = False
                    End With
                    ImportErrorList.Add(MyErrorLog)
                End If

                'Wenn es ein PDF ist
                If fParser Then

                    ' A load failure is logged as ReadErr with the exception text, and the file
                    ' never reaches the second loop.
                    Try
                        Dim CurrentPDF As PDF = PDFManager.AddPDF(FI.FullName, "")
                        'Prüfen, ob das File leer
                        If CurrentPDF.Pages Is Nothing OrElse CurrentPDF.Pages.Count = 0 Then
                            ' An empty PDF is logged here but still added to PDFList, so ParsePDF
                            ' then throws PDFExtractorException for it, and the second loop logs
                            ' it again as ReadErr.
                            With MyErrorLog
                                .ErrCode = ParseErrCode.ReadErr
                                .fImport = False
                                .LogText = FI.Name & " ist leer!"
                            End With
                            ImportErrorList.Add(MyErrorLog)
                        End If
                        PDFList.Add(CurrentPDF)
                    Catch ex As Exception
                        With MyErrorLog
                            .ErrCode = ParseErrCode.ReadErr
                            .fImport = False
                            .LogText = ex.Message
                        End With
                        ImportErrorList.Add(MyErrorLog)
                    End Try

                End If

            Next

            'Alle gefundenen PDFs parsen
            For Each CurrentPDF As PDF In PDFList

                'Variablen intialisieren
                fParser = True 'Fehlervariable ist Okay

                'Rechnung parsen
                Dim CurrentInvoice As clsPDFInvoice = Nothing

                ' The short file name is taken before parsing so that the period and store
                ' messages can name the file even though CurrentInvoice stays Nothing when
                ' ParsePDF throws.
                Dim FileName As String = Files.SplitFileName(CurrentPDF.PDFFileName).FileName

                ' Any exception from ParsePDF sets fParser to False, which keeps the later checks
                ' from touching a CurrentInvoice that is still Nothing.
                Try
                    CurrentInvoice = ParsePDF(CurrentPDF)

                    ' Warnings returned with a parsed invoice are only logged; they do not set
                    ' fParser, so the invoice still goes through the period, store and duplicate
                    ' checks.
                    If CurrentInvoice.ErrorLog IsNot Nothing Then
                        If CurrentInvoice.ErrorLog.Count > 0 Then
                            For Each LogItem As ConversionErrorLog In CurrentInvoice.ErrorLog
                                With MyErrorLog
                                    .ErrCode = ParseErrCode.ParseErr
                                    ' BruttoDiffErr is the only code with fImport True, marking a
                                    ' gross-sum mismatch as a warning that still allows import.
                                    If LogItem.ErrCode = ConversionErrCode.BruttoDiffErr Then
                                        .fImport = True
                                    Else
                                        .fImport = False
                                    End If
                                    .LogText = LogItem.LogText
                                End With
                                ImportErrorList.Add(MyErrorLog)
                            Next
                        End If
                    End If

                Catch ex As Exception
                    ' ParseErrorException and ReadInvoiceAccountingException are told apart by
                    ' type and logged as ParseErr or HeaderErr; anything else, including the
                    ' ApplicationException thrown for an unmatched VAT amount, falls to ReadErr.
                    Dim KnownError As Boolean = False
                    fParser = False

                    If TypeOf ex Is ParseErrorException Then
                        KnownError = True
                        With MyErrorLog
                            .ErrCode = ParseErrCode.ParseErr
                            .fImport = False
                            .LogText = ex.Message
                        End With
                        ImportErrorList.Add(MyErrorLog)
                    End If
                    If TypeOf ex Is ReadInvoiceAccountingException Then
                        KnownError = True
                        With MyErrorLog
                            .ErrCode = ParseErrCode.HeaderErr
                            .fImport = False
                            .LogText = ex.Message
                        End With
                        ImportErrorList.Add(MyErrorLog)
                    End If
                    If Not KnownError Then
                        With MyErrorLog
                            .ErrCode = ParseErrCode.ReadErr
                            .fImport = False
                            .LogText = ex.Message
                        End With
                        ImportErrorList.Add(MyErrorLog)
                    End If

                End Try

                '
                'Kopfdaten prüfen
                '

                'Zeitraum vergleichen
                If Month > 0 And Year > 0 Then
                    ' Filtering by period happens only when both Month and Year are above zero,
                    ' and the year is checked first; with Month = 3, an invoice dated in month 4
                    ' of the right year gets the month message.
                    If fParser Then
                        If Not Year = CurrentInvoice.InvoiceDate.Year Then
                            fParser = False
                            With MyErrorLog
                                .ErrCode = ParseErrCode.PeriodErr
                                .LogText = FileName & " liegt nicht im angegebenen Jahr."
                                .fImport = False
                            End With
                            ImportErrorList.Add(MyErrorLog)
                        End If
                    End If

                    If fParser Then
                        If Not Month = CurrentInvoice.InvoiceDate.Month Then
                            fParser = False
                            With MyErrorLog
                                .ErrCode = ParseErrCode.PeriodErr
                                .LogText = FileName + " liegt nicht im angegebenem Monat."
                                .fImport = False
                            End With
                            ImportErrorList.Add(MyErrorLog)
                        End If
                    End If
                End If

                'Store-Nr. mit dem gefilterten Wert überprüfen.
                If fParser Then
                    ' A StoreNo of 0 turns this filter off; otherwise the invoice's store number
                    ' must equal it exactly.
                    If CBool(StoreNo <> 0) And Not (StoreNo = CurrentInvoice.StoreNo) Then
                        fParser = False
                        With MyErrorLog
                            .ErrCode = ParseErrCode.Store_NrErr
                            .LogText = FileName + " entspricht nicht der gesuchten Store-Nr."
                            .fImport = False
                        End With
                        ImportErrorList.Add(MyErrorLog)
                    End If
                End If

                'Prüfen auf doppelte Invoice No
                If fParser AndAlso InvoiceNoList.Contains(CurrentInvoice.InvoiceNo) Then
                    ' InvoiceNoList holds only accepted numbers, so the first file with a given
                    ' number in GetFiles order wins; a second file with the same number 4711 is
                    ' logged here and dropped.
                    fParser = False
                    With MyErrorLog
                        .ErrCode = ParseErrCode.InvoiceNoDuplicateErr
                        .LogText = "Die Rechnungsnummer: " + CurrentInvoice.InvoiceNo.ToString + " wurde schon eingelesen. Datei Name: " + CurrentInvoice.FileName
                        .fImport = False
                    End With
                    ImportErrorList.Add(MyErrorLog)
                End If

                'wenn kein Fehler aufgetreten ist
                If fParser Then
                    ' Accepting an invoice updates four lists together and adds a NoErr entry with
                    ' empty text, so ImportErrorList also holds one positive entry per accepted
                    ' file.
                    InvoiceList.Add(CurrentInvoice)
                    ParsedFileCount += 1
                    InvoiceNoList.Add(CurrentInvoice.InvoiceNo)
                    PDFFileList.Add(CurrentPDF.PDFFileName)
                    With MyErrorLog
                        .ErrCode = ParseErrCode.NoErr
                        .LogText = ""
                        .fImport = True
                    End With
                    ImportErrorList.Add(MyErrorLog)
                End If
            Next

        End If

        'Alle gefunden Invoices nach Rechnungsdatum und innerhalb der Rechnungsdaten nach Invoice No sortieren. 
        InvoiceList = (From CurrentInvoice As clsPDFInvoice
                       In InvoiceList
                       Order By CurrentInvoice.InvoiceDate, CurrentInvoice.InvoiceNo).ToList()

        'Listen räumen
        InvoiceNoList.Clear()
        ' The sorted InvoiceList survives this cleanup; only the helper lists are cleared before
        ' the manager is disposed.
        PDFList.Clear()

        'Objekte sauberräumen
        PDFManager.Dispose()
        PDFManager = Nothing

        'Variablen auffüllen
        TmpParsePDFs.FilesRead = ParsedFileCount
        ' The caller gets one flat list in processing order, so entries for the same file are
        ' adjacent but carry no file key apart from the text in LogText.
        TmpParsePDFs.ErrorLogImport = ImportErrorList
        TmpParsePDFs.Invoices = New clsPDFInvoices(InvoiceList)

        ' ParsingComplete is raised only on the normal path, after all results are built.
        RaiseEvent ParsingComplete()

        Return TmpParsePDFs

    End Function

    ''' <summary>
    ''' Turns one loaded PDF into an invoice: header values from the first page, totals from the
    ''' last page that carries them, then one booking entry per non-zero goods or extra-costs amount
    ''' in each Datev table row. Missing header values, totals or table raise ParseErrorException,
    ''' an unexpected column name also raises it, and a VAT amount without a base amount raises
    ''' ApplicationException. A gross-sum mismatch becomes a BruttoDiffErr entry in the returned log
    ''' instead of an exception.
    ''' </summary>
    Private Function ParsePDF(ByVal PDF As ixnoviaPDFManager.PDF) As clsPDFInvoice
        ' Nothing on a Date variable gives the default date, which is overwritten before any
        ' return because a missing date throws.
        Dim Store As Integer = 0
        Dim InvoiceDate As Date = Nothing
        Dim InvoiceNo As Integer = 0
        Dim InvoiceAcc As List(Of clsPDFInvoiceAccounting) = New List(Of clsPDFInvoiceAccounting)
        Dim InvoiceAccountingSum As Decimal = 0
        Dim InvoiceBruttoSum As Decimal = 0
        Dim ParseErrorList As List(Of ConversionErrorLog) = New List(Of ConversionErrorLog) 'Liste, die Fehler und Warnungen beim Einlesen von Konverisionsdaten enthält. 
        Dim FileName As String = Files.SplitFileName(PDF.PDFFileName).FileName

        'Prüfen, ob Pages gefüllt sind.
        If PDF.Pages Is Nothing OrElse PDF.Pages.Count = 0 Then
            Throw New PDFExtractorException("Das PDF " + FileName + " ist leer.")
        End If
        ' Store number, date and invoice number are read from the first page only, each as the
        ' first typed item below its label.
        Dim FirstPage As PDFPage = PDF.Pages(0)

        '
        'Kopfdaten auslesen - Parsing - Schritt 1
        '

        'Store-Nummer extrahieren
        Dim StoreList As List(Of Integer) = FirstPage.GetNextPDFLineItemsBelow(Of Integer)("Store-Nr.")
        If StoreList IsNot Nothing AndAlso StoreList.Count > 0 Then
            Store = StoreList(0)
            ' Store numbers from 0 through 100000 are accepted; 100001 or -1 throws
            ' ParseErrorException.
            If Store < 0 Or Store > 100000 Then
                Throw New ParseErrorException("Die Store-Nr. aus " + FileName + " ist ungültig (außerhalb des zulössigen Wertebereiches)")
            End If
        Else
            Throw New ParseErrorException("Die Store-Nr. aus " + FileName + " konnte nicht ermittelt werden!")
        End If

        'Datum extrahieren
        Dim DateList As List(Of Date) = FirstPage.GetNextPDFLineItemsBelow(Of Date)("Rechnungsdatum")
        ' A list that is Nothing and an empty list are treated alike, and both throw.
        If DateList IsNot Nothing AndAlso DateList.Count > 0 Then
            InvoiceDate = DateList(0)
        Else
            Throw New ParseErrorException("Das Rechnungsdatum aus " + FileName + " konnte nicht ermittelt werden!")
        End If

        'Rechnungsnummer extrahieren
        Dim NoList As List(Of Integer) = FirstPage.GetNextPDFLineItemsBelow(Of Integer)("RG-Nummer")
        If NoList IsNot Nothing AndAlso NoList.Count > 0 Then
            InvoiceNo = NoList(0)
        Else
            Throw New ParseErrorException("Die Rechnungs-Nr. aus " + FileName + " konnte nicht ermittelt werden!")
        End If


        '
        'Kontrollzahlen für Bruttobetrag etc. aus der PDF holen
        '

        Dim InvoiceNetto As Decimal = GetInvoiceSumValue(PDF, FileName, SumValuesTypes.TotalNet)
        ' All three totals are required; GetInvoiceSumValue throws if any one of them cannot be
        ' found or parsed.
        Dim InvoiceGros As Decimal = GetInvoiceSumValue(PDF, FileName, SumValuesTypes.TotalGros)
        Dim InvoiceVAT As Decimal = GetInvoiceSumValue(PDF, FileName, SumValuesTypes.TotalVAT)


        '
        'Kontierung auslesen - Parsing - Schritt 2
        '

        'Datev- Tabelle auslesen, um die Kontierungsdaten zu bekommen. 
        Dim DatevKontierungTable As PDFTable.Table = GetPDFAccountingTable(PDF)
        ' Without the table no booking entries can be built, so the whole file is rejected as a
        ' parse error.
        If DatevKontierungTable Is Nothing Then
            Throw New ParseErrorException("Datev-Kontierung aus " + FileName + " konnte nicht ermittelt werden!")
        End If

        ' ConversionErrorLog is a structure, so Nothing here gives a default value whose fields
        ' can be set directly when the gross check fails.
        Dim MyParseErrorLog As ConversionErrorLog = Nothing

        ' Each row can add up to two entries: one for goods and one for extra costs, both sharing
        ' the row's description.
        For Each CurrentRow As PDFTable.TableRow In DatevKontierungTable.Rows
            Dim BezeichnungVal As String = ""
            Dim WarenwertDatevKontoVal As Integer = 0
            Dim WarenwertWertVal As Decimal = 0
            Dim WarenWertMwtsVal As Decimal = 0
            Dim WarenWertMwtsBetragVal As Decimal = 0
            Dim NebenkostenDatevKontoVal As Integer = 0
            Dim NebenKostenWertVal As Decimal = 0
            Dim NebenkostenMwstVal As Decimal = 0
            Dim NebenkostenMwstBetragVal As Decimal = 0
            Dim NettoBetragVal As Decimal = 0

            'Jede Spalte eintragen
            For I As Integer = 0 To DatevKontierungTable.Columns.Count - 1

                Dim CurrentColumn = DatevKontierungTable.Columns(I)
                ' A cell is used only when exactly one cell in the row carries the column's name;
                ' with none or several, that value keeps its default of empty text or zero.
                Dim CellSearchList As List(Of PDFTable.TableCell) = CurrentRow.TableCells.Where(Of PDFTable.TableCell)(Function(CurrentCell As PDFTable.TableCell) CurrentCell.Column.Name = CurrentColumn.Name).ToList

                If CellSearchList IsNot Nothing AndAlso CellSearchList.Count = 1 Then
                    Dim CurrentCell As PDFTable.TableCell = CellSearchList(0)

                    ' The names matched here must be the same ones given to the column
                    ' descriptions in GetPDFAccountingTable, or the Case Else branch rejects the
                    ' whole file.
                    Select Case CurrentColumn.Name
                        Case "Warenbezeichnung"
                            BezeichnungVal = CurrentCell.CellValue

                        Case "Warenwert Datev-Konto"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                WarenwertDatevKontoVal = CInt(CurrentCell.CellValue)
                            End If

                        Case "Warenwert Wert"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                WarenwertWertVal = CDec(CurrentCell.CellValue)
                            End If

                        Case "WarenWert MWST"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                ' The percent sign is stripped before conversion, so "19 %"
                                ' becomes 19; text with only a sign leaves the rate at zero.
                                Dim TmpValue As String = CurrentCell.CellValue.Replace("%", "").Trim
                                If TmpValue.Length > 0 Then
                                    WarenWertMwtsVal = CDec(TmpValue)
                                End If
                            End If

                        Case "WarenWert MWST Betrag"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                WarenWertMwtsBetragVal = CDec(CurrentCell.CellValue)
                            End If

                        Case "Nebenkosten Datev-Konto"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                NebenkostenDatevKontoVal = CInt(CurrentCell.CellValue)
                            End If

                        Case "Nebenkosten Wert"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                NebenKostenWertVal = CDec(CurrentCell.CellValue)
                            End If

                        Case "Nebenkosten MWST"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                Dim TmpValue As String = CurrentCell.CellValue.Replace("%", "").Trim
                                If TmpValue.Length > 0 Then
                                    NebenkostenMwstVal = CDec(TmpValue)
                                End If
                            End If

                        Case "Nebenkosten MWST Betrag"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                NebenkostenMwstBetragVal = CDec(CurrentCell.CellValue)
                            End If

                        Case "Nettobetrag"
                            If CurrentCell.CellValue IsNot Nothing AndAlso CurrentCell.CellValue.Trim.Length > 0 Then
                                NettoBetragVal = CDec(CurrentCell.CellValue)
                            End If
                        Case Else
                            ' This is thrown inside the column loop, so one unknown column name
                            ' rejects the whole invoice rather than just the row.
                            Throw New ParseErrorException("Nicht behandelte Datev- Kontierungsspalte " + CurrentColumn.Name)
                    End Select


                End If
            Next

            'Entweder wird der Warenwert oder die Nebenkosten eingetragen. 
            If WarenwertWertVal = 0 And Not WarenWertMwtsBetragVal = 0 Then
                ' A VAT amount with no goods value cannot be booked, so the file is rejected; this
                ' ApplicationException is logged by ParsePDFs as ReadErr.
                Throw New ApplicationException("Fehler: Nicht erkannter Betrag für Warenwert, Konto " + WarenwertDatevKontoVal.ToString())
            End If

            If Not WarenwertWertVal = 0 Then
                ' Gross is derived as value plus VAT amount: a value of 100.00 with a VAT amount
                ' of 19.00 gives 119.00 at a rate of 19. The final True marks the goods entry.
                Dim InvoiceAccountingGoods As clsPDFInvoiceAccounting = New clsPDFInvoiceAccounting(WarenwertDatevKontoVal, WarenwertWertVal, WarenwertWertVal + WarenWertMwtsBetragVal, WarenWertMwtsBetragVal, WarenWertMwtsVal, BezeichnungVal, True)
                InvoiceAcc.Add(InvoiceAccountingGoods)
            End If

            ' The same rule as for goods: an extra-costs VAT amount without a base amount rejects
            ' the file.
            If NebenKostenWertVal = 0 And Not NebenkostenMwstBetragVal = 0 Then
                Throw New ApplicationException("Fehler: Nicht erkannter Betrag für Nebenkosten, Konto " + NebenkostenDatevKontoVal.ToString())
            End If

            If Not NebenKostenWertVal = 0 Then
                ' The extra-costs entry is built the same way, with False as the flag that tells
                ' it apart from the goods entry.
                Dim InvoiceAccountingExtras As clsPDFInvoiceAccounting = New clsPDFInvoiceAccounting(NebenkostenDatevKontoVal, NebenKostenWertVal, NebenKostenWertVal + NebenkostenMwstBetragVal, NebenkostenMwstBetragVal, NebenkostenMwstVal, BezeichnungVal, False)
                InvoiceAcc.Add(InvoiceAccountingExtras)
            End If

        Next

        'Prüfsumme für das Netto bilden und Brutto
        If InvoiceAcc.Count > 0 Then
            ' With no entries both check sums stay at zero and the gross comparison is skipped, so
            ' a table without amounts raises no mismatch warning.
            InvoiceAccountingSum = (From CurrentInvoiceSubAccounting As clsPDFInvoiceAccounting In InvoiceAcc Select CurrentInvoiceSubAccounting.AmountNetto).Sum
        End If
        If InvoiceAcc.Count > 0 Then
            InvoiceBruttoSum = (From CurrentInvoiceSubAccounting As clsPDFInvoiceAccounting In InvoiceAcc Select CurrentInvoiceSubAccounting.AmountBrutto).Sum
            ' The comparison is exact on Decimal: entries of 119.00 and 11.90 sum to 130.90, and
            ' against a printed gross of 131.00 this logs a difference of 0.10.
            If Not InvoiceBruttoSum = InvoiceGros Then
                MyParseErrorLog.ErrCode = ConversionErrCode.BruttoDiffErr
                MyParseErrorLog.LogText = "Rechnung-Nr: " + InvoiceNo.ToString + vbNewLine + "Die Bruttosumme d. Einzelwerte (" + Format(InvoiceBruttoSum, "###,##0.00") + " €)" + vbNewLine + "stimmt nicht mit der Bruttosumme der Rechnung (" + Format(InvoiceGros, "###,##0.00") + " €) überein." + vbNewLine + "Die Differenz beträgt: " + (InvoiceGros - InvoiceBruttoSum).ToString() + " €"
                ParseErrorList.Add(MyParseErrorLog)
            End If
        End If

        ' Both the sum of entry net amounts and the printed net are handed to the invoice, so the
        ' two can be compared later.
        Return New clsPDFInvoice(Store, InvoiceDate, InvoiceNo, InvoiceAcc, InvoiceAccountingSum, InvoiceNetto, InvoiceVAT, InvoiceGros, InvoiceBruttoSum, FileName, PDF.PDFFileName, ParseErrorList)

    End Function

    'Liefert die Datev-Kontierungstabelle zu einer PDF. 
    Private Function GetPDFAccountingTable(ByVal PDF As ixnoviaPDFManager.PDF) As PDFTable.Table
        ' Returns Nothing when no page has exactly one line matching the header text, and ParsePDF
        ' turns that into a parse error.
        Dim TmpTable As PDFTable.Table = Nothing
        Dim TableLine As ixnoviaPDFManager.PDFLine = Nothing

        'Suchen der Tabellen-Kopfzeile
        For Each PDFPage As PDFPage In PDF.Pages

            ' The header is matched on the lowercase text of all items joined without spaces, so
            ' the constant has no blanks between the column words; the first page with exactly one
            ' such line is used.
            Dim MatchLines As List(Of ixnoviaPDFManager.PDFLine) = PDFPage.Lines.Where(Of PDFLine)(Function(CurrentLine As PDFLine) CurrentLine.AllItemsTextToString.Trim.ToLower() = "waren-datev-wertmwstmwstdatev-wertmwstmwstnetto-").ToList

            If MatchLines IsNot Nothing AndAlso MatchLines.Count = 1 Then
                TableLine = MatchLines(0)
                Exit For
            End If

        Next

        'Kopfzeile gefunden
        If TableLine IsNot Nothing Then

            'Sequenz zum Finden der Tabelle: 
            Dim AccountingTableHeaderTerminationLineSequence As List(Of String) = New List(Of String)
            ' These four words form the sub-header line that follows the caption line; AnyLine is
            ' passed as the search mode for that line.
            AccountingTableHeaderTerminationLineSequence.Add("bezeichnung")
            AccountingTableHeaderTerminationLineSequence.Add("Konto")
            AccountingTableHeaderTerminationLineSequence.Add("%")
            AccountingTableHeaderTerminationLineSequence.Add("Betrag")

            Dim AccountingTableHeaderTerminationSequenceLine As PDFTable.TableSequenceLine = New PDFTable.TableSequenceLine(AccountingTableHeaderTerminationLineSequence, PDFTable.TableSequenceLine.TableTerminationSequenceSearchMode.AnyLine)
            Dim AccountingTableHeaderTerminationSequenceLines As List(Of PDFTable.TableSequenceLine) = New List(Of PDFTable.TableSequenceLine)
            AccountingTableHeaderTerminationSequenceLines.Add(AccountingTableHeaderTerminationSequenceLine)
            Dim AccountingTableHeaderTerminationSequence As PDFTable.TableTerminationSequence = New PDFTable.TableTerminationSequence(AccountingTableHeaderTerminationSequenceLines, False)

            AccountingTableHeaderTerminationSequence = New PDFTable.TableTerminationSequence(AccountingTableHeaderTerminationSequenceLines, False)

            ' This list and the one built from "Summen" are passed to TableDescription as its
            ' second and third arguments, in that order.
            Dim TerminationSequenceList As List(Of PDFTable.TableTerminationSequence) = New List(Of PDFTable.TableTerminationSequence)
            TerminationSequenceList.Add(AccountingTableHeaderTerminationSequence)

            Dim AccountingTableHeadTerminationLineSequence As List(Of String) = New List(Of String)
            AccountingTableHeadTerminationLineSequence.Add("Summen")

            ' "Summen" is the word that marks the sums line after the booking rows.
            Dim AccountingTableHeadTerminationSequenceLine As PDFTable.TableSequenceLine = New PDFTable.TableSequenceLine(AccountingTableHeadTerminationLineSequence, PDFTable.TableSequenceLine.TableTerminationSequenceSearchMode.AnyLine)
            Dim AccountingTableHeadTerminationSequenceLines As List(Of PDFTable.TableSequenceLine) = New List(Of PDFTable.TableSequenceLine)
            AccountingTableHeadTerminationSequenceLines.Add(AccountingTableHeadTerminationSequenceLine)
            Dim AccountingTableHeadTerminationSequence As PDFTable.TableTerminationSequence = New PDFTable.TableTerminationSequence(AccountingTableHeadTerminationSequenceLines, False)

            Dim TerminationTableHeadSequenceList As List(Of PDFTable.TableTerminationSequence) = New List(Of PDFTable.TableTerminationSequence)
            TerminationTableHeadSequenceList.Add(AccountingTableHeadTerminationSequence)

            ' Column bounds are taken from the positions of the header items, so the table follows
            ' the layout of each PDF instead of fixed coordinates; the header line must have at
            ' least nine items (Items(0) to Items(8)).
            Dim DataColumns As List(Of PDFTable.TableColumnDescription) = New List(Of PDFTable.TableColumnDescription)

            'Spaltendefinitionen erstellen
            Dim Col0 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Warenbezeichnung", TableLine.Items(0).LeftBound - 10, TableLine.Items(1).LeftBound - 20, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            ' The description column runs from 10 left of the first header item to 20 left of the
            ' second, which leaves a gap before the account column.
            DataColumns.Add(Col0)
            Dim Col1 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Warenwert Datev-Konto", TableLine.Items(1).LeftBound - 10, TableLine.Items(1).RightBound, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col1)
            ' Neighbouring columns overlap on purpose: if Items(1) spans 100 to 140 and Items(2)
            ' ends at 200, the account column covers 90 to 140 and the value column 130 to 220.
            Dim Col2 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Warenwert Wert", TableLine.Items(1).RightBound - 10, TableLine.Items(2).RightBound + 20, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col2)
            ' The rate columns use the exact bounds of their header items, while the amount
            ' columns after them are shifted 10 to the right to fit right-aligned numbers.
            Dim Col3 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("WarenWert MWST", TableLine.Items(3).LeftBound, TableLine.Items(3).RightBound, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col3)
            Dim Col4 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("WarenWert MWST Betrag", TableLine.Items(3).RightBound + 10, TableLine.Items(4).RightBound + 10, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col4)
            Dim Col5 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Nebenkosten Datev-Konto", TableLine.Items(5).LeftBound - 10, TableLine.Items(5).RightBound, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col5)
            Dim Col6 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Nebenkosten Wert", TableLine.Items(5).RightBound + 10, TableLine.Items(6).RightBound + 10, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col6)
            Dim Col7 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Nebenkosten MWST", TableLine.Items(7).LeftBound, TableLine.Items(7).RightBound, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col7)
            Dim Col8 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Nebenkosten MWST Betrag", TableLine.Items(7).RightBound + 10, TableLine.Items(8).RightBound + 10, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col8)
            ' The net column has no right limit, so anything to the right of the last VAT amount
            ' column is read as net.
            Dim Col9 As PDFTable.TableColumnDescription = New PDFTable.TableColumnDescription("Nettobetrag", TableLine.Items(8).RightBound + 20, Decimal.MaxValue, PDFTable.TableColumnDescription.ColumnValueRequirements.NoCondition)
            DataColumns.Add(Col9)

            ' The table name is only a label; the column names given here are the ones ParsePDF
            ' matches in its Select Case.
            Dim TableDescription As PDFTable.TableDescription = New PDFTable.TableDescription("Datev-Kontierung", TerminationSequenceList, TerminationTableHeadSequenceList, DataColumns)

            'Tabelle wird ausgelesen. 
            TmpTable = PDF.GetTable(TableDescription)

        End If

        ' The table returned here is the first one GetTable finds for this description in the PDF.
        Return TmpTable

    End Function

    ''' <summary>
    ''' Pages are searched from the last to the first, and the first page with exactly one line
    ''' starting with the descriptor and ending in a number supplies the value.
    ''' </summary>
    Private Function GetInvoiceSumValue(ByVal PDF As ixnoviaPDFManager.PDF, ByVal PDFFileName As String, ByVal SumValueType As SumValuesTypes) As Decimal
        ' Nothing on a Decimal is 0, and it is only returned after TryParse succeeds, so a zero
        ' total comes from the PDF and never from a failed search.
        Dim TmpValue As Decimal = Nothing
        Dim Descriptor As String = ""
        Dim ItemName As String = ""

        ' Each descriptor is the lowercase, space-free form of the label, matching the joined item
        ' text the search compares against.
        Select Case SumValueType
            Case SumValuesTypes.TotalNet
                Descriptor = "totaleuronetto"
                ItemName = "Total Euro Netto"

            Case SumValuesTypes.TotalGros
                Descriptor = "totaleurobrutto"
                ItemName = "Total Euro Brutto"

            Case SumValuesTypes.TotalVAT
                Descriptor = "mwstgesamt"
                ItemName = "MWST Gesamt"
        End Select

        Dim LineFound As Boolean = False

        'Von der letzten Seite nach oben zur ersten Seite suchen. Wenn ein mehrseitige Rechnung gelesen wird, ist die letzte Seite die letzte Seite. 
        For I As Integer = PDF.Pages.Count - 1 To 0 Step -1

            ' StartsWith matches the start of the joined line, so a label printed after other text
            ' on the same line is not found.
            Dim MatchLines As List(Of ixnoviaPDFManager.PDFLine) = PDF.Pages(I).Lines.Where(Of PDFLine)(Function(CurrentLine As PDFLine) CurrentLine.AllItemsTextToString.ToLower.StartsWith(Descriptor)).ToList

            If MatchLines IsNot Nothing AndAlso MatchLines.Count = 1 Then
                ' Only the last item of the line is read as the amount, so "Total Euro Brutto"
                ' followed by 1.190,00 yields the last item's text.
                Dim ValueString As String = MatchLines(0).Items(MatchLines(0).Items.Count - 1).ToString.Trim
                If ValueString.Length > 0 Then
                    ' Decimal.TryParse uses the current culture, so the thousands and decimal
                    ' separators must match the machine's settings; a page whose last item does
                    ' not parse is skipped and the search goes on to earlier pages.
                    If Decimal.TryParse(ValueString, TmpValue) = True Then
                        LineFound = True
                        Exit For
                    End If
                End If
            End If

        Next

        'Wenn keine Zeile gefunden wurde. 
        If Not LineFound Then Throw New ParseErrorException("Der Wert '" + ItemName + "' aus " + PDFFileName + " konnte nicht ermittelt werden!")

        ' Reaching this point means LineFound is True, because the step before throws otherwise.
        Return TmpValue

    End Function

    ''' <summary>
    ''' Thrown by ParsePDF when a PDF has no pages; ParsePDFs treats it as an unknown error and logs
    ''' ReadErr.
    ''' </summary>
    Friend Class PDFExtractorException
        Inherits ApplicationException

        Friend Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    ''' <summary>
    ''' Carries the messages for missing header values, totals, the table or a column; ParsePDFs
    ''' logs it as ParseErr.
    ''' </summary>
    Friend Class ParseErrorException
        Inherits ApplicationException

        Friend Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' An ApplicationException that carries only a message.
    ''' </summary>
    Friend Class VATNotExistsException
        Inherits ApplicationException

        Friend Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' ParsePDFs maps this type to HeaderErr.
    ''' </summary>
    Friend Class ReadInvoiceAccountingException
        Inherits ApplicationException

        Friend Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Members without an explicit value are numbered from 0 in order, so NoErr is 0 and
    ''' InvoiceNoDuplicateErr is 7; Init is set apart as -1.
    ''' </summary>
    Public Enum ParseErrCode
        NoErr
        PDFErr
        ParseErr
        HeaderErr
        ReadErr
        PeriodErr
        Store_NrErr
        InvoiceNoDuplicateErr
        ''' <summary>
        ''' The value -1 lies outside the 0 to 7 range of the other members.
        ''' </summary>
        Init = -1
    End Enum

    ''' <summary>
    ''' fImport tells the caller whether the file may still be imported despite this entry; only
    ''' NoErr and BruttoDiffErr entries are set to True in ParsePDFs.
    ''' </summary>
    Friend Structure ParseErrorLog
        Public ErrCode As ParseErrCode
        Public fImport As Boolean
        Public LogText As String
    End Structure

    ''' <summary>
    ''' Invoices holds only the accepted, sorted invoices, while ErrorLogImport covers rejected
    ''' files as well.
    ''' </summary>
    Friend Structure ParsePDFsResult
        Public FilesRead As Integer
        Public Invoices As clsPDFInvoices
        Public ErrorLogImport As List(Of ParseErrorLog)
    End Structure

    ''' <summary>
    ''' The only conversion code; ParsePDFs maps it to a ParseErr entry that still allows import.
    ''' </summary>
    Public Enum ConversionErrCode
        BruttoDiffErr
    End Enum

    ''' <summary>
    ''' Returned inside each invoice, where ParsePDFs turns every entry into a ParseErrorLog.
    ''' </summary>
    Public Structure ConversionErrorLog
        Public ErrCode As ConversionErrCode
        Public LogText As String
    End Structure

    ''' <summary>
    ''' Bundles booking entries with their net, VAT and gross sums and a conversion log.
    ''' </summary>
    Friend Structure InvoiceAccounting
        Public MyInvoiceAccountings As List(Of clsPDFInvoiceAccounting)
        Public NettoSingleSum As Decimal
        Public FullVAT As Decimal
        Public RedVAT As Decimal
        Public InvoiceNettoSum As Decimal
        Public InvoiceVATSum As Decimal
        Public InvoiceBruttoSum As Decimal
        Public InvoiceBruttoSingleSum As Decimal
        Public Log As List(Of ConversionErrorLog)
    End Structure

    ''' <summary>
    ''' Selects which label GetInvoiceSumValue searches for and which name its error message shows.
    ''' </summary>
    Private Enum SumValuesTypes
        TotalNet
        TotalVAT
        TotalGros
    End Enum

    'Positionsinformation innerhalb einer Zeile
    Private Structure ItemPosInfo
        ''' <summary>
        ''' Top, Left and Width give a position within a line.
        ''' </summary>
        Public Top As Integer
        Public Left As Integer
        Public Width As Integer
    End Structure

End Class
