Imports System.Text

''' <summary>
''' Writes the cash and ZalbeVia bookings (rows of AccountingConverterBasics.CreateAccountingTable)
''' into the file of the accounting system. Every file is Windows-1252 with one booking per line;
''' bookings with an amount of 0 are left out. A positive amount is debit (Soll) on Account, a
''' negative one credit (Haben). An existing file is overwritten.
''' </summary>
Friend Class AccountingExportConverter

    Private MyConverter As Converter
    Private Shared ReadOnly GermanCulture As New Globalization.CultureInfo("de-DE")

    Friend Sub New(ByVal Converter As Converter)
        MyConverter = Converter
    End Sub

#Region " Ergebnisse und Belegdaten "

    Friend Structure CreateDatevReweFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Friend Structure CreateDatevCashLedgerFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Friend Structure CreateSBSFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Friend Structure CreateSageFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure

    ''' <summary>
    ''' Business partner of an invoice. The country is taken but not kept, as no writer reads it.
    ''' </summary>
    Friend Class PersonalAccountMasterData
        Friend ReadOnly Property PersonalAccountNo As Integer
        Friend ReadOnly Property Name As String
        Friend ReadOnly Property Street As String
        Friend ReadOnly Property ZIPCode As String
        Friend ReadOnly Property City As String
        Friend ReadOnly Property VATID As String

        Friend Sub New(ByVal PersonalAccountNo As Integer, ByVal Name As String, ByVal Street As String, ByVal ZIPCode As String, ByVal City As String, ByVal Country As String, ByVal VATID As String)
            Me.PersonalAccountNo = PersonalAccountNo
            Me.Name = Name
            Me.Street = Street
            Me.ZIPCode = ZIPCode
            Me.City = City
            Me.VATID = VATID
        End Sub
    End Class

    ''' <summary>
    ''' One invoice document with its sums and the IDs of its booking rows. The constructor takes
    ''' the first booking ID; further ones are added to AccountingDataIDs.
    ''' </summary>
    Friend Class AccountingDocumentInfo
        Friend ReadOnly Property DocID As Integer
        Friend ReadOnly Property FullFileName As String
        Friend ReadOnly Property DocNo As String
        Friend ReadOnly Property DocDate As Date
        Friend ReadOnly Property TotalNetAmount As Decimal
        Friend ReadOnly Property TotalGrosAmount As Decimal
        Friend ReadOnly Property RedTaxAmount5 As Decimal
        Friend ReadOnly Property FullTaxAmount16 As Decimal
        Friend ReadOnly Property RedTaxAmount7 As Decimal
        Friend ReadOnly Property FullTaxAmount19 As Decimal
        Friend ReadOnly Property PersonalAccountMasterData As AccountingExportConverter.PersonalAccountMasterData
        Friend ReadOnly Property AccountingDataIDs As New List(Of Integer)

        Friend Sub New(ByVal DocID As Integer, ByVal FullFileName As String, ByVal DocNo As String, ByVal DocDate As Date, ByVal TotalNetAmount As Decimal, ByVal TotalGrosAmount As Decimal, ByVal RedTaxAmount5 As Decimal, ByVal FullTaxAmount16 As Decimal, ByVal RedTaxAmount7 As Decimal, ByVal FullTaxAmount19 As Decimal, ByVal PersonalAccountMasterData As AccountingExportConverter.PersonalAccountMasterData, ByVal AccountingDataID As Integer)
            Me.DocID = DocID
            Me.FullFileName = FullFileName
            Me.DocNo = DocNo
            Me.DocDate = DocDate
            Me.TotalNetAmount = TotalNetAmount
            Me.TotalGrosAmount = TotalGrosAmount
            Me.RedTaxAmount5 = RedTaxAmount5
            Me.FullTaxAmount16 = FullTaxAmount16
            Me.RedTaxAmount7 = RedTaxAmount7
            Me.FullTaxAmount19 = FullTaxAmount19
            Me.PersonalAccountMasterData = PersonalAccountMasterData
            Me.AccountingDataIDs.Add(AccountingDataID)
        End Sub

        ''' <summary>
        ''' The document's file name without its folder, as it is copied into the export.
        ''' </summary>
        Friend ReadOnly Property FileName As String
            Get
                Return IO.Path.GetFileName(FullFileName)
            End Get
        End Property
    End Class

#End Region

