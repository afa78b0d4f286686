Partial Class ToshibaTecWage

#Region "Constants"

#End Region

#Region "Members"

#End Region

#Region "Convert wage data"
    ''' <summary>
    ''' Returns True only when every check and booking step succeeded. fShowErrMsg governs only the
    ''' precondition dialogs; unexpected exceptions always show a message. ProgBar may be Nothing.
    ''' Per-row problems go to the conversion log and do not change the result.
    ''' </summary>
    Public Function Convert_P_FileData(ByVal fShowErrMsg As Boolean, ByVal ProgBar As ToolStripProgressBar) As Boolean

        Dim b_Result As Boolean = True

        ' Or evaluates both sides. A zero year or month means no pay period is set. Each later
        ' check runs only while b_Result is still True, so only the first failing check shows a
        ' message.
        If MyStore.CurrentPeriodYear = 0 Or MyStore.CurrentPeriodMonth = 0 Then
            b_Result = False
            If fShowErrMsg = True Then
                MyConverter.Messenger.Message(145).Show()
            End If
        End If

        If b_Result = True Then
            If P_File_Data.Count = 0 Then
                b_Result = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(146).Show()
                End If
            End If
        End If

        '20101004
        If b_Result = True Then
            If WageTemplates.Count = 0 Then
                b_Result = False
                If fShowErrMsg = True Then
                    MyConverter.Messenger.Message(147).Show(MyStore.CurrentPeriodText)
                End If
            End If
        End If
        '####20101004

        '20220216 Bei Verrechnung oFSchaden? via Kleingeld muss in den Lohnvorlagen eine zusätzliche Spalte mit "R" gepflegt werden,
        '           in welche die Differenzbeträge (holen wir uns ebenfalls aus der Tabelle tabToshibaTecImportSB2) einfließen!
        '           In den Kleingeldkonten müss folglich der Großbuchstabe "O" gepfleg sein.
        'Falls Standard Kleingeldmapping und es wird (irgendwo) eine Verrechnung über Kleingeld durchgegführt,
        '       muss es auch eine weitere Lohnvorlage geben, die hier angesteuert werden soll!
        '   Einfachste Möglichkeit, in den Lodntypkonfigurationen möglichst viele Spalten nutzen um die meisten Lohnarten zu verlohnen
        If b_Result Then
            ' A result of 0 or more means FFWIN version 2.8.1 or later. Older versions skip the
            ' petty-cash difference check entirely.
            If Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1") >= 0 Then

                If MyStore.ToshibaTec.Wage.WageProperties.CashDifferenceViaPettyCash Then
                    '   Prüfen, ob überhaupt ein Pettymapping existiert (im Store Pettymapping und nicht tabToshibaTecImportSB2!!!)
                    '       oder es eine manuelle Zuweisung gibt
                    '   Die Kleingeldkonten könnten allerdings auch als berechnet oder einfach als ausgewiesen existieren
                    Dim HasPettyMapping As Boolean = False
                    ' One row mapped to wage or wage advance is enough. The scan stops at the
                    ' first one.
                    For Each drvMapping As DataRowView In MyStore.ToshibaTec.Wage.WagePettyMappings
                        Dim wpm As NorroDex.tabStoreWagePettyMappingRow = CType(drvMapping.Row, NorroDex.tabStoreWagePettyMappingRow)
                        If wpm.IsWageMapped = True Or wpm.IsWageAdvanceMapped = True Then
                            HasPettyMapping = True
                            Exit For
                        End If
                    Next
                    ' If no mapping row is marked as wage or advance, the conversion stops here.
                    ' Message 502591 is shown when fShowErrMsg is set. b_Result only ever moves
                    ' from True to False, so the template lookup below cannot turn it back.
                    If HasPettyMapping = False Then
                        b_Result = False
                    End If

                    If Not b_Result Then
                        Dim wt = MyStore.ToshibaTec.Wage.GetWageTemplates(P_FileFieldDescrPettyCashDiff)
                        If wt Is Nothing OrElse wt.Count <= 0 Then
                            b_Result = False
                        End If
                        If b_Result = False Then
                            If fShowErrMsg Then MyConverter.Messenger.Message(502591).Show()
                        End If
                    End If
                End If
            End If
        End If


        '20101004
        If b_Result = True Then
            '20112011 Diese Stelle bedeutet irgendwie, dass alte Bewegungsdaten aus der Tabelle tabStoreWageData gelöscht werden!?
            ClearData(True)
        End If
        '####20101004

        '#####20101216 Totale Uneinigkeit, ob überhaupt Kleingeldkonten in den Lohnvorlagen verwendet wurden!
        Dim CheckPettyCash As HasPettyTemplatesResult = Me.HasPettyTemplates()
        '#####20101216

        If b_Result = True Then
            ' Selects every booked staff number once, with the petty-template flag, before
            ' IsPersNoMappingValid checks the mapping. The main loop selects each one again with
            ' False. The returned number is not used here.
            For Each drvPFile As DataRowView In Me.P_File_Data
                Dim r As NorroDex.tabStore_P_FileRow = CType(drvPFile.Row, NorroDex.tabStore_P_FileRow)
                MyCoworker.SelectCoworker(r.StaffNumber, CheckPettyCash.HasPettyTemplate)
                MyCoworker.PersNoExport()
            Next
        End If

        '20101004
        If b_Result = True Then
            If IsPersNoMappingValid(fShowErrMsg) = False Then
                b_Result = False
            End If
        End If
        '####20101004

        If b_Result = True Then
            Me.CreateWageDataTable()
        End If

        Dim il As NorroDex.tabStoreToshibaTecImportLogRow
        Dim sLogText As String
        If b_Result = True Then
            il = MyStore.ToshibaTec.DataProvider.ImportLog
            '20101004
            sLogText = MyConverter.Messenger.Message(244).Text(MyStore.StoreNo.ToString(), MyStore.CurrentPeriodText, il.ImportDate.ToString(), Now.ToString().Trim)
            ' A P_FileID of 0 and no petty entry mark a period-level entry rather than one tied to
            ' a row.
            Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), 0, Nothing, 244, sLogText)

            Me.Add_P_FileConversionProtocolMissingFiles(GetWageTableName(), CheckPettyCash.HasPettyTemplate)
        End If

        Dim i_ErrorCounter As Integer = 0
        ' These stay Nothing when an earlier check failed. The booking calls below run only while
        ' b_Result is True, so they never receive Nothing.
        Dim templPrecence As List(Of NorroDex.tabStoreWageTemplatesRow) = Nothing
        Dim templPayroll As List(Of NorroDex.tabStoreWageTemplatesRow) = Nothing
        Dim templOverTime As List(Of NorroDex.tabStoreWageTemplatesRow) = Nothing
        Dim WageIsBookedAlways As Boolean = WageProperties.BookAlways
        Dim ExcludedPFileFields = MyConverter.Excluded_P_FileFields()
        Dim ExcludedPFileFieldsList As New List(Of ExcludedWorkDataInfo)
        Dim NeedsEntryDate As Boolean = Me.WageTemplatesNeedEntryDate()
        If b_Result = True Then
            ' One step per time-clock row, one per petty cash entry, and one spare. Each non-empty
            ' presence, payroll or overtime template list adds another pass over the rows. For
            ' example, 100 rows, 20 petty entries and presence plus overtime templates give
            ' 100+20+1+100+100 = 321.
            Dim i_MaxProgressCounter As Integer = (Me.P_File_Data.Count) + (MyStore.ToshibaTec.PettyCash.Count) + 1
            templPrecence = Me.GetPrecenceDayTemplates

            If templPrecence.Count > 0 Then
                i_MaxProgressCounter = i_MaxProgressCounter + Me.P_File_Data.Count
            End If

            templPayroll = GetPayrollDayTemplates()
            If templPayroll.Count > 0 Then
                i_MaxProgressCounter = i_MaxProgressCounter + Me.P_File_Data.Count
            End If
            templOverTime = GetOvertTimeHoursTemplates()
            If templOverTime.Count > 0 Then
                i_MaxProgressCounter = i_MaxProgressCounter + Me.P_File_Data.Count
            End If

            '20101011
            If ProgBar Is Nothing = False Then
                '#####20120102
                ProgBar.Visible = True
                '####20120102
                ProgBar.Minimum = 0
                ProgBar.Maximum = i_MaxProgressCounter
                ProgBar.Value = 0
                ProgBar.Available = True
            End If
            '####20101011

            For Each drvPFile As DataRowView In Me.P_File_Data
                Dim r As NorroDex.tabStore_P_FileRow = CType(drvPFile.Row, NorroDex.tabStore_P_FileRow)
                Dim fOk As Boolean = True '###20100414
                '### Increase Progressbar
                If Not (ProgBar Is Nothing) Then
                    ' Advanced before the exclusion and mapping checks, so skipped rows still move
                    ' the bar.
                    ProgBar.Value += 1
                End If
                'Prepare the pay data

                Dim AlternateMandantNo As Integer = 0
                Dim PersonNo As Integer = 0
                Dim StaffNoFromData As Integer = r.StaffNumber
                Dim ModeOfEmploymentID As Integer = -1
                Dim dtEntryDate As Date

                ' Rows whose work symbol matches an excluded field are not booked. They are
                ' counted per work symbol for the summary written after all bookings.
                If ExcludedPFileFields IsNot Nothing Then
                    For Each drvField As DataRowView In ExcludedPFileFields
                        Dim pff As NorroDex.tab_P_FileFieldsRow = CType(drvField.Row, NorroDex.tab_P_FileFieldsRow)
                        If pff.FieldShortName = r.AN_Worksymbol Then

                            '#####20220428 Aktuell werden zu anderen als vorgestellt aucch noch die Übergeordneten Strukturen gesucht.....
                            '       ==> Nun ohne Übergeordnete Strukturen!
                            Dim TopLevelEntryAlreadyPresent As Boolean = False
                            ' Matches on the short name only, so repeated bookings of one symbol
                            ' share a single summary line.
                            For Each weni In ExcludedPFileFieldsList
                                If weni.WorkSymbolShortName = r.AN_Worksymbol Then
                                    weni.IncreaseCounter()
                                    TopLevelEntryAlreadyPresent = True
                                    Exit For
                                End If
                            Next
                            If Not TopLevelEntryAlreadyPresent Then
                                Dim _NewEntry As New ExcludedWorkDataInfo(pff.FieldName, pff.FieldShortName)
                                ExcludedPFileFieldsList.Add(_NewEntry)
                            End If
                            fOk = False
                            Exit For
                        End If
                    Next
                End If

                If fOk Then
                    Try
                        ' Staff numbers marked to ignore are logged with 502455 and counted as
                        ' problems, never booked.
                        Dim i_PersNoToIgnore As Boolean = MyCoworker.IsToIgnore(r.StaffNumber) '20220520
                        If i_PersNoToIgnore = True Then
                            If True Then
                                Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, -1)
                                sEntryData = MyConverter.Messenger.Message(502455).Text(StaffNoFromData.ToString, sEntryData)
                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 502455, sEntryData)
                                i_ErrorCounter += 1
                            End If
                            fOk = False
                        Else
                            MyCoworker.SelectCoworker(r.StaffNumber, False) '20220520
                            AlternateMandantNo = MyCoworker.AlternateMandateNo()
                            PersonNo = MyCoworker.PersNoExport()

                            ' Zero or negative means no payroll personnel number is mapped for
                            ' this staff number. The row is logged with 174 and skipped.
                            If PersonNo <= 0 Then
                                Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, -1)
                                sEntryData = MyConverter.Messenger.Message(174).Text(StaffNoFromData.ToString, sEntryData)
                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 174, sEntryData)
                                i_ErrorCounter += 1
                                fOk = False
                            End If
                        End If
                        If fOk = True Then
                            ' The mode of employment is taken as of the booking date. A missing
                            ' one raises the exception caught below.
                            ModeOfEmploymentID = MyCoworker.GetModeOfEmploymentID(r.Bookingdate) '   20101216 Determine mode of employment
                            '#####20110318
                            If NeedsEntryDate = True Then
                                'Prüfen, ob völlig leeres Datum!!!
                                dtEntryDate = r.EntryDate
                                ' Comparing a Date with Nothing tests for the default Date value,
                                ' meaning no entry date was ever set. The check only runs when
                                ' some template needs the entry date. Otherwise dtEntryDate keeps
                                ' the default and is passed on unchecked.
                                If dtEntryDate = Nothing Then
                                    '   Fehler
                                    Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, -1)
                                    sEntryData = MyConverter.Messenger.Message(502663).Text(StaffNoFromData.ToString, sEntryData)
                                    Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 502663, sEntryData)
                                    i_ErrorCounter += 1
                                    fOk = False
                                End If
                            End If
                            '####20110318
                        End If
                    Catch ex As Coworker.CoworkerModeOfEmploymentNotFoundException
                        If True Then
                            ' When GetModeOfEmploymentID threw, ModeOfEmploymentID still holds -1,
                            ' so the logged text shows -1.
                            Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, ModeOfEmploymentID)
                            sEntryData = MyConverter.Messenger.Message(177).Text(StaffNoFromData.ToString, sEntryData)
                            Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 177, sEntryData)
                            i_ErrorCounter += 1
                        End If
                        fOk = False
                    Catch ex As Coworker.CoworkerExitedException
                        Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, ModeOfEmploymentID)
                        sEntryData = MyConverter.Messenger.Message(502444).Text(StaffNoFromData.ToString, sEntryData)
                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 502444, sEntryData)
                        i_ErrorCounter += 1
                        fOk = False
                    Catch ex As Exception
                        fOk = False

                        b_Result = False

                        ClearData(True)

                        MyConverter.Messenger.Message(513).Show(ex.Message & vbNewLine & ex.StackTrace)

                        Exit For
                    End Try
                End If
                If fOk = True Then
                    Try
                        ' The returned count is added to the error counter, so any nonzero value
                        ' makes the final protocol entry 392 instead of 391.
                        Dim AddedEntries As Integer = Me.BookWorkSymbolBasedValues(AlternateMandantNo, PersonNo, dtEntryDate, WageIsBookedAlways, ModeOfEmploymentID, r)
                        i_ErrorCounter += AddedEntries
                    Catch ex As ToshibaTecWage.HourlyWageNotFoundException
                        fOk = False
                        Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, ModeOfEmploymentID)
                        sEntryData = MyConverter.Messenger.Message(183).Text(StaffNoFromData.ToString, sEntryData)
                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 183, sEntryData)
                        i_ErrorCounter += 1
                    Catch ex As ToshibaTecWage.TaregtHoursNotFoundException
                        fOk = False
                        Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, ModeOfEmploymentID)
                        sEntryData = MyConverter.Messenger.Message(184).Text(StaffNoFromData.ToString, sEntryData)
                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 184, sEntryData)
                        i_ErrorCounter += 1
                    Catch ex As ToshibaTecWage.CoworkerExitedException
                        fOk = False
                        Dim sEntryData As String = MyStore.ToshibaTec.Wage.WorkDataToString(r, ModeOfEmploymentID)
                        sEntryData = MyConverter.Messenger.Message(484).Text(StaffNoFromData.ToString, Format(r.Bookingdate, "dd.MM.yyyy"), sEntryData)
                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), r.P_FileID, Nothing, 484, sEntryData)
                        i_ErrorCounter += 1
                    Catch ex As Exception
                        MyConverter.Messenger.Message(175).Show(ex.Message & vbNewLine & ex.StackTrace)

                        b_Result = False
                        '###20110406
                        ClearData(True)
                        Exit For
                        '####20110406
                    End Try
                End If
            Next
        End If

        ' Runs whatever b_Result is.
        P_File_Data.Table.AcceptChanges()
        CheckLowWageWorkers() '20220506

        '20101014
        If b_Result = True Then
            Try
                '20101108
                Dim AddedEntries As Integer = Me.BookPrecenceDays(templPrecence, WageIsBookedAlways, ProgBar)
                i_ErrorCounter += AddedEntries
            Catch ex As Exception
                MyConverter.Messenger.Message(502465).Show(ex.Message & vbNewLine & ex.StackTrace)
                ClearData(True)
                b_Result = False
            End Try
        End If
        '#### 20101014
        If b_Result = True Then
            Try
                '20101108
                Dim AddedEntries As Integer = Me.BookOverTimeHours(templOverTime, WageIsBookedAlways, ProgBar)
                i_ErrorCounter += AddedEntries
            Catch ex As Exception
                MyConverter.Messenger.Message(502674).Show(ex.Message & vbNewLine & ex.StackTrace)
                ClearData(True)
                b_Result = False
            End Try
        End If

        '20101014
        If b_Result = True Then
            Try
                '20101108
                Dim AddedEntries As Integer = Me.BookPayrollDays(templPayroll, WageIsBookedAlways, ProgBar)
                i_ErrorCounter += AddedEntries
            Catch ex As Exception
                MyConverter.Messenger.Message(502494).Show(ex.Message & vbNewLine & ex.StackTrace)
                ClearData(True)
                b_Result = False
            End Try
        End If
        '#### 20101014

        '### 20101115 @Petty Cash
        If b_Result = True Then
            Dim PettyEntries As List(Of ToshibaTecPettyCash.PettyCashEntry) = MyStore.ToshibaTec.PettyCash.GetData()
            '#####20101216
            'Wir müssen nun sagen, es können theorettisch mehrere Lohnvorlagen gefunden werden!
            If CheckPettyCash.HasPettyTemplate Then
                For Each pce As ToshibaTecPettyCash.PettyCashEntry In PettyEntries
                    '### Increase Progressbar
                    If Not (ProgBar Is Nothing) Then
                        ProgBar.Value += 1
                    End If
                    Dim bContinue As Boolean = True
                    ' Zero amounts are skipped without a log entry or error count but still
                    ' advance the bar.
                    If pce.Amount = 0 Then
                        bContinue = False
                    End If
                    '#########20110216
                    If bContinue = True Then
                        ' Only wage, advance, difference and work-wear entries are booked. Other
                        ' types are passed over silently. Or evaluates every comparison.
                        If pce.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.Wage Or _
                           pce.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.Advance Or _
                           pce.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.Difference Or _
                           pce.PettyCashTypeOriginal = ToshibaTecPettyCash.PettyCashTypes.WorkWear Then
                            'Prüfen, ob Mitarbeiternr. valid ist!
                            Dim AlternateMandantNo As Integer = 0
                            Dim PersonNo As Integer = 0
                            Dim PettyCashStaffNo As Integer = Convert.ToInt32(pce.No)
                            Dim ModeOfEmploymentID As Integer = -1
                            Dim WageTypeID As Integer = -1
                            Dim dtEntryDate As Date
                            Try
                                Dim i_PersNoToIgnore As Boolean = MyCoworker.IsToIgnore(PettyCashStaffNo) '20220520
                                If i_PersNoToIgnore = True Then
                                    If True Then
                                        Dim sEntryData As String = MyStore.ToshibaTec.PettyCash.PettyCashToString(pce)
                                        sEntryData = MyConverter.Messenger.Message(502470).Text(PettyCashStaffNo.ToString, sEntryData)
                                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 502470, sEntryData)
                                        i_ErrorCounter += 1
                                    End If
                                    bContinue = False
                                Else
                                    ' Unlike the time-clock loop, petty entries select the
                                    ' coworker with True.
                                    MyCoworker.SelectCoworker(PettyCashStaffNo, True) '20220520
                                    AlternateMandantNo = MyCoworker.AlternateMandateNo()
                                    PersonNo = MyCoworker.PersNoExport()

                                    If PersonNo <= 0 Then
                                        Dim sEntryData As String = MyStore.ToshibaTec.PettyCash.PettyCashToString(pce)
                                        sEntryData = MyConverter.Messenger.Message(179).Text(PettyCashStaffNo.ToString, sEntryData)
                                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 179, sEntryData)
                                        i_ErrorCounter += 1
                                        bContinue = False
                                    End If
                                    If bContinue = True Then
                                        ModeOfEmploymentID = MyCoworker.GetModeOfEmploymentID(pce.BookingDate) '   20101216 Determine mode of employment
                                    End If
                                    ' The wage type is looked up on the entry's booking date, like
                                    ' the mode of employment. A missing one raises
                                    ' CoworkerWageTypeNotFoundException.
                                    If bContinue = True Then
                                        '#####20120110 Preparation step to check for WageType
                                        WageTypeID = MyCoworker.GetWageTypeID(pce.BookingDate)
                                    End If
                                    '#####20110318
                                    If bContinue = True Then
                                        If NeedsEntryDate = True Then
                                            'Prüfen, ob völlig leeres Datum!!!
                                            dtEntryDate = MyCoworker.GetEntryDate()
                                            If dtEntryDate = Nothing Then
                                                '   Fehler
                                                Dim sEntryData As String = ""
                                                sEntryData = MyConverter.Messenger.Message(502664).Text(PettyCashStaffNo.ToString, sEntryData)
                                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), 0, pce, 502664, sEntryData)
                                                i_ErrorCounter += 1
                                                bContinue = False
                                            End If
                                        End If
                                    End If
                                    '####20110318
                                End If
                            Catch ex As Coworker.CoworkerModeOfEmploymentNotFoundException
                                bContinue = False
                                Dim sEntryData As String = MyConverter.Messenger.Message(178).Text(PettyCashStaffNo.ToString, MyStore.ToshibaTec.PettyCash.PettyCashToString(pce))
                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 178, sEntryData)
                                i_ErrorCounter += 1
                            Catch ex As Coworker.CoworkerNotFoundException
                                bContinue = False
                                '#####20120311
                                Dim sEntryData As String = MyConverter.Messenger.Message(507).Text(pce.No.ToString.Trim & ", " & pce.Name, MyStore.ToshibaTec.PettyCash.PettyCashToString(pce))
                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 507, sEntryData)
                                i_ErrorCounter += 1
                            Catch ex As Coworker.CoworkerWageTypeNotFoundException
                                bContinue = False
                                Dim sEntryData As String = MyConverter.Messenger.Message(502458).Text(PettyCashStaffNo.ToString, MyStore.ToshibaTec.PettyCash.PettyCashToString(pce))
                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 502458, sEntryData)
                                i_ErrorCounter += 1
                            Catch ex As Coworker.CoworkerExitedException
                                bContinue = False
                                Dim sEntryData As String = MyConverter.Messenger.Message(502509).Text(PettyCashStaffNo.ToString, MyStore.ToshibaTec.PettyCash.PettyCashToString(pce))
                                Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 502509, sEntryData)
                                i_ErrorCounter += 1
                            Catch ex As Exception
                                b_Result = False
                                ClearData(True)

                                MyConverter.Messenger.Message(509).Show(ex.Message & vbNewLine & ex.StackTrace)

                                Exit For
                            End Try

                            If bContinue = True Then
                                ' Templates are matched on the real petty cash type first. The
                                ' original type is used only when that finds none. Every matching
                                ' template gets its own booking.
                                Dim strPettyCashTypeAsP_FileFieldName As String = Get_P_FileFieldFromInternalPettyCashType(pce.PettyCashTypeReal)
                                Dim defWageTemplates() As NorroDex.tabStoreWageTemplatesRow = Nothing
                                Try
                                    defWageTemplates = GetPettyCashMatchingWageTemplates(PersonNo, ModeOfEmploymentID, dtEntryDate, WageTypeID, strPettyCashTypeAsP_FileFieldName)
                                    '########20111031
                                    If defWageTemplates.Length = 0 Then
                                        Dim strOriginalPettyCashTypeAsP_FileFieldName As String = Get_P_FileFieldFromInternalPettyCashType(pce.PettyCashTypeOriginal)
                                        defWageTemplates = GetPettyCashMatchingWageTemplates(PersonNo, ModeOfEmploymentID, dtEntryDate, WageTypeID, strOriginalPettyCashTypeAsP_FileFieldName)
                                    End If
                                    '####20111031

                                    If defWageTemplates.Length > 0 Then
                                        For Each tmpl As NorroDex.tabStoreWageTemplatesRow In defWageTemplates
                                            Try
                                                '20101111
                                                Me.BookPettyBasedWageValues(AlternateMandantNo, PersonNo, pce, tmpl)
                                            Catch ex As Exception
                                                b_Result = False
                                                MyConverter.Messenger.Message(181).Show(ex.Message & vbNewLine & ex.StackTrace)
                                                ClearData(True)
                                                Exit For

                                            End Try
                                        Next
                                        If b_Result = False Then Exit For
                                    Else
                                        ' No template for either type: logged with 502477 and
                                        ' counted. The entry is not booked.
                                        Dim sEntryData As String = MyConverter.Messenger.Message(502477).Text(PettyCashStaffNo.ToString, MyStore.ToshibaTec.PettyCash.PettyCashToString(pce))
                                        Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, pce, 502477, sEntryData)
                                        i_ErrorCounter += 1
                                    End If
                                Catch ex As Exception
                                    b_Result = False
                                    MyConverter.Messenger.Message(185).Show(ex.Message & vbNewLine & ex.StackTrace)

                                    ClearData(True)
                                    ' Exits the petty cash loop, so the remaining entries are not
                                    ' processed.
                                    Exit For
                                End Try
                            End If
                        End If
                    End If '20110216 ###########
                Next
            End If
        Else
            ' This Else belongs to the outer b_Result check, not to HasPettyTemplate. It runs
            ' whenever an earlier step has already failed, and it logs 502476 as one more counted
            ' problem. When there is simply no petty template, nothing is logged.
            Dim sEntryData As String
            sEntryData = MyConverter.Messenger.Message(502476).Text()
            Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, 0, Nothing, 502476, sEntryData)
            i_ErrorCounter += 1
        End If

        If b_Result = True Then
            ' Sorting happens only after a complete, successful conversion.
            Me.SortWageData()
        End If

        If ExcludedPFileFieldsList.Count > 0 Then
            ' Header of a two-column summary. Each name is padded with spaces to 31 characters
            ' before its count. For example, a 5-character name gets 26 spaces; names of 31
            ' characters or more get none.
            Dim sMessageText As String = "Ausgeschl. Arbeitsschlüssel    Anzahl nicht gebuchter Stempelzeiten"
            For Each ee As ExcludedWorkDataInfo In ExcludedPFileFieldsList
                ' The header is never empty, so every line after it starts on a new line.
                If sMessageText.Length > 0 Then
                    sMessageText &= vbNewLine
                End If
                Dim loSb As New System.Text.StringBuilder
                loSb.Append(ee.WorkSymbolName)
                loSb.Append(Convert.ToChar(" "), Math.Max(0, 31 - (loSb.Length)))
                loSb.Append(ee.ExclusionCounter.ToString)
                sMessageText &= loSb.ToString
            Next
            sMessageText = MyConverter.Messenger.Message(502475).Text(sMessageText)

            ' The whole summary is one protocol entry and counts as a single problem, however many
            ' symbols it lists.
            Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), 0, Nothing, 502475, sMessageText)
            i_ErrorCounter += 1
        End If
        ExcludedPFileFieldsList.Clear()

        Dim sTmpMessageText As String = ""

        ' Entry 391 is written only if nothing at all was counted. Ignored staff, exclusions and
        ' unmapped numbers all lead to 392.
        If i_ErrorCounter = 0 Then
            sTmpMessageText = MyConverter.Messenger.Message(391).Text() '   Konvertierung ohne Problem durchgeführt
            Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), 0, Nothing, 391, sTmpMessageText)
        Else
            sTmpMessageText = MyConverter.Messenger.Message(392).Text()
            Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName(), 0, Nothing, 392, sTmpMessageText)
        End If

        '##### 20101011
        If ProgBar Is Nothing = False Then
            ' The bar is hidden whether or not the conversion succeeded.
            ProgBar.Visible = False
        End If
        '#### 20101011

        Return b_Result

    End Function

#End Region

End Class
