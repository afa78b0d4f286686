''' <summary>
''' Holds one selected staff member of a store and answers payroll questions about them from the
''' converter's P-file table of bookings and its N-file table of master data. The Store property
''' must be set first, because its setter also picks up the converter. SelectCoworker then fills the
''' shared current number, name and N-file-only flag that every later query filters or branches on.
''' Until a coworker is selected the number is 0: PersNoExport throws, and AlternateMandateNo
''' returns 0. The mapping methods scan the store wage object's PersNoMappings view, and
''' PersNoExport may append a fresh mapping row to the table behind it.
''' </summary>
Friend Class Coworker

    ''' <summary>
    ''' Thrown by SelectCoworker when neither table has a row for the number, which appears trimmed
    ''' in the German message.
    ''' </summary>
    Public Class CoworkerNotFoundException
        Inherits ApplicationException

        Sub New(ByVal PersNoImport As Integer)
            MyBase.New("Ein Mitarbeiter mit der Store-Personal-Nr. " & PersNoImport.ToString.Trim & " existiert nicht.")
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by PersNoExport when MyCurrentCoworkerNo is 0 or negative, which is the case before
    ''' any successful SelectCoworker call.
    ''' </summary>
    Public Class CoworkerNotSelectedException
        Inherits ApplicationException
        Sub New()
            MyBase.New("Coworker - Kein aktueller Mitarbeiter ausgewählt.")
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by GetModeOfEmploymentID when its result stays -1, which happens when the N-file view
    ''' yields no row.
    ''' </summary>
    Friend Class CoworkerModeOfEmploymentNotFoundException
        Inherits ApplicationException
    End Class
    ''' <summary>
    ''' Thrown by GetModeOfEmploymentID when the requested day lies before the earliest entry or
    ''' after the latest set exit and BookAlways is off.
    ''' </summary>
    Friend Class CoworkerExitedException
        Inherits ApplicationException
    End Class
    ''' <summary>
    ''' Thrown by GetWageTypeID when no N-file row on or after the day gives a nonzero hourly wage.
    ''' </summary>
    Friend Class CoworkerWageTypeNotFoundException
        Inherits ApplicationException
    End Class

    ''' <summary>
    ''' Every filter in this class uses its StoreID. It also supplies StoreNo, the current period
    ''' month and year, and the wage settings.
    ''' </summary>
    Private WithEvents MyStore As Store
    ''' <summary>
    ''' Taken from the store in the Store setter. It holds the P-file and N-file tables, the
    ''' wage-system number bounds and the general properties.
    ''' </summary>
    Private MyConverter As Converter

    ''' <summary>
    ''' 0 means no coworker is selected; only SelectCoworker assigns it, and only when a row was
    ''' found.
    ''' </summary>
    Private MyCurrentCoworkerNo As Integer = 0
    Private MyCurrentCoworkerName As String = ""
    Private MyCurrentCoworkerFirstName As String = ""

    ''' <summary>
    ''' True when SelectCoworker found the coworker only in the N-file table, so QuickInfo skips
    ''' every P-file statistic.
    ''' </summary>
    Private MyCoworkerExistsOnlyInNFile As Boolean = False

    ''' <summary>
    ''' Must be assigned before any other member is used; the setter reads Converter at once, so a
    ''' Nothing value fails here.
    ''' </summary>
    Friend WriteOnly Property Store() As Store
        Set(ByVal value As Store)
            MyStore = value
            MyConverter = MyStore.Converter
        End Set
    End Property

    ''' <summary>
    ''' Builds a new view on each call, sorted by NFileDate ascending. GetWageTypeID,
    ''' GetModeOfEmploymentID, GetTargetHours and GetEntryDate all rely on that order.
    ''' </summary>
    Friend ReadOnly Property N_File_Data() As DataView
        Get
            Return New DataView(MyConverter.Stores_N_Files, _
                                "StoreID=" & MyStore.StoreID.ToString & " AND StaffNumber=" & MyCurrentCoworkerNo.ToString, _
                                "NFileDate", _
                                DataViewRowState.CurrentRows)
        End Get
    End Property


    ''' <summary>
    ''' Sorted by Bookingdate; GetLowWageWorkerInfo sums the hours and wages of these rows.
    ''' </summary>
    Friend ReadOnly Property P_File_Data() As DataView
        Get
            Return New DataView(MyConverter.Stores_P_Files, _
                                "StoreID=" & MyStore.StoreID.ToString & "AND StaffNumber=" & MyCurrentCoworkerNo.ToString, _
                                "Bookingdate", _
                                DataViewRowState.CurrentRows)
        End Get

    End Property

    ''' <summary>
    ''' Looks the number up in the P-file table first and, only if asked, falls back to the N-file
    ''' table, copying the name from the first matching row. On failure the previous number and
    ''' names stay, but the N-file-only flag has already been cleared.
    ''' </summary>
    Friend Sub SelectCoworker(ByVal PersNoImport As Integer, ByVal Use_N_FileDataIfNotFound As Boolean)

        Dim Found As Boolean = False

        ' Cleared up front so that a P-file hit drops an earlier N-file-only selection.
        MyCoworkerExistsOnlyInNFile = False

        ' Reads the P-file rows of this store and staff number unsorted, so row 0 is whichever
        ' match the table yields first.
        Dim N_File As DataView = New DataView(MyConverter.Stores_P_Files, _
                                              "StoreID=" & MyStore.StoreID.ToString & " AND StaffNumber=" & PersNoImport.ToString, _
                                              "", _
                                              DataViewRowState.CurrentRows)
        Try

            If Not N_File Is Nothing AndAlso N_File.Count > 0 Then

                With DirectCast(N_File(0).Row, NorroDex.tabStore_P_FileRow)
                    MyCurrentCoworkerNo = PersNoImport
                    MyCurrentCoworkerName = .Name
                    MyCurrentCoworkerFirstName = .FirstName
                End With

                Found = True

            End If

        Finally
            ' Disposed in Finally so the view is released even when the typed-row cast throws.
            If Not N_File Is Nothing Then
                N_File.Dispose()
            End If
        End Try

        ' The N-file fallback runs only after a P-file miss and only on request; a hit there marks
        ' the coworker as existing only in the N-file.
        If (Not Found) And (Use_N_FileDataIfNotFound = True) Then

            Dim N_FileData As DataView = New DataView(MyConverter.Stores_N_Files, _
                                                      "StoreID=" & MyStore.StoreID.ToString & " AND StaffNumber=" & PersNoImport.ToString, _
                                                      "", _
                                                      DataViewRowState.CurrentRows)
            Using (N_FileData)

                If Not N_FileData Is Nothing AndAlso N_FileData.Count > 0 Then

                    With DirectCast(N_FileData(0).Row, NorroDex.tabStore_N_FileRow)
                        MyCurrentCoworkerNo = PersNoImport
                        MyCurrentCoworkerName = .Name
                        MyCurrentCoworkerFirstName = .FirstName

                    End With

                    Found = True
                    MyCoworkerExistsOnlyInNFile = True

                End If

            End Using

        End If

        ' For example, 4711 missing from both tables throws with "4711" in the message.
        If Not Found Then
            Throw New CoworkerNotFoundException(PersNoImport)
        End If


    End Sub

    ''' <summary>
    ''' Returns the AlternateMandateNo of the first non-ignored mapping row for the current
    ''' coworker. It returns 0 when nothing is selected, no row matches, or every matching row is
    ''' ignored.
    ''' </summary>
    Friend Function AlternateMandateNo() As Integer

        AlternateMandateNo = 0

        If MyCurrentCoworkerNo > 0 Then

            Dim PersNoMapping As NorroDex.tabStorePersNoMappingRow

            For Each dr As DataRowView In MyStore.ToshibaTec.Wage.PersNoMappings

                PersNoMapping = DirectCast(dr.Row, NorroDex.tabStorePersNoMappingRow)

                With PersNoMapping

                    ' Ignored rows are skipped and the scan goes on, so a later non-ignored row
                    ' with the same number can still supply the value.
                    If .PersNoImport = MyCurrentCoworkerNo And Not .Ignore Then

                        AlternateMandateNo = .AlternateMandateNo
                        Exit Function

                    End If

                End With

            Next

        End If

    End Function

    ''' <summary>
    ''' Returns the number chosen by SelectCoworker, or 0 before any selection.
    ''' </summary>
    Friend ReadOnly Property PersNoImport() As Integer
        Get
            Return MyCurrentCoworkerNo
        End Get
    End Property

    ''' <summary>
    ''' Decides the wage-system number for the current coworker. An existing mapping decides first:
    ''' a positive export is returned, while an ignored row or an export of 0 or less yields 0. Only
    ''' unmapped coworkers go through the mapping mode, which either transforms the number or adds
    ''' an empty mapping row and returns 0.
    ''' </summary>
    Friend Function PersNoExport() As Integer

        PersNoExport = 0

        Dim CoworkerFoundInMappings As Boolean = False
        Dim IsPersNoShortEnough As Boolean = False

        Dim CoworkerIsInMappingIgnoreList As Boolean = False
        Dim MustAddMapping As Boolean = False

        If MyCurrentCoworkerNo > 0 Then

            Dim wp As NorroDex.tabStoreWagePropertiesRow = MyStore.ToshibaTec.Wage.WageProperties

            Try

                ' True only for numbers of seven or more digits that start with the store number's
                ' first five digits. For example, with store 1234567 the number 1234501 matches
                ' prefix "12345", and with store 123 the number 1230045 matches "123".
                IsPersNoShortEnough = False

                Dim PersNoStr As String = MyCurrentCoworkerNo.ToString.Trim
                If PersNoStr.Length >= 7 Then
                    Dim PersNoStr5 As String = MyStore.StoreNo.ToString
                    If PersNoStr5.Length > 5 Then
                        PersNoStr5 = PersNoStr5.Substring(0, 5)
                    End If
                    If PersNoStr.StartsWith(PersNoStr5) Then
                        IsPersNoShortEnough = True
                    End If
                End If

            Catch ex As Exception
                ' Any exception while testing the prefix leaves the flag False, so the WhenStoreNo
                ' mode then passes the number through.
                IsPersNoShortEnough = False
            End Try

            ' The first mapping row whose PersNoImport equals the current number decides the
            ' result.
            For Each dr As DataRowView In MyStore.ToshibaTec.Wage.PersNoMappings

                With DirectCast(dr.Row, NorroDex.tabStorePersNoMappingRow)

                    If .PersNoImport = MyCurrentCoworkerNo Then

                        CoworkerFoundInMappings = True

                        If Not .Ignore Then

                            ' A mapping without a usable export number ends the scan with result
                            ' 0. Because the found flag is set, no mode logic runs and no second
                            ' row is added.
                            If .PersNoExport <= 0 Then
                                Exit For
                            Else
                                PersNoExport = Convert.ToInt32(.PersNoExport)
                                Exit Function
                            End If

                        Else

                            ' An ignored coworker gets 0 and bypasses the mode logic.
                            CoworkerIsInMappingIgnoreList = True
                            Exit Function

                        End If

                    End If

                End With

            Next

            ' Only coworkers with no mapping row at all reach the mapping mode.
            If (Not CoworkerIsInMappingIgnoreList) And (Not CoworkerFoundInMappings) Then

                Select Case MyStore.ToshibaTec.Wage.PersNoMappingMode

                    ' Always mode adds a mapping row for every unmapped coworker and returns 0.
                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoMappAlways

                        MustAddMapping = True

                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoMappNever

                        ' Numbers outside the converter's wage-system range get a mapping row;
                        ' numbers inside pass through. With bounds 1 and 99999, 123456 gets a row
                        ' and 0 is returned, while 4711 is returned as is.
                        If MyCurrentCoworkerNo < MyConverter.WageSystemNoCircleLowerBound() Or MyCurrentCoworkerNo > MyConverter.WageSystemNoCircleUpperBound() Then
                            MustAddMapping = True
                        Else
                            PersNoExport = MyCurrentCoworkerNo
                        End If

                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoMappWhenStoreNo

                        ' Numbers carrying the store prefix get a mapping row; all others are
                        ' exported unchanged.
                        If IsPersNoShortEnough Then
                            MustAddMapping = True
                        Else
                            PersNoExport = MyCurrentCoworkerNo
                        End If

                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoAutoMappLast3

                        ' Keeps the last three digits, so 123456 gives 456 and 1000007 gives 7
                        ' because the leading zeros vanish in the conversion. Numbers of one or
                        ' two digits pass through.
                        If MyCurrentCoworkerNo.ToString.Length >= 3 Then
                            PersNoExport = Convert.ToInt32(Right(MyCurrentCoworkerNo.ToString.Trim, 3))
                        Else
                            PersNoExport = MyCurrentCoworkerNo
                        End If

                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoAutoMappLast4

                        ' Same as Last3 with four digits, so 123456 gives 3456.
                        If MyCurrentCoworkerNo.ToString.Length >= 4 Then
                            PersNoExport = Convert.ToInt32(Right(MyCurrentCoworkerNo.ToString, 4))
                        Else
                            PersNoExport = MyCurrentCoworkerNo
                        End If

                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoAutoMappLast5

                        ' Same as Last3 with five digits, so 1234567 gives 34567.
                        If MyCurrentCoworkerNo.ToString.Length >= 5 Then
                            PersNoExport = Convert.ToInt32(Right(MyCurrentCoworkerNo.ToString, 5))
                        Else
                            PersNoExport = MyCurrentCoworkerNo
                        End If

                    Case ToshibaTecWage.PersNoMappingModeValues.PersNoStoreAutoExtract

                        ' Numbers of at least five digits go to AutoExtractFromStoreCoworkerNo,
                        ' which strips only numbers longer than five digits, so a five-digit
                        ' number comes back unchanged. A mode not listed here leaves the result at
                        ' 0 and adds no row.
                        If MyCurrentCoworkerNo.ToString.Length >= 5 Then

                            PersNoExport = AutoExtractFromStoreCoworkerNo(MyCurrentCoworkerNo)

                        Else
                            PersNoExport = MyCurrentCoworkerNo
                        End If


                End Select

                ' The new row carries export number 0, is not ignored, and takes the name of the
                ' selection; it is added to the table behind the mapping view.
                If MustAddMapping Then

                    Dim PersNoMapings As NorroDex.tabStorePersNoMappingDataTable = DirectCast(MyStore.ToshibaTec.Wage.PersNoMappings.Table, NorroDex.tabStorePersNoMappingDataTable)

                    Dim dr As NorroDex.tabStorePersNoMappingRow = DirectCast(PersNoMapings.NewtabStorePersNoMappingRow, NorroDex.tabStorePersNoMappingRow)

                    With dr

                        .StoreID = MyStore.StoreID
                        .PersNoImport = MyCurrentCoworkerNo
                        .AlternateMandateNo = 0
                        .PersNoExport = 0
                        .Name = MyCurrentCoworkerName
                        .FirstName = MyCurrentCoworkerFirstName
                        .Ignore = False
                        .AlternateMandateNo = 0
                    End With

                    PersNoMapings.Rows.Add(dr)

                    ' AcceptChanges sets the new row's state to Unchanged, so it no longer shows
                    ' up as Added among the table's changes.
                    dr.AcceptChanges()

                End If

            End If

        Else
            ' Reached when no coworker is selected.
            Throw New CoworkerNotSelectedException
        End If

    End Function

    ''' <summary>
    ''' Numbers of five digits or fewer, and longer numbers with no matching store prefix, are
    ''' returned unchanged. A store number under three digits makes the loop run zero times. Since
    ''' each prefix is at most five digits and the number is longer, the remaining substring is
    ''' never empty.
    ''' </summary>
    Private Function AutoExtractFromStoreCoworkerNo(ByVal storeCoworkerNo As Integer) As Integer

        Dim result As Integer = storeCoworkerNo
        Dim storeNo As String = MyStore.StoreNo.ToString

        Dim strStoreCoworkerNo As String = storeCoworkerNo.ToString

        If strStoreCoworkerNo.Length > 5 Then

            ' This tries the first 5, then 4, then 3 digits of the store number (as many as it
            ' has), and the first match is stripped. With store 12345, 123450017 gives 17.
            For i As Integer = Math.Min(5, storeNo.Length) To 3 Step -1

                Dim s As String = storeNo.Substring(0, i)

                If strStoreCoworkerNo.StartsWith(s) Then

                    result = CInt(strStoreCoworkerNo.Substring(i, strStoreCoworkerNo.Length - i))

                    Exit For

                End If

            Next

        End If

        Return result

    End Function

    ''' <summary>
    ''' Builds a German multi-line summary using tab-separated labels and CRLF line ends. The mode
    ''' of employment comes from the N-file rows. Wage, wage type and the current-period entry and
    ''' exit come from the P-file rows in FromDate order, and the hour totals come from
    ''' DataTable.Compute sums.
    ''' </summary>
    Friend Function QuickInfo() As String

        Dim R As String
        Dim DifferentWagesFound As Boolean = False
        ' -1 marks that no wage has been read yet; the wage-type and mode variables use -1 the
        ' same way.
        Dim HourlyWages As Double = -1
        Dim HourlyWagesStr As String = ""

        Dim DifferentModeOfEmploymentsFound As Boolean = False
        Dim LastModeOfEmployment As Integer = -1
        Dim LastModeOfEmploymentStr As String = ""

        Dim DifferentWageTypesFound As Boolean = False
        Dim LastWageTypeID As Integer = -1
        Dim LastWageTypeStr As String = ""

        Dim LastEntry As Date
        Dim LastExit As Date

        Dim EntryInCurrentPeriod As Date
        Dim ExitInCurrentPeriod As Date

        Dim WorkingHoursPeriod As String = ""
        Dim NightTimeHoursPeriod As String = ""
        Dim PublicHolidayHoursPeriod As String = ""

        If Not MyCoworkerExistsOnlyInNFile Then

            Using P_Files As New DataView(MyConverter.Stores_P_Files, _
                            "StoreID=" & MyStore.StoreID.ToString & " AND StaffNumber=" & MyCurrentCoworkerNo.ToString, _
                            "FromDate", _
                            DataViewRowState.CurrentRows)


                If Not P_Files Is Nothing AndAlso P_Files.Count > 0 Then

                    For Each dr As DataRowView In P_Files

                        With DirectCast(dr.Row, NorroDex.tabStore_P_FileRow)

                            'Check if coworker has different wages and wage types.

                            If Not DifferentWagesFound Then
                                ' The first row's wage is stored, and the first later row with a
                                ' different wage flags mixed wages and stops further comparison.
                                If HourlyWages = -1 Then
                                    HourlyWages = Convert.ToDouble(.HourlyWage)
                                Else
                                    If HourlyWages <> .HourlyWage Then
                                        HourlyWagesStr = "Mehrere Stundenlöhne (siehe Stammdaten)"
                                        DifferentWagesFound = True
                                    End If
                                End If
                            End If

                            If Not DifferentWageTypesFound Then

                                Dim WageType As Integer = -1
                                ' A wage of 1 or less counts as type 2, reported as "Gehalt", and
                                ' anything higher as type 1, "Stundenlohn". For example, 0.5 gives
                                ' 2 and 12.5 gives 1.
                                If Convert.ToDouble(.HourlyWage) <= 1 Then
                                    WageType = 2
                                Else
                                    WageType = 1
                                End If

                                If LastWageTypeID = -1 Then
                                    LastWageTypeID = WageType
                                Else
                                    If LastWageTypeID <> WageType Then
                                        LastWageTypeStr = "Mehrere Entlohungsarten (siehe Stammdaten)"
                                        DifferentWageTypesFound = True
                                    End If
                                End If

                            End If


                            ' LastEntry and LastExit keep the default Date, so these tests skip
                            ' only rows with a default date. When several rows fall in the current
                            ' period, the last one in FromDate order wins.
                            If .EntryDate <> LastEntry Then
                                If .EntryDate.Month = MyStore.CurrentPeriodMonth And .EntryDate.Year = MyStore.CurrentPeriodYear Then
                                    EntryInCurrentPeriod = .EntryDate
                                End If
                            End If


                            If .ExitDate <> LastExit Then
                                If .ExitDate.Month = MyStore.CurrentPeriodMonth And .ExitDate.Year = MyStore.CurrentPeriodYear Then
                                    ExitInCurrentPeriod = .ExitDate
                                End If
                            End If

                        End With

                    Next

                    ' A single wage is formatted with two decimals in the current culture, so 12.5
                    ' becomes 12.50 or 12,50. When wages differ, the earlier German note is
                    ' replaced by "unbekannt".
                    If HourlyWagesStr = "" Then
                        HourlyWagesStr = Format(HourlyWages, "0.00")
                    Else
                        HourlyWagesStr = "unbekannt"
                    End If

                    ' Mixed types become "unbekannt"; otherwise type 1 becomes "Stundenlohn" and
                    ' anything else "Gehalt".
                    If LastWageTypeStr = "" Then
                        If LastWageTypeID = 1 Then
                            LastWageTypeStr = "Stundenlohn"
                        Else
                            LastWageTypeStr = "Gehalt"
                        End If
                    Else
                        LastWageTypeStr = "unbekannt"
                    End If

                Else
                    ' With no P-file rows HourlyWagesStr stays empty, so the wage line shows no
                    ' value.
                    HourlyWages = -1
                    LastWageTypeStr = "unbekannt"
                End If

            End Using

        Else
            ' A coworker known only from the N-file has no bookings, so wage and wage type are
            ' unknown.
            HourlyWagesStr = "unbekannt"
            LastWageTypeStr = "unbekannt"
        End If

        ' Sorted by StaffNumber and then NFileDate, so the mode comparison follows the master-data
        ' dates.
        Using N_Files As New DataView(MyConverter.Stores_N_Files, _
                        "StoreID=" & MyStore.StoreID.ToString & " AND StaffNumber=" & MyCurrentCoworkerNo.ToString, _
                        "StaffNumber, NFileDate", _
                        DataViewRowState.CurrentRows)

            If Not N_Files Is Nothing AndAlso N_Files.Count > 0 Then

                For Each dr As DataRowView In N_Files

                    With DirectCast(dr.Row, NorroDex.tabStore_N_FileRow)

                        ' The first row's mode is kept, and the first row with a different mode
                        ' sets the German note and leaves the loop.
                        If Not DifferentModeOfEmploymentsFound Then
                            If LastModeOfEmployment = -1 Then
                                LastModeOfEmployment = .ModeOfEmploymentID
                            Else
                                If LastModeOfEmployment <> .ModeOfEmploymentID Then
                                    LastModeOfEmploymentStr = "Mehrere Beschäftigungsarten (siehe Stammdaten)"
                                    DifferentModeOfEmploymentsFound = True
                                    Exit For
                                End If
                            End If
                        End If

                    End With

                Next

                If LastModeOfEmploymentStr = "" Then

                    ' A single mode throughout is turned into text by the store wage object's
                    ' GetModeOfEmploymentDescription.
                    LastModeOfEmploymentStr = MyStore.ToshibaTec.Wage.GetModeOfEmploymentDescription(LastModeOfEmployment)

                End If

            Else
                LastModeOfEmploymentStr = "unbekannt"
            End If

        End Using

        ' Stay "unbekannt" for N-file-only coworkers; otherwise the P-file sums replace them.
        WorkingHoursPeriod = "unbekannt"
        NightTimeHoursPeriod = "unbekannt"
        PublicHolidayHoursPeriod = "unbekannt"

        If Not MyCoworkerExistsOnlyInNFile Then

            With MyConverter.Stores_P_Files

                Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString & " AND StaffNumber=" & MyCurrentCoworkerNo.ToString

                ' The sums cover every P-file row of this store and staff number in the table,
                ' with no date filter, formatted with two decimals.
                WorkingHoursPeriod = Format(CDec(.Compute("Sum(WorkingHours)", Filter)), "0.00")
                NightTimeHoursPeriod = Format(CDec(.Compute("Sum(NightTimeHours)", Filter)), "0.00")
                PublicHolidayHoursPeriod = Format(CDec(.Compute("Sum(PublicHolidayHours)", Filter)), "0.00")

            End With

        End If

        ' Chr(9) is a tab aligning the values, and Chr(13) & Chr(10) is a CRLF line break.
        R = "Beschäftigungsart:" & Chr(9) & LastModeOfEmploymentStr & "    " & Chr(13) & Chr(10) _
          & "Entlohnungsart:  " & Chr(9) & LastWageTypeStr & Chr(13) & Chr(10) _
          & "Stundenlohn:         " & Chr(9) & HourlyWagesStr

        ' Comparing with Nothing tests against the default Date, so the entry and exit lines
        ' appear only when a date in the current period was found.
        If EntryInCurrentPeriod <> Nothing Then
            R &= Chr(13) & Chr(10) & "Einritt:            " & Chr(9) & Format(EntryInCurrentPeriod, "dd.MM.yyyy")
        End If

        If ExitInCurrentPeriod <> Nothing Then
            R &= Chr(13) & Chr(10) & "Austritt:           " & Chr(9) & Format(ExitInCurrentPeriod, "dd.MM.yyyy")
        End If

        R &= Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Stunden gesamter Monat:"

        R &= Chr(13) & Chr(10) & "Normalstunden:      " & Chr(9) & WorkingHoursPeriod _
             & Chr(13) & Chr(10) & "Nachtstunden:       " & Chr(9) & NightTimeHoursPeriod _
             & Chr(13) & Chr(10) & "Feiertagstunden:    " & Chr(9) & PublicHolidayHoursPeriod

        Return R

    End Function

    ''' <summary>
    ''' Walks the N-file rows by ascending NFileDate, and the first row dated on or after Day that
    ''' yields a nonzero wage decides: 1 or less gives 2, more gives 1. That row's current wage
    ''' applies, unless a new wage dated on or before Day overrides it. For example, with current
    ''' 12, a new wage of 0.5 from the 15th, and Day the 20th, the wage is 0.5 and the result is 2.
    ''' </summary>
    Friend Function GetWageTypeID(ByVal Day As Date) As Integer

        GetWageTypeID = -1

        Dim HourlyWage As Double = 0
        ' T keeps the default Date and serves as the marker for "no new-wage date set".
        Dim T As Date

        Dim N_FileData As DataView = N_File_Data

        For Each dr As DataRowView In N_FileData

            With DirectCast(dr.Row, NorroDex.tabStore_N_FileRow)

                If .NFileDate >= Day Then

                    If .HourlyWageCurrent <> 0 Then
                        HourlyWage = .HourlyWageCurrent
                    End If

                    If .HourlyWageNewDate <> T Then
                        If .HourlyWageNewDate <= Day Then
                            HourlyWage = .HourlyWageNew
                        End If
                    End If

                End If

                If HourlyWage <> 0 Then
                    If HourlyWage <= 1 Then
                        GetWageTypeID = 2
                        Exit Function
                    Else
                        GetWageTypeID = 1
                        Exit Function
                    End If
                End If

            End With

        Next

        If GetWageTypeID = -1 Then
            Throw New CoworkerWageTypeNotFoundException
        End If

    End Function

    ''' <summary>
    ''' The first pass finds the earliest entry and the latest exit over all N-file rows. The second
    ''' pass returns the mode of the first row dated on or after Day, or -2 when Day lies outside
    ''' those employment dates. Entry starts at 2999-12-31 so that any real entry is lower, while an
    ''' Exit left at the default Date counts as open-ended.
    ''' </summary>
    Friend Function GetModeOfEmploymentID(ByVal Day As Date) As Integer

        Dim R As Integer = -1

        Dim N_FileData As DataView = N_File_Data

        Dim Entry As Date = New Date(2999, 12, 31)
        Dim [Exit] As Date

        For Each dr As DataRowView In N_FileData

            With DirectCast(dr.Row, NorroDex.tabStore_N_FileRow)

                If .EntryDate < Entry Then
                    Entry = .EntryDate
                End If

                If .ExitDate > [Exit] Then
                    [Exit] = .ExitDate
                End If

            End With

        Next

        For Each dr As DataRowView In N_FileData

            With DirectCast(dr.Row, NorroDex.tabStore_N_FileRow)

                ' R is taken from every row, so when no row is dated on or after Day the mode of
                ' the row with the latest NFileDate is returned.
                R = .ModeOfEmploymentID

                If .NFileDate >= Day Then

                    Dim WageProps As NorroDex.tabStoreWagePropertiesRow = MyStore.ToshibaTec.Wage.WageProperties

                    ' With BookAlways, the first row on or after Day decides, even outside the
                    ' employment dates. Otherwise a Day before the earliest entry or after the
                    ' latest exit, if one is set, marks the coworker as exited.
                    If WageProps.BookAlways Then
                        Exit For
                    Else
                        If Day < Entry Or (Day > [Exit] And [Exit] <> Nothing) Then
                            R = -2
                            Exit For
                        End If
                    End If

                End If


            End With

        Next

        If R = -1 Then
            Throw New CoworkerModeOfEmploymentNotFoundException
        End If

        If R = -2 Then
            Throw New CoworkerExitedException
        End If

        Return R

    End Function

    ''' <summary>
    ''' The first mapping row with the given number decides, and the answer is True only when that
    ''' row is flagged Ignore. No match, or a Nothing view, gives False. The number is passed in, so
    ''' this works without a selection.
    ''' </summary>
    Friend Function IsToIgnore(ByVal PersNoImport As Integer) As Boolean

        IsToIgnore = False

        Dim PersNoMappings As DataView = MyStore.ToshibaTec.Wage.PersNoMappings

        If Not PersNoMappings Is Nothing Then

            For Each drv As DataRowView In PersNoMappings

                With DirectCast(drv.Row, NorroDex.tabStorePersNoMappingRow)

                    If .PersNoImport = PersNoImport Then

                        If .Ignore = True Then
                            IsToIgnore = True
                        End If

                        Exit Function

                    End If

                End With

            Next

        End If

    End Function

    ''' <summary>
    ''' Returns True as soon as any N-file row of the current coworker has ModeOfEmploymentID 12.
    ''' </summary>
    Private Function IsLowWageWorker() As Boolean

        IsLowWageWorker = False

        For Each drv As DataRowView In N_File_Data

            With DirectCast(drv.Row, NorroDex.tabStore_N_FileRow)

                If .ModeOfEmploymentID = 12 Then
                    IsLowWageWorker = True
                    Exit For
                End If

            End With

        Next

    End Function

    ''' <summary>
    ''' Filled by GetLowWageWorkerInfo. When IsEmpty is True, all other fields keep their defaults.
    ''' </summary>
    Friend Structure LowWageWorkerInfo

        Dim IsEmpty As Boolean
        Dim PersNoImport As Integer
        Dim EntryDate As Date
        Dim ExitDate As Date
        Dim NotPayableDays As Integer
        Dim HourlyWageMaximum As Decimal
        Dim HasMultipleHourlyWages As Boolean
        Dim MonthlyWage As Decimal
        Dim MonthlyWageAllowed As Decimal
        Dim WorkingHours As Decimal
        Dim WorkingHoursAllowed As Decimal
        Dim NightTimeHours As Decimal
        Dim HolidayHours As Decimal
        Dim NeedsRework As Boolean

    End Structure


    ''' <summary>
    ''' Returns an empty result unless IsLowWageWorker holds and some booking has a positive hourly
    ''' wage. Otherwise it collects the latest entry and exit dates, sums the booked hours and hours
    ''' × wage, and prorates the configured monthly maximum for days outside the employment. From
    ''' that it derives the allowed hours and flags the result for rework.
    ''' </summary>
    Friend Function GetLowWageWorkerInfo() As LowWageWorkerInfo

        GetLowWageWorkerInfo = New LowWageWorkerInfo
        GetLowWageWorkerInfo.IsEmpty = True

        Dim IsLowWage As Boolean = True

        ' Both dates are raised by the > comparisons below, so each ends as the latest date found
        ' in the N-file rows.
        Dim EntryDate As Date = Convert.ToDateTime("01.01.0001")
        Dim ExitDate As Date = Convert.ToDateTime("01.01.0001")

        Dim MonthlyWage As Decimal = 0
        Dim MonthlyWorkingHours As Decimal = 0
        Dim MonthlyNightTimeHours As Decimal = 0
        Dim MonthlyHolidayHours As Decimal = 0

        Dim HasMultipleHourlyWages As Boolean = False
        Dim MaxHourlyWage As Decimal = 0

        Dim LowWageWorkerMaxMonthlyWage As Decimal = MyConverter.GeneralProperties.LowWageWorkersMaxMonthWage
        Dim LowerWageWorkerMonthlyWageAllowed As Decimal = 0
        Dim LowerWageWorkerMonthlyWorkingHoursAllowed As Decimal = 0

        Dim DaysInMonth As Integer = Date.DaysInMonth(MyStore.CurrentPeriodYear, MyStore.CurrentPeriodMonth)
        Dim NotPayableDays As Integer = 0

        If Not IsLowWageWorker() Then

            IsLowWage = False

        End If

        If IsLowWage Then

            For Each drv As DataRowView In N_File_Data

                With DirectCast(drv.Row, NorroDex.tabStore_N_FileRow)

                    ' Keeps the latest EntryDate and the latest ExitDate over all rows.
                    If .EntryDate > EntryDate Then
                        EntryDate = .EntryDate
                    End If

                    If .ExitDate > ExitDate Then
                        ExitDate = .ExitDate
                    End If

                End With

            Next

        End If


        If IsLowWage Then

            For Each drv As DataRowView In P_File_Data

                With DirectCast(drv.Row, NorroDex.tabStore_P_FileRow)

                    MonthlyWorkingHours += .WorkingHours
                    MonthlyNightTimeHours += .NightTimeHours
                    MonthlyHolidayHours += .PublicHolidayHours

                    ' The monthly wage is the sum of hours × wage per booking. For example, 10 h
                    ' at 9.50 plus 5 h at 10 gives 145.
                    MonthlyWage += (.WorkingHours * .HourlyWage)

                    ' Set only when a later row raises an already nonzero maximum; for example,
                    ' wages of 10 and then 12 set the flag.
                    If MaxHourlyWage < .HourlyWage Then
                        If MaxHourlyWage <> 0 Then
                            HasMultipleHourlyWages = True
                        End If
                        MaxHourlyWage = .HourlyWage
                    End If

                End With

            Next

            ' With no positive wage the coworker is not treated as low-wage, which also keeps the
            ' division by MaxHourlyWage further down from dividing by zero.
            If MaxHourlyWage = 0 Then
                IsLowWage = False
            End If

        End If


        If IsLowWage Then

            ' Days before an entry in the current period, plus days after an exit in it, are not
            ' payable. For example, an entry on the 10th and an exit on the 20th of a 30-day month
            ' give 10 + 10 = 20.
            If EntryDate.Year = MyStore.CurrentPeriodYear And EntryDate.Month = MyStore.CurrentPeriodMonth Then
                NotPayableDays = EntryDate.Day
            End If

            If ExitDate.Year = MyStore.CurrentPeriodYear And ExitDate.Month = MyStore.CurrentPeriodMonth Then
                NotPayableDays += (DaysInMonth - ExitDate.Day)
            End If

            LowerWageWorkerMonthlyWageAllowed = LowWageWorkerMaxMonthlyWage

            If NotPayableDays > 0 Then
                ' Each unpayable day removes 1/30 of the maximum, whatever the month length. For
                ' example, a maximum of 450 with 20 days gives 450 − 20 × 15 = 150, and with a top
                ' wage of 10 that allows 15 hours.
                LowerWageWorkerMonthlyWageAllowed = LowerWageWorkerMonthlyWageAllowed - (NotPayableDays * (LowWageWorkerMaxMonthlyWage / 30))
            End If

            LowerWageWorkerMonthlyWorkingHoursAllowed = LowerWageWorkerMonthlyWageAllowed / MaxHourlyWage

            Dim NeedsRework As Boolean = False

            ' Rework is needed when the summed wage exceeds the full, unprorated maximum, or when
            ' any night or holiday hours were booked.
            If MonthlyWage > LowWageWorkerMaxMonthlyWage Then
                NeedsRework = True
            Else

                If (MonthlyNightTimeHours <> 0) Or (MonthlyHolidayHours <> 0) Then
                    NeedsRework = True
                End If

            End If

            ' Replaces the empty result with a filled one.
            GetLowWageWorkerInfo = New LowWageWorkerInfo
            With GetLowWageWorkerInfo
                .IsEmpty = False
                .PersNoImport = MyCurrentCoworkerNo
                .EntryDate = EntryDate
                .ExitDate = ExitDate
                .NotPayableDays = NotPayableDays
                .HourlyWageMaximum = MaxHourlyWage
                .HasMultipleHourlyWages = HasMultipleHourlyWages
                .MonthlyWage = MonthlyWage
                .MonthlyWageAllowed = LowerWageWorkerMonthlyWageAllowed
                .WorkingHours = MonthlyWorkingHours
                .WorkingHoursAllowed = LowerWageWorkerMonthlyWorkingHoursAllowed
                .NightTimeHours = MonthlyNightTimeHours
                .HolidayHours = MonthlyHolidayHours
                .NeedsRework = NeedsRework
            End With

        End If

    End Function


    ''' <summary>
    ''' Walks the rows by ascending NFileDate and ends with the TargetHours of the last row dated on
    ''' or before CurrentDate. When that gives 0, the latest row's value is used, and with no rows
    ''' the result is 0. For example, with rows for 31 Jan (20) and 28 Feb (25), 10 Feb gives 20 and
    ''' 5 Jan gives 25.
    ''' </summary>
    Friend Function GetTargetHours(ByVal CurrentDate As Date) As Double

        Dim R As Double = 0

        ' N_File_Data builds a new view on every call, so disposing it here affects no other
        ' caller.
        Using N_FileData As DataView = N_File_Data

            If Not N_FileData Is Nothing AndAlso N_FileData.Count > 0 Then

                Dim LastTargetHours As Double = 0

                For Each dr As DataRowView In N_FileData

                    With DirectCast(dr.Row, NorroDex.tabStore_N_FileRow)

                        LastTargetHours = .TargetHours

                        If CurrentDate >= .NFileDate Then
                            R = .TargetHours
                        End If

                    End With

                Next

                If R = 0 Then
                    R = LastTargetHours
                End If

            End If

        End Using

        Return R

    End Function

    ''' <summary>
    ''' Returns the EntryDate of the row with the earliest NFileDate; with no rows the function
    ''' returns the default Date.
    ''' </summary>
    Friend Function GetEntryDate() As Date

        Using N_FileData As DataView = N_File_Data

            If N_FileData IsNot Nothing AndAlso N_FileData.Count > 0 Then

                With DirectCast(N_FileData(0).Row, NorroDex.tabStore_N_FileRow)

                    GetEntryDate = .EntryDate

                End With

            End If

        End Using

    End Function

End Class