#Region " Export-Dateien "

    ''' <summary>
    ''' DATEV-Format (EXTF, Buchungsstapel, version 700): the header line, the line of column names
    ''' and one booking per line with the columns up to KOST2. Example: mandate 12, 3/2024, store
    ''' 5, source "Tec-Kasse" give "EXTF_Buchungsstapel_Tec-Kasse_12_03_2024_5.csv".
    ''' </summary>
    Friend Function CreateDatevReweFileCSV(ByVal AccountingData As DataView, ByVal DataExportPath As String, ByVal MandateNo As Integer, ByVal DatevBeraterNo As Integer, ByVal ImpersonalAccountsLength As Integer, ByVal PeriodYear As Integer, ByVal PeriodMonth As Integer, ByVal StoreNo As Integer, ByVal FinancialYearBeginMonth As Integer, ByVal SourceName As String) As CreateDatevReweFileResult

        Dim FileName As String = DataExportPath & "\EXTF_Buchungsstapel_" & SourceName & "_" & MandateNo.ToString & "_" & Format(PeriodMonth, "00") & "_" & Format(PeriodYear, "0000") & "_" & StoreNo.ToString & ".csv"
        Dim PeriodBegin As New Date(PeriodYear, PeriodMonth, 1)
        Dim Description As String = Left(SourceName & " Store " & StoreNo.ToString & " " & Format(PeriodMonth, "00") & "/" & Format(PeriodYear, "0000"), 30)

        Dim HeaderLine As String = """EXTF"";700;21;""Buchungsstapel"";12;" & Format(Now, "yyyyMMddHHmmssfff") & ";;""RE"";""GarriZa"";"""";" &
                                   DatevBeraterNo.ToString & ";" & MandateNo.ToString & ";" & Format(GetFinancialYearBegin(PeriodYear, PeriodMonth, FinancialYearBeginMonth), "yyyyMMdd") & ";" &
                                   ImpersonalAccountsLength.ToString & ";" & Format(PeriodBegin, "yyyyMMdd") & ";" & Format(PeriodBegin.AddMonths(1).AddDays(-1), "yyyyMMdd") & ";" &
                                   Quote(Description) & ";"""";1;0;0;""EUR""" & New String(";"c, 9)
        Dim ColumnsLine As String = "Umsatz (ohne Soll/Haben-Kz);Soll/Haben-Kennzeichen;WKZ Umsatz;Kurs;Basis-Umsatz;WKZ Basis-Umsatz;Konto;Gegenkonto (ohne BU-Schlüssel);BU-Schlüssel;Belegdatum;Belegfeld 1;Belegfeld 2;Skonto;Buchungstext;" &
                                    "Postensperre;Diverse Adressnummer;Geschäftspartnerbank;Sachverhalt;Zinssperre;Beleglink;" &
                                    "Beleginfo - Art 1;Beleginfo - Inhalt 1;Beleginfo - Art 2;Beleginfo - Inhalt 2;Beleginfo - Art 3;Beleginfo - Inhalt 3;Beleginfo - Art 4;Beleginfo - Inhalt 4;" &
                                    "Beleginfo - Art 5;Beleginfo - Inhalt 5;Beleginfo - Art 6;Beleginfo - Inhalt 6;Beleginfo - Art 7;Beleginfo - Inhalt 7;Beleginfo - Art 8;Beleginfo - Inhalt 8;" &
                                    "KOST1 - Kostenstelle;KOST2 - Kostenstelle"

        ' Columns 15 to 36 stay empty, so 23 separators lead from the booking text to KOST1.
        Dim WriteCounter As Integer = WriteFile(FileName, New String() {HeaderLine, ColumnsLine}, AccountingData,
            Function(Row As DataRow) FormatAmount(Row) & ";" & Quote(DebitCredit(Row)) & ";" & Quote(Row("Currency").ToString.Trim) & ";;;;" &
                                     Row("Account").ToString & ";" & Row("ContraAccount").ToString & ";" & Quote(DatevTaxKey(Row)) & ";" &
                                     Format(CDate(Row("Date")), "ddMM") & ";" & Quote(Row("DocNo1").ToString.Trim) & ";" & Quote(Row("DocNo2").ToString.Trim) & ";;" &
                                     Quote(Left(Row("BookingText").ToString.Trim, 60)) & New String(";"c, 23) &
                                     Quote(Row("CostCenter").ToString.Trim) & ";" & Quote(Row("CostUnit").ToString.Trim))

        Return New CreateDatevReweFileResult With {.CreatedFileName = FileName, .WriteCounter = WriteCounter}

    End Function

    ''' <summary>
    ''' DATEV Postversand as a plain fixed layout. Header line: adviser 7, mandate 5, start of the
    ''' financial year ddMMyyyy, G/L account length 1, period from and to ddMMyyyy. Booking line:
    ''' S/H 1, amount 13 (decimal comma), account 9, contra account 9, tax key 4, date ddMMyyyy,
    ''' document fields 1 and 2 each 12, cost centre and cost unit each 8, text 30. Example:
    ''' mandate 12, 3/2024 give "DATEV_PV_12_03_2024.TXT".
    ''' </summary>
    Friend Function CreateDatevReweFilePV(ByVal AccountingData As DataView, ByVal DataExportPath As String, ByVal MandateNo As Integer, ByVal DatevBeraterNo As Integer, ByVal ImpersonalAccountsLength As Integer, ByVal PeriodYear As Integer, ByVal PeriodMonth As Integer, ByVal FinancialYearBeginMonth As Integer) As CreateDatevReweFileResult

        Dim FileName As String = DataExportPath & "\DATEV_PV_" & MandateNo.ToString & "_" & Format(PeriodMonth, "00") & "_" & Format(PeriodYear, "0000") & ".TXT"
        Dim PeriodBegin As New Date(PeriodYear, PeriodMonth, 1)

        Dim HeaderLine As String = Format(DatevBeraterNo, "0000000") & Format(MandateNo, "00000") & Format(GetFinancialYearBegin(PeriodYear, PeriodMonth, FinancialYearBeginMonth), "ddMMyyyy") &
                                   ImpersonalAccountsLength.ToString & Format(PeriodBegin, "ddMMyyyy") & Format(PeriodBegin.AddMonths(1).AddDays(-1), "ddMMyyyy")

        Dim WriteCounter As Integer = WriteFile(FileName, New String() {HeaderLine}, AccountingData,
            Function(Row As DataRow) DebitCredit(Row) & Math.Abs(CDec(Row("Amount"))).ToString("0000000000.00", GermanCulture) &
                                     Format(CInt(Row("Account")), "000000000") & Format(CInt(Row("ContraAccount")), "000000000") & Fixed(DatevTaxKey(Row), 4) &
                                     Format(CDate(Row("Date")), "ddMMyyyy") & Fixed(Row("DocNo1"), 12) & Fixed(Row("DocNo2"), 12) &
                                     Fixed(Row("CostCenter"), 8) & Fixed(Row("CostUnit"), 8) & Fixed(Row("BookingText"), 30))

        Return New CreateDatevReweFileResult With {.CreatedFileName = FileName, .WriteCounter = WriteCounter}

    End Function

    ''' <summary>
    ''' Cash book for DATEV Unternehmen online, a semicolon file with a line of column names.
    ''' Each booking is shown from the side of the store's cash account: a booking with the cash
    ''' account as contra account is turned round, so a positive amount is always a receipt.
    ''' Example: mandate 12, 3/2024, store 5 give "Kassenbuch_12_03_2024_5.csv".
    ''' </summary>
    Friend Function CreateCashLedgerFile(ByVal AccountingData As DataView, ByVal DataExportPath As String, ByVal MandateNo As Integer, ByVal MustAdopt As Boolean, ByVal PeriodYear As Integer, ByVal PeriodMonth As Integer, ByVal StoreNo As Integer) As CreateDatevCashLedgerFileResult

        ' MustAdopt: the only caller passes False, and the code says nothing of its meaning, so
        ' it changes nothing here.
        Dim FileName As String = DataExportPath & "\Kassenbuch_" & MandateNo.ToString & "_" & Format(PeriodMonth, "00") & "_" & Format(PeriodYear, "0000") & "_" & StoreNo.ToString & ".csv"
        ' The cash account is built as in the cash booking: number and account prolongation.
        Dim CashAccount As Integer = CInt(MyConverter.Store.ToshibaTec.Cash.GetCashAccountNo(False).ToString & MyConverter.Store.GetAccountProlongation())

        Dim WriteCounter As Integer = WriteFile(FileName, New String() {"Datum;Belegnummer;Buchungstext;Einnahme;Ausgabe;Konto;Gegenkonto;BU-Schlüssel;Kostenstelle;Kostenträger"}, AccountingData,
            Function(Row As DataRow)
                Dim Amount As Decimal = CDec(Row("Amount"))
                Dim Account As Integer = CInt(Row("Account"))
                Dim ContraAccount As Integer = CInt(Row("ContraAccount"))
                If ContraAccount = CashAccount AndAlso Account <> CashAccount Then
                    Amount = -Amount
                    ContraAccount = Account
                    Account = CashAccount
                End If
                Return Format(CDate(Row("Date")), "dd.MM.yyyy") & ";" & Quote(Row("DocNo1").ToString.Trim) & ";" & Quote(Left(Row("BookingText").ToString.Trim, 60)) & ";" &
                       If(Amount > 0, FormatAmount(Amount), "") & ";" & If(Amount < 0, FormatAmount(Amount), "") & ";" & Account.ToString & ";" & ContraAccount.ToString & ";" &
                       Quote(DatevTaxKey(Row)) & ";" & Quote(Row("CostCenter").ToString.Trim) & ";" & Quote(Row("CostUnit").ToString.Trim)
            End Function)

        Return New CreateDatevCashLedgerFileResult With {.CreatedFileName = FileName, .WriteCounter = WriteCounter}

    End Function

    ''' <summary>
    ''' SBS meta format, fixed layout as the SBS wage file: date yyMMdd, financial year 4 and its
    ''' period 2, account and contra account each 10, sign 1 ("1" negative), amount 12 with two
    ''' implied decimals, tax key account and contra account each 3, document fields 1 and 2 each
    ''' 12, cost-centre circle 2, cost centre and cost unit each 12, text 250, then the document
    ''' file of a ZalbeVia booking (empty without documents). The file goes into the FA-mandate
    ''' folder when that exists. Example: cash, mandate 7, 3/2024 give "SBS_Kasse_7_03_2024.DAT".
    ''' </summary>
    Friend Function CreateSBSFile(ByVal AccountingData As DataView, ByVal DataType As Converter.AccountingDataTypes, ByVal DocInfos As List(Of AccountingDocumentInfo), ByVal DataExportPath As String, ByVal MandateNo As Integer, ByVal PeriodYear As Integer, ByVal PeriodMonth As Integer, ByVal FinancialYearBeginMonth As Integer, ByVal CostCenterCircle As Integer) As CreateSBSFileResult

        If IO.Directory.Exists(DataExportPath & "\FA-" & MandateNo.ToString) Then
            DataExportPath &= "\FA-" & MandateNo.ToString
        End If
        Dim FileName As String = DataExportPath & "\SBS_" & GetDataTypeName(DataType) & "_" & MandateNo.ToString & "_" & Format(PeriodMonth, "00") & "_" & Format(PeriodYear, "0000") & ".DAT"
        Dim FinancialYearBegin As Date = GetFinancialYearBegin(PeriodYear, PeriodMonth, FinancialYearBeginMonth)
        ' Example: financial year from April, period March 2024 gives year 2023 and period 12.
        Dim FinancialPeriod As String = Format(FinancialYearBegin.Year, "0000") & Format((PeriodMonth - FinancialYearBegin.Month + 12) Mod 12 + 1, "00")

        Dim WriteCounter As Integer = WriteFile(FileName, New String() {}, AccountingData,
            Function(Row As DataRow)
                Dim DocFileName As String = ""
                If DocInfos IsNot Nothing Then
                    For Each DocInfo As AccountingDocumentInfo In DocInfos
                        If DocInfo.AccountingDataIDs.Contains(CInt(Row("AccountingDataID"))) Then DocFileName = DocInfo.FullFileName
                    Next
                End If
                Dim Amount As Decimal = CDec(Row("Amount"))
                Return Format(CDate(Row("Date")), "yyMMdd") & FinancialPeriod & Format(CInt(Row("Account")), "0000000000") & Format(CInt(Row("ContraAccount")), "0000000000") &
                       If(Amount < 0, "1", "0") & Format(Decimal.Round(Math.Abs(Amount) * 100), "000000000000") &
                       Right("000" & Row("TaxKeyAccount").ToString.Trim, 3) & Right("000" & Row("TaxKeyContraAccount").ToString.Trim, 3) &
                       Fixed(Row("DocNo1"), 12) & Fixed(Row("DocNo2"), 12) & Format(CostCenterCircle, "00") &
                       Right(New String("0"c, 12) & Row("CostCenter").ToString.Trim, 12) & Right(New String("0"c, 12) & Row("CostUnit").ToString.Trim, 12) &
                       Fixed(Row("BookingText"), 250) & DocFileName
            End Function)

        Return New CreateSBSFileResult With {.CreatedFileName = FileName, .WriteCounter = WriteCounter}

    End Function

    ''' <summary>
    ''' Sage Office Line CSV as the Sage wage file: mandate; date dd.MM.yyyy; "document";
    ''' account; contra account; "S"/"H"; amount with decimal comma; "tax key"; "tax type";
    ''' "cost centre"; "cost unit"; "text" (30). Example: ZalbeVia, mandate 12 give
    ''' "Sage_OL_ZalbeVia_12.txt".
    ''' </summary>
    Friend Function CreateSageFile(ByVal AccountingData As DataView, ByVal DataType As Converter.AccountingDataTypes, ByVal DataExportPath As String, ByVal MandateNo As Integer) As CreateSageFileResult

        Dim FileName As String = DataExportPath & "\Sage_OL_" & GetDataTypeName(DataType) & "_" & MandateNo.ToString & ".txt"

        Dim WriteCounter As Integer = WriteFile(FileName, New String() {}, AccountingData,
            Function(Row As DataRow) MandateNo.ToString & ";" & Format(CDate(Row("Date")), "dd.MM.yyyy") & ";" & Quote(Row("DocNo1").ToString.Trim) & ";" &
                                     Row("Account").ToString & ";" & Row("ContraAccount").ToString & ";" & Quote(DebitCredit(Row)) & ";" & FormatAmount(Row) & ";" &
                                     Quote(Row("TaxKeyContraAccount").ToString.Trim) & ";" & Quote(Row("TaxCodeContraAccount").ToString.Trim) & ";" &
                                     Quote(Row("CostCenter").ToString.Trim) & ";" & Quote(Row("CostUnit").ToString.Trim) & ";" & Quote(Left(Row("BookingText").ToString.Trim, 30)))

        Return New CreateSageFileResult With {.CreatedFileName = FileName, .WriteCounter = WriteCounter}

    End Function

