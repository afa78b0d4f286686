Imports System.Text
Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' Test data: one month of a store's Toshiba TEC files (Windows-1252), named and laid out as
''' ToshibaTecDataProvider reads them, packed into the password zip "YYYY_M.zip". Two persons
''' (Persons), worked hours, a vacation day, a worked public holiday, a shift over midnight and
''' long days (overtime), an advance and a petty-cash expense, daily totals and card payments.
''' FFWIN below 2.8.1 gives A and D files, from 2.8.1 T, K, L and R files (the provider decides the
''' version by the files: any T file means 2.8.1, else any D file 2.8.0); N and P files always.
''' </summary>
Friend Class StoreFiles

  ''' <summary>StaffNumber, Name, FirstName of the two persons.</summary>
  Friend Shared ReadOnly Persons As String(,) = {{"1001", "Müller", "Anna"}, {"1002", "Schäfer", "Jörg"}}
  ''' <summary>Daily totals in cents by D/T field number (net revenue 3, target bank 15, ...); field 22, the cash difference, is -250 on day 2 only.</summary>
  Friend Shared ReadOnly DayTotals As New Dictionary(Of Integer, Integer) From {
    {3, 250000}, {4, 180000}, {5, 117500}, {7, 1500}, {8, 800}, {10, 1250}, {11, 5000}, {12, 10000},
    {15, 285000}, {16, 200000}, {17, 85000}, {21, 285000}, {140, 900}, {141, 300}, {143, 1200}}

  Private Shared ReadOnly Cp1252 As Encoding = Encoding.GetEncoding(1252)

  ''' <summary>File name as the provider builds it: Sign, store 00000, last digit of the year, month 1-9/A/B/C, ".X" and the day (00 = monthly file).</summary>
  Friend Shared Function FileName(ByVal Sign As String, ByVal StoreNo As Integer, ByVal Year As Integer, ByVal Month As Integer, Optional ByVal Day As Integer = 0) As String
    Return Sign & StoreNo.ToString("00000") & (Year Mod 10).ToString & "123456789ABC".Substring(Month - 1, 1) & ".X" & Day.ToString("00")
  End Function

  ''' <summary>Writes the month's files into Folder and returns their names.</summary>
  Friend Shared Function Write(ByVal Folder As String, ByVal StoreNo As Integer, ByVal Year As Integer, ByVal Month As Integer, Optional ByVal FFWINVersion As String = "2.8.1") As List(Of String)
    Dim Names As New List(Of String)
    Dim Put = Sub(Sign As String, Day As Integer, Text As String)
                Names.Add(FileName(Sign, StoreNo, Year, Month, Day))
                File.WriteAllText(Path.Combine(Folder, Names.Last), Text, Cp1252)
              End Sub
    Dim Ymd = Function(Day As Integer) (New Date(Year, Month, Day)).ToString("yyyyMMdd")
    Dim Old As Boolean = Tools.VersionCompare(FFWINVersion, "2.8.1") = -1
    Directory.CreateDirectory(Folder)

    ' P: timesheet, header line then StaffNumber;Name;FirstName;Date;Symbol;NSymbol;Job;FromDate;FromTime;ToDate;ToTime;Hours;HolidayHours;NightHours;IsHoliday;Wage;TargetHours;Entry;Exit
    Dim P As New StringBuilder("PersNr;Name;Vorname;Datum;AN;N;Job;VonDatum;VonZeit;BisDatum;BisZeit;Std;FeiertagStd;NachtStd;Feiertag;Lohn;SollStd;Eintritt;Austritt" & vbCrLf)
    Dim PLine = Sub(Person As Integer, Day As Integer, Symbol As String, FromTime As String, ToDay As Integer, ToTime As String, Hours As String, HolidayHours As String, NightHours As String, Holiday As Integer)
                  P.AppendLine(String.Join(";", Persons(Person, 0), Persons(Person, 1), Persons(Person, 2), Ymd(Day), Symbol, "1", "10", Ymd(Day), FromTime, Ymd(ToDay), ToTime,
                                           Hours, HolidayHours, NightHours, Holiday, If(Person = 0, "12,50", "13,80"), If(Person = 0, "40,00", "30,00"), "20200301", "00000000"))
                End Sub
    PLine(0, 1, "A", "08:00", 1, "16:00", "8,00", "0,00", "0,00", 0)
    PLine(0, 2, "A", "08:00", 2, "18:30", "10,50", "0,00", "0,00", 0)
    PLine(0, 3, "U", "00:00", 3, "00:00", "8,00", "0,00", "0,00", 0)
    PLine(1, 1, "FZ", "10:00", 1, "18:00", "8,00", "8,00", "0,00", 1)
    PLine(1, 2, "A", "22:00", 3, "06:00", "8,00", "0,00", "7,00", 0)
    PLine(1, 4, "A", "09:00", 4, "20:00", "11,00", "0,00", "0,00", 0)
    Put("P", 0, P.ToString)

    Dim Days As Integer = Date.DaysInMonth(Year, Month)
    For Day As Integer = 1 To Days
      ' N: personnel master data, fixed 643-character records
      Dim N As New StringBuilder
      For Person As Integer = 0 To 1
        Dim Rec As Char() = Space(643).ToCharArray()
        Dim Field = Sub(Pos As Integer, Width As Integer, Value As String) Value.PadRight(Width).Substring(0, Width).CopyTo(0, Rec, Pos, Width)
        Field(0, 8, CInt(Persons(Person, 0)).ToString("00000000"))
        Field(31, 30, Persons(Person, 1)) : Field(62, 30, Persons(Person, 2))
        Field(93, 30, "Hauptstraße " & (Person + 1).ToString) : Field(124, 5, "12345") : Field(130, 30, "Köln") : Field(161, 30, "0221 12345")
        Field(194, 8, If(Person = 0, "19850412", "19921130"))
        Field(256, 2, If(Person = 0, "00", "02"))
        Field(290, 6, If(Person = 0, "004000", "003000")) : Field(297, 6, If(Person = 0, "017300", "013000"))
        Field(439, 8, If(Person = 0, "00001250", "00001380")) : Field(448, 8, "00000000") : Field(457, 8, "00000000")
        Field(528, 8, "20200301") : Field(537, 8, "00000000")
        Field(641, 2, vbCrLf)
        N.Append(Rec)
      Next
      Put("N", Day, N.ToString)

      ' D / T: daily totals, 3200 characters, field n = 9 digits (cents) at offset 9n+4
      Dim T As Char() = New String("0"c, 3200).ToCharArray()
      For Each Total In DayTotals.Concat({New KeyValuePair(Of Integer, Integer)(22, If(Day = 2, -250, 0))})
        Total.Value.ToString("00000000;-00000000").PadLeft(9, "0"c).CopyTo(0, T, 9 * Total.Key + 4, 9)
      Next
      Put(If(Old, "D", "T"), Day, New String(T))

      ' K: cashier of the day, ";"-CSV with 13 fields: Store;Date;Register;StaffNumber;Name;FirstName;...;CashDifference
      If Not Old Then
        Dim Cashier As Integer = Day Mod 2
        Put("K", Day, String.Join(";", StoreNo, Ymd(Day), "1", Persons(Cashier, 0), Persons(Cashier, 1), Persons(Cashier, 2), "0", "0", "0", "0", "0", "0", If(Day = 2, "-250", "0")) & vbCrLf)
      End If
    Next

    If Old Then
      ' A: petty cash, fixed 120-character records (1-based: 5 date ddMMyy, 11 type, 13 document, 21 no., 29 name, 59 text, 105 cents)
      Dim A As New StringBuilder
      For Each Item In {({"0", "1", "0", "5000", "Lohnzahlung"}), ({"1", "2", "1", "10000", "Vorschuss"}), ({"2", "3", "", "1250", "Reinigungsmittel"})}
        Dim Person As Integer = If(Item(2) = "", -1, CInt(Item(2)))
        Dim Rec As String = "0001" & (New Date(Year, Month, 3 + CInt(Item(0)))).ToString("ddMMyy") & Item(0) & " " & CInt(Item(1)).ToString("00000000") &
                            If(Person < 0, "", Persons(Person, 0)).PadLeft(8, "0"c) & If(Person < 0, "", Persons(Person, 1)).PadRight(30) & Item(4).PadRight(30)
        A.Append(Rec.PadRight(104) & CInt(Item(3)).ToString("00000000") & Space(6) & vbCrLf)
      Next
      Put("A", 0, A.ToString)
    Else
      ' L: petty cash income/expense, ";"-CSV: Store;DocNo;Date;Deleted;PayType;PayTypeText;Revenue;No;Text1;Text2;;;Cents;Account
      Put("L", 0, String.Join(vbCrLf, {
        String.Join(";", StoreNo, "1", Ymd(3), "0", "1", "Vorschuss", "0", Persons(1, 0), "Vorschuss", Persons(1, 1), "", "", "10000", "1590"),
        String.Join(";", StoreNo, "2", Ymd(4), "0", "2", "Lohn", "0", Persons(0, 0), "Lohnzahlung", Persons(0, 1), "", "", "5000", "1755"),
        String.Join(";", StoreNo, "3", Ymd(5), "0", "3", "Bürobedarf", "0", "0", "Reinigungsmittel", "", "", "", "1250", "4980")}) & vbCrLf)
      ' R: card payments, ";"-CSV: Store;Date;PayType;Text;Account;Cents
      Put("R", 0, String.Join(vbCrLf, {
        String.Join(";", StoreNo, Ymd(1), "1", "EC-Karte", "1361", "45000"),
        String.Join(";", StoreNo, Ymd(1), "2", "Kreditkarte", "1362", "12000"),
        String.Join(";", StoreNo, Ymd(2), "1", "EC-Karte", "1361", "38000")}) & vbCrLf)
    End If
    Return Names
  End Function

  ''' <summary>Writes the month's files and packs them into ZipFolder\YYYY_M.zip with the store archive password; returns the zip path.</summary>
  Friend Shared Function WriteZip(ByVal ZipFolder As String, ByVal StoreNo As Integer, ByVal Year As Integer, ByVal Month As Integer, Optional ByVal FFWINVersion As String = "2.8.1") As String
    Dim Work As String = Path.Combine(Path.GetTempPath(), "GarriZaStoreFiles_" & Guid.NewGuid().ToString("N"))
    Write(Work, StoreNo, Year, Month, FFWINVersion)
    Dim ZipFile As String = Pack(Work, ZipFolder, Year, Month)
    Directory.Delete(Work, True)
    Return ZipFile
  End Function

  ''' <summary>Packs every file in Folder into ZipFolder\YYYY_M.zip with the store archive password; returns the zip path.</summary>
  Friend Shared Function Pack(ByVal Folder As String, ByVal ZipFolder As String, ByVal Year As Integer, ByVal Month As Integer) As String
    Directory.CreateDirectory(ZipFolder)
    Dim ZipFile As String = Path.Combine(ZipFolder, Year.ToString & "_" & Month.ToString & ".zip")
    Dim Packer As New FastZip With {.Password = ToshibaTecDataProvider.ToshibaTectZipFilePassword}
    Packer.CreateZip(ZipFile, Folder, False, Nothing)
    Return ZipFile
  End Function

End Class
