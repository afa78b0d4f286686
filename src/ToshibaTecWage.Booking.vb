Partial Class ToshibaTecWage

#Region "Book wage data"

    ''' <summary>
    ''' Adds MainFactor to the template's Main column of the person's wage row and returns the row's
    ''' WageDataID. The row is found by PersNoImport, AlternateMandateNo and PersNoExport and, when
    ''' the table has a Date column, by the date: the day for templates with NeedDate, otherwise the
    ''' default Date of the month row. A row holds one second factor per template, so a booking with
    ''' another second factor (e.g. a new hourly wage) goes to a further row. A missing row is created.
    ''' </summary>
    Private Function WriteWageValue(ByVal PersNoImport As Integer, ByVal AlternateMandateNo As Integer, _
      ByVal PersNoExport As Integer, ByVal Name As String, ByVal WageDate As Date, _
      ByVal MainFactor As Double, ByVal SecondFactor As Double, ByVal CostCenter As String, _
      ByVal CostUnit As String, ByVal Remarks As String, ByVal EntryExit As Boolean, _
      ByVal WageTemplateID As Integer, ByVal SpecialWageExport As Boolean, ByVal NeedDate As Boolean) As Integer

        Dim NullDate As Date
        Dim WageTable As DataTable = MyConverter.WageDataSet.Tables(Me.GetWageTableName())
        Dim HasDateColumn As Boolean = WageTable.Columns.Contains("Date")
        Dim MainColumn As String = WageTemplateID.ToString.Trim & "Main"
        Dim SecondColumn As String = WageTemplateID.ToString.Trim & "Second"
        Dim HasSecondColumn As Boolean = WageTable.Columns.Contains(SecondColumn)

        Dim RowDate As Date = NullDate
        If NeedDate Then
            RowDate = WageDate.Date
        End If

        Dim WageRow As DataRow = Nothing
        For Each dr As DataRow In WageTable.Rows
            If Convert.ToInt32(dr("PersNoImport")) = PersNoImport _
              AndAlso Convert.ToInt32(dr("AlternateMandateNo")) = AlternateMandateNo _
              AndAlso Convert.ToInt32(dr("PersNoExport")) = PersNoExport Then
                If Not HasDateColumn OrElse Convert.ToDateTime(dr("Date")).Date = RowDate Then
                    ' A row whose Main value of this template is still 0 takes any second factor.
                    If Not HasSecondColumn _
                      OrElse Convert.ToDouble(dr(SecondColumn)) = SecondFactor _
                      OrElse Convert.ToDecimal(dr(MainColumn)) = 0 Then
                        WageRow = dr
                        Exit For
                    End If
                End If
            End If
        Next

        If WageRow Is Nothing Then
            WageRow = WageTable.NewRow
            WageRow("StoreID") = MyStore.StoreID
            WageRow("PersNoImport") = PersNoImport
            WageRow("AlternateMandateNo") = AlternateMandateNo
            WageRow("PersNoExport") = PersNoExport
            WageRow("Name") = Name
            If HasDateColumn Then
                WageRow("Date") = RowDate
            End If
            WageTable.Rows.Add(WageRow)
        End If

        WageRow(MainColumn) = Convert.ToDecimal(WageRow(MainColumn)) + Convert.ToDecimal(MainFactor)
        If HasSecondColumn Then
            WageRow(SecondColumn) = Convert.ToDecimal(SecondFactor)
        End If
        If WageTable.Columns.Contains(WageTemplateID.ToString.Trim & "CostCenter") Then
            WageRow(WageTemplateID.ToString.Trim & "CostCenter") = CostCenter
        End If
        If WageTable.Columns.Contains(WageTemplateID.ToString.Trim & "CostUnit") Then
            WageRow(WageTemplateID.ToString.Trim & "CostUnit") = CostUnit
        End If
        If WageTable.Columns.Contains(WageTemplateID.ToString.Trim & "SpecialWageExport") Then
            WageRow(WageTemplateID.ToString.Trim & "SpecialWageExport") = SpecialWageExport
        End If

        ' "Eintritt" / "Austritt" are written once per row, each further remark on its own line.
        Dim RowRemarks As String = WageRow("Remarks").ToString
        If Remarks.Length > 0 AndAlso Not RowRemarks.Contains(Remarks) Then
            If RowRemarks.Length > 0 Then
                RowRemarks &= vbCrLf
            End If
            WageRow("Remarks") = RowRemarks & Remarks
        End If
        If EntryExit Then
            WageRow("NeedsRework") = True
        End If

        WageRow.AcceptChanges()

        Return Convert.ToInt32(WageRow("WageDataID"))

    End Function

    ''' <summary>
    ''' The person's templates among WageTemplates for a work symbol. The wage type follows the
    ''' hourly wage as Coworker.GetWageTypeID decides it: up to SalarieLimit salaried, above hourly.
    ''' Never Nothing.
    ''' </summary>
    Private Function GetTemplatesMatching(ByVal PersNoExport As Integer, ByVal CoworkerModeOfEmploymentID As Integer, _
      ByVal EntryDate As Date, ByVal HourlyWage As Double, ByVal FieldShortName As String, _
      ByVal WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow)) As List(Of NorroDex.tabStoreWageTemplatesRow)

        Dim WageTypeID As Integer = WageTypeHourlyPaymentID
        If HourlyWage <= SalarieLimit Then
            WageTypeID = WageTypeMonthlyPaymentID
        End If

        Return GetMatchingWageTemplates(PersNoExport, CoworkerModeOfEmploymentID, EntryDate, WageTypeID, WageTemplates)

    End Function

    ''' <summary>
    ''' The person's templates for a petty cash type, given as its P-file field short name.
    ''' </summary>
    Private Function GetPettyCashMatchingWageTemplates(ByVal PersNoExport As Integer, ByVal ModeOfEmploymentID As Integer, _
      ByVal EntryDate As Date, ByVal WageTypeID As Integer, ByVal FieldShortName As String) As NorroDex.tabStoreWageTemplatesRow()

        Return GetMatchingWageTemplates(PersNoExport, ModeOfEmploymentID, EntryDate, WageTypeID, Me.GetWageTemplates(FieldShortName)).ToArray

    End Function

    ''' <summary>
    ''' Keeps each template once when it is not BookNever, PersNoExport lies in its number circle, its
    ''' wage type is "all" or WageTypeID, and the mode of employment is mapped to it. Templates without
    ''' ValidFromEntryDate always apply. Of the dated ones only those with the newest date not after
    ''' the entry date apply, so a newer dated template replaces the older dated ones.
    ''' </summary>
    Private Function GetMatchingWageTemplates(ByVal PersNoExport As Integer, ByVal ModeOfEmploymentID As Integer, _
      ByVal EntryDate As Date, ByVal WageTypeID As Integer, _
      ByVal WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow)) As List(Of NorroDex.tabStoreWageTemplatesRow)

        Dim NullDate As Date
        Dim Candidates As New List(Of NorroDex.tabStoreWageTemplatesRow)

        For Each drTemplate As NorroDex.tabStoreWageTemplatesRow In WageTemplates
            If Not Candidates.Contains(drTemplate) AndAlso Not drTemplate.BookNever _
              AndAlso PersNoExport >= drTemplate.NoCircleStart AndAlso PersNoExport <= drTemplate.NoCircleEnd _
              AndAlso (drTemplate.WageTypeID = WageTypeAllID OrElse drTemplate.WageTypeID = WageTypeID) Then
                Dim ModesOfEmployment As DataView = WageTemplateMappedModesOfEmployment(drTemplate.WageTemplateID)
                If ModesOfEmployment IsNot Nothing Then
                    For Each drvMoe As DataRowView In ModesOfEmployment
                        If CType(drvMoe.Row, NorroDex.tabModesOfEmploymentRow).ModeOfEmploymentID = ModeOfEmploymentID Then
                            Candidates.Add(drTemplate)
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        ' Undated templates first, then the dated ones newest first.
        Candidates.Sort(New WageTemplateComparer)

        Dim MatchingTemplates As New List(Of NorroDex.tabStoreWageTemplatesRow)
        Dim ValidFromDate As Date = NullDate
        For Each drTemplate As NorroDex.tabStoreWageTemplatesRow In Candidates
            Dim TemplateDate As Date = NullDate
            If Not drTemplate.IsValidFromEntryDateNull Then
                TemplateDate = drTemplate.ValidFromEntryDate.Date
            End If
            If TemplateDate = NullDate Then
                MatchingTemplates.Add(drTemplate)
            ElseIf TemplateDate <= EntryDate.Date _
              AndAlso (ValidFromDate = NullDate OrElse TemplateDate = ValidFromDate) Then
                ValidFromDate = TemplateDate
                MatchingTemplates.Add(drTemplate)
            End If
        Next

        Return MatchingTemplates

    End Function

    ''' <summary>
    ''' Books a petty cash entry (wage, advance, cash difference, work wear) through the template and
    ''' marks the entry as wage booked with the WageDataID of the row. The amount is taken as it is,
    ''' ChangeSign of the template applied.
    ''' </summary>
    Private Sub BookPettyBasedWageValues(ByVal AlternateMandateNo As Integer, ByVal PersNoExport As Integer, _
      ByVal pce As ToshibaTecPettyCash.PettyCashEntry, ByVal drTemplate As NorroDex.tabStoreWageTemplatesRow)

        ' L-file entries carry no name; the caller has selected the coworker, whose master data has it.
        Dim Name As String = pce.Name.Trim
        If Name.Length = 0 Then
            Using N_FileData As DataView = MyCoworker.N_File_Data
                If N_FileData.Count > 0 Then
                    With CType(N_FileData(0).Row, NorroDex.tabStore_N_FileRow)
                        Name = .Name.Trim
                        If .FirstName.Trim.Length > 0 Then Name += ", " & .FirstName
                    End With
                End If
            End Using
        End If

        Dim WageDataID As Integer = WriteWageValue(pce.No, AlternateMandateNo, PersNoExport, Name, _
           pce.BookingDate, GetMainFactorValue(drTemplate, Convert.ToDouble(pce.Amount), 0), 0, _
           Me.GetCurrentCostCenter(drTemplate), Me.GetCurrentCostUnit(drTemplate), "", False, _
           drTemplate.WageTemplateID, drTemplate.SpecialWageExport, drTemplate.NeedDate)

        MyStore.ToshibaTec.PettyCash.SetFlags(pce.AFileID, pce.KFileID, pce.LFileID, pce.RFileID, -1, False, True, WageDataID)

    End Sub

    ''' <summary>
    ''' Books 1 per presence day ("C-AT"): a day with hours of work ("A", "FZ", "FG" or a symbol
    ''' booked as one of them). Returns the number of protocol entries added.
    ''' </summary>
    Private Function BookPrecenceDays(ByVal WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow), _
      ByVal BookAlways As Boolean, ByVal ProgBar As ToolStripProgressBar) As Integer

        Return BookDays(WageTemplates, P_FileFieldPresenceDays, BookAlways, ProgBar)

    End Function

    ''' <summary>
    ''' Books 1 per payroll day ("C-ART"): a day with a time-clock entry booked to the wage data.
    ''' Returns the number of protocol entries added.
    ''' </summary>
    Private Function BookPayrollDays(ByVal WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow), _
      ByVal BookAlways As Boolean, ByVal ProgBar As ToolStripProgressBar) As Integer

        Return BookDays(WageTemplates, P_FileFieldPayrollDays, BookAlways, ProgBar)

    End Function

    ''' <summary>
    ''' One pass over the time-clock rows for presence or payroll days. Each person's day is booked
    ''' once per matching template, on the month row or, for NeedDate templates, on the day's row.
    ''' A person without a matching template is logged once with message 176. Nothing happens, and
    ''' the bar does not move, when there are no templates.
    ''' </summary>
    Private Function BookDays(ByVal WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow), ByVal FieldShortName As String, _
      ByVal BookAlways As Boolean, ByVal ProgBar As ToolStripProgressBar) As Integer

        Dim AddedEntries As Integer = 0
        If WageTemplates.Count = 0 Then Return AddedEntries

        Dim BookedDays As New List(Of PrecenceDay)
        Dim LoggedPersons As New List(Of Integer)

        For Each drvPFile As DataRowView In Me.P_File_Data
            Dim r As NorroDex.tabStore_P_FileRow = CType(drvPFile.Row, NorroDex.tabStore_P_FileRow)
            If ProgBar IsNot Nothing Then
                ProgBar.Value += 1
            End If

            Dim IsDay As Boolean
            If FieldShortName = P_FileFieldPresenceDays Then
                Dim Root As String = Me.Get_P_FileFieldShortNameRoot(r.AN_Worksymbol)
                IsDay = (Root = P_FileFieldDescrWorkNormal Or Root = P_FileFieldDescrWorkHolidayAdv Or Root = P_FileFieldDescrWorkHoliday) _
                  And (r.WorkingHours <> 0 Or r.NightTimeHours <> 0 Or r.PublicHolidayHours <> 0)
            Else
                IsDay = r.DaysBookedCounter + r.WorkingHoursBookedCounter + r.NightHoursBookedCounter + r.PublicHolidayHoursBookedCounter > 0
            End If

            Dim pd As PrecenceDay = Nothing
            If IsDay AndAlso GetPrecenceDay(r, BookAlways, pd) _
              AndAlso Not BookedDays.Exists(Function(d) d.PersNoImport = pd.PersNoImport AndAlso d.PDayDate = pd.PDayDate) Then
                BookedDays.Add(pd)
                Dim MatchingTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = GetTemplatesMatching(pd.PersNoExport, _
                  pd.ModeOfEmploymentID, pd.EntryDate, pd.HourlyWage, FieldShortName, WageTemplates)
                If MatchingTemplates.Count = 0 Then
                    If Not LoggedPersons.Contains(pd.PersNoImport) Then
                        LoggedPersons.Add(pd.PersNoImport)
                        AddedEntries += Me.AddMissingTemplateEntry(r, pd, FieldShortName)
                    End If
                Else
                    ' As for full-day symbols: the row's target hours, or the coworker's.
                    Dim TargetHours As Double = CDbl(r.TargetHours)
                    If TargetHours <= 0.5 Then
                        TargetHours = MyCoworker.GetTargetHours(r.FromDate)
                    End If
                    For Each drTemplate As NorroDex.tabStoreWageTemplatesRow In MatchingTemplates
                        WriteWageValue(pd.PersNoImport, pd.AlternateMandateNo, pd.PersNoExport, pd.Name, pd.PDayDate, _
                           GetMainFactorValue(drTemplate, 1, TargetHours), 0, _
                           Me.GetCurrentCostCenter(drTemplate), Me.GetCurrentCostUnit(drTemplate), "", False, _
                           drTemplate.WageTemplateID, drTemplate.SpecialWageExport, drTemplate.NeedDate)
                    Next
                End If
            End If
        Next

        Return AddedEntries

    End Function

    ''' <summary>
    ''' Books per person the hours of the month's 12.6 control sum above
    ''' GeneralProperties.OverTimeTresholdHours to the "C-UE" templates, on the month row or, for
    ''' NeedDate templates, on the person's last day. Returns the number of protocol entries added.
    ''' </summary>
    Private Function BookOverTimeHours(ByVal WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow), _
      ByVal BookAlways As Boolean, ByVal ProgBar As ToolStripProgressBar) As Integer

        Dim AddedEntries As Integer = 0
        If WageTemplates.Count = 0 Then Return AddedEntries

        ' The view is sorted by staff number and booking date, so the last usable row of a person
        ' gives the values of the month's end.
        Dim Persons As New List(Of PrecenceDay)
        Dim PersonRows As New List(Of NorroDex.tabStore_P_FileRow)
        For Each drvPFile As DataRowView In Me.P_File_Data
            Dim r As NorroDex.tabStore_P_FileRow = CType(drvPFile.Row, NorroDex.tabStore_P_FileRow)
            If ProgBar IsNot Nothing Then
                ProgBar.Value += 1
            End If
            Dim pd As PrecenceDay = Nothing
            If GetPrecenceDay(r, BookAlways, pd) Then
                Dim Index As Integer = Persons.FindIndex(Function(p) p.PersNoImport = pd.PersNoImport)
                If Index < 0 Then
                    Persons.Add(pd)
                    PersonRows.Add(r)
                Else
                    Persons(Index) = pd
                    PersonRows(Index) = r
                End If
            End If
        Next

        For i As Integer = 0 To Persons.Count - 1
            Dim pd As PrecenceDay = Persons(i)
            Dim r As NorroDex.tabStore_P_FileRow = PersonRows(i)
            Dim OverTimeHours As Double = CDbl(Me.Get_12_6_ControlSum(pd.PersNoImport) - MyConverter.GeneralProperties.OverTimeTresholdHours)
            If OverTimeHours > 0 Then
                Dim MatchingTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = GetTemplatesMatching(pd.PersNoExport, _
                  pd.ModeOfEmploymentID, pd.EntryDate, pd.HourlyWage, P_FileFieldOverTimeHours, WageTemplates)
                If MatchingTemplates.Count = 0 Then
                    AddedEntries += Me.AddMissingTemplateEntry(r, pd, P_FileFieldOverTimeHours)
                Else
                    MyCoworker.SelectCoworker(pd.PersNoImport, False)
                    Dim TargetHours As Double = CDbl(r.TargetHours)
                    If TargetHours <= 0.5 Then
                        TargetHours = MyCoworker.GetTargetHours(r.FromDate)
                    End If
                    For Each drTemplate As NorroDex.tabStoreWageTemplatesRow In MatchingTemplates
                        WriteWageValue(pd.PersNoImport, pd.AlternateMandateNo, pd.PersNoExport, pd.Name, pd.PDayDate, _
                           GetMainFactorValue(drTemplate, OverTimeHours, TargetHours), 0, _
                           Me.GetCurrentCostCenter(drTemplate), Me.GetCurrentCostUnit(drTemplate), "", False, _
                           drTemplate.WageTemplateID, drTemplate.SpecialWageExport, drTemplate.NeedDate)
                    Next
                End If
            End If
        Next

        Return AddedEntries

    End Function

    ''' <summary>
    ''' Fills pd from a time-clock row and selects its coworker. False for the rows the main loop of
    ''' Convert_P_FileData does not book: excluded work symbols, ignored or unmapped staff numbers, a
    ''' missing entry date, a missing mode of employment, and (without BookAlways) days outside the
    ''' employment. The main loop has already logged them.
    ''' </summary>
    Private Function GetPrecenceDay(ByVal r As NorroDex.tabStore_P_FileRow, ByVal BookAlways As Boolean, ByRef pd As PrecenceDay) As Boolean

        Dim NullDate As Date

        For Each drvField As DataRowView In MyConverter.Excluded_P_FileFields()
            If CType(drvField.Row, NorroDex.tab_P_FileFieldsRow).FieldShortName = r.AN_Worksymbol Then
                Return False
            End If
        Next

        If MyCoworker.IsToIgnore(r.StaffNumber) Then Return False
        If Me.WageTemplatesNeedEntryDate AndAlso r.EntryDate = NullDate Then Return False
        If Not BookAlways AndAlso (Date.Compare(r.Bookingdate, r.ExitDate) > 0 And r.ExitDate <> NullDate _
          Or Date.Compare(r.Bookingdate, r.EntryDate) < 0) Then Return False

        Try
            MyCoworker.SelectCoworker(r.StaffNumber, False)
            pd.PersNoExport = MyCoworker.PersNoExport()
            If pd.PersNoExport <= 0 Then Return False
            pd.ModeOfEmploymentID = MyCoworker.GetModeOfEmploymentID(r.Bookingdate)
        Catch ex As Coworker.CoworkerModeOfEmploymentNotFoundException
            Return False
        Catch ex As Coworker.CoworkerExitedException
            Return False
        End Try

        pd.PersNoImport = r.StaffNumber
        pd.AlternateMandateNo = MyCoworker.AlternateMandateNo()
        pd.Name = r.Name.Trim
        If r.FirstName.Trim.Length > 0 Then pd.Name += ", " & r.FirstName
        pd.EntryDate = r.EntryDate
        pd.HourlyWage = CDbl(r.HourlyWage)
        ' The same day as the hours of the row are booked on.
        If Date.Compare(r.FromDate, NullDate) <> 0 Then
            pd.PDayDate = r.FromDate.Date
        Else
            pd.PDayDate = r.Bookingdate.Date
        End If

        Return True

    End Function

    ''' <summary>
    ''' Logs message 176 for a person without a matching template for the field and returns 1, the
    ''' number of entries added.
    ''' </summary>
    Private Function AddMissingTemplateEntry(ByVal r As NorroDex.tabStore_P_FileRow, ByVal pd As PrecenceDay, ByVal FieldShortName As String) As Integer

        Dim sEntryData As String = Me.Get_P_FileFieldName(FieldShortName) & vbCrLf & Me.WorkDataToString(r, pd.ModeOfEmploymentID)
        sEntryData = MyConverter.Messenger.Message(176).Text(sEntryData)
        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 176, sEntryData)
        Return 1

    End Function

    ''' <summary>
    ''' Orders the wage rows by PersNoImport, each person's month row(s) first, then the dated rows by
    ''' day (WageDataComparer). The rows keep their WageDataID.
    ''' </summary>
    Private Sub SortWageData()

        Dim NullDate As Date
        Dim WageTable As DataTable = MyConverter.WageDataSet.Tables(Me.GetWageTableName())
        Dim HasDateColumn As Boolean = WageTable.Columns.Contains("Date")

        Dim MonthRows As New List(Of DataRow)
        Dim DayRows As New List(Of DataRow)
        For Each dr As DataRow In WageTable.Rows
            If HasDateColumn AndAlso Convert.ToDateTime(dr("Date")).Date <> NullDate Then
                DayRows.Add(dr)
            Else
                MonthRows.Add(dr)
            End If
        Next
        DayRows.Sort(New WageDataComparer)

        ' Each dated row goes behind the last row of its own or a lower number.
        Dim SortedRows As List(Of DataRow) = (From dr In MonthRows Order By Convert.ToInt32(dr("PersNoImport"))).ToList
        For Each dr As DataRow In DayRows
            Dim PersNoImport As Integer = Convert.ToInt32(dr("PersNoImport"))
            Dim Index As Integer = SortedRows.FindLastIndex(Function(s) Convert.ToInt32(s("PersNoImport")) <= PersNoImport)
            SortedRows.Insert(Index + 1, dr)
        Next

        Dim RowValues As New List(Of Object())
        For Each dr As DataRow In SortedRows
            RowValues.Add(dr.ItemArray)
        Next
        WageTable.Rows.Clear()
        For Each Values As Object() In RowValues
            WageTable.Rows.Add(Values)
        Next
        WageTable.AcceptChanges()

    End Sub

#End Region

End Class