#End Region

#Region " Hilfsfunktionen "

    ''' <summary>
    ''' Writes the header lines and one line per booking whose amount is not 0, and returns the
    ''' number of bookings written. A missing folder throws, which the callers report.
    ''' </summary>
    Private Function WriteFile(ByVal FileName As String, ByVal HeaderLines() As String, ByVal AccountingData As DataView, ByVal GetLine As Func(Of DataRow, String)) As Integer
        Dim WriteCounter As Integer = 0
        Using Writer As New IO.StreamWriter(FileName, False, Encoding.GetEncoding(1252))
            For Each HeaderLine As String In HeaderLines
                Writer.WriteLine(HeaderLine)
            Next
            For Each RowView As DataRowView In AccountingData
                If CDec(RowView.Row("Amount")) <> 0 Then
                    Writer.WriteLine(GetLine(RowView.Row))
                    WriteCounter += 1
                End If
            Next
        End Using
        Return WriteCounter
    End Function

    Private Shared Function GetFinancialYearBegin(ByVal PeriodYear As Integer, ByVal PeriodMonth As Integer, ByVal FinancialYearBeginMonth As Integer) As Date
        If PeriodMonth < FinancialYearBeginMonth Then PeriodYear -= 1
        Return New Date(PeriodYear, FinancialYearBeginMonth, 1)
    End Function

    Private Shared Function GetDataTypeName(ByVal DataType As Converter.AccountingDataTypes) As String
        If DataType = Converter.AccountingDataTypes.CashData Then Return "Kasse"
        Return "ZalbeVia"
    End Function

    ''' <summary>
    ''' The DATEV tax key (BU-Schlüssel) of the contra account; "0" means none and is left empty, as
    ''' in the DATEV XML writer.
    ''' </summary>
    Private Shared Function DatevTaxKey(ByVal Row As DataRow) As String
        Dim TaxKey As String = Row("TaxKeyContraAccount").ToString.Trim
        If TaxKey = "0" Then TaxKey = ""
        Return TaxKey
    End Function

    Private Shared Function DebitCredit(ByVal Row As DataRow) As String
        If CDec(Row("Amount")) < 0 Then Return "H"
        Return "S"
    End Function

    ''' <summary>
    ''' The amount without its sign and with decimal comma, e.g. -1234.5 gives "1234,50".
    ''' </summary>
    Private Shared Function FormatAmount(ByVal Amount As Decimal) As String
        Return Math.Abs(Amount).ToString("0.00", GermanCulture)
    End Function

    Private Shared Function FormatAmount(ByVal Row As DataRow) As String
        Return FormatAmount(CDec(Row("Amount")))
    End Function

    Private Shared Function Quote(ByVal Text As String) As String
        Return """" & Text.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' A text field of a fixed layout: trimmed, cut to the width and filled up with spaces.
    ''' </summary>
    Private Shared Function Fixed(ByVal Value As Object, ByVal Width As Integer) As String
        Return Left(Value.ToString.Trim, Width).PadRight(Width)
    End Function

#End Region

End Class
