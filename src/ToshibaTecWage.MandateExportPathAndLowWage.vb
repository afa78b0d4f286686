' Prepares wage-export data for one store: it formats a P-file booking row as fixed-column text,
' checks the configured mandate number against a range set by the payroll system, finds the export
' directory, picks the unit in which a wage template's values are passed, and marks the wage rows
' of low-wage workers. The methods share state held in WageProperties, MyConverter, MyStore and
' Coworker. GetSBSWLohnMandatePath relies on GetMandateNo, called without messages, for its folder
' name. CheckLowWageWorkers works only when the converter setting is on and P-file, N-file and
' wage data are all present.
Imports System.IO
Imports System.Text
Imports GarriZa.NorroDex
Imports ixnoviaPDFManager.Constants
Imports ixnoviaUniversal

Partial Friend Class ToshibaTecWage

#Region "Deklarationen - Attribute"


#End Region


#Region "Methoden"

    ''' <summary>
    ''' Aufbereitung für die Anzeige der Exportdaten der P-File.
    ''' </summary>
    Friend Function WorkDataToString(ByVal drPFile As tabStore_P_FileRow, ByVal ModeOfEmploymentID As Integer) As String

        ' WorkText collects the labelled header lines, and str builds the single data row, whose
        ' columns are aligned to fixed character positions.
        Dim WorkText As String = ""
        Dim str As StringBuilder = New StringBuilder()

        'Espace:
        'Nr.Std.
        'Datum  tag    beginn   beginn   ende     ende     stunden stunden stunden Tage    (Norstd)(Nachtstd) FTag-Std.
        'xx.xx   xxxx  xxxx  xxxx  xxxx    xxxx    xx.xx    xx.xx    xx.xx    xx.xx   xx.xx   xx.Xx    xx.xx (Anz.Buchungen)

        str.Append(Format(drPFile.Bookingdate, "dd.MM")) 'Buchungsdatum
        ' Each field is padded to an absolute column by appending (column - current length)
        ' spaces, so "05.03" (5 chars) gets 2 spaces and the next field starts at position 7; a
        ' field must fit before its column, since a negative repeat count makes Append throw.
        str.Append(Convert.ToChar(" "), 7 - str.Length)

        ' The holiday column runs from position 7 to 13; "Nein" ends at 11 and the padding fills
        ' up to 14.
        If drPFile.IsPublicHoliday Then
            str.Append("Ja") 'Feiertag Ja/ Nein
        Else
            str.Append("Nein") 'Feiertag Ja/ Nein
        End If
        str.Append(Convert.ToChar(" "), 14 - str.Length)

        ' An unset date equals Nothing, the default date, and leaves the column blank, but the
        ' padding after it still keeps the following columns aligned.
        If drPFile.FromDate <> Nothing Then
            str.Append(Format(drPFile.FromDate, "dd.MM")) 'Arbeitsbeginn am
        End If
        str.Append(Convert.ToChar(" "), 23 - str.Length)

        ' The time is tested through its string form, and the first five characters keep hours and
        ' minutes, e.g. "07:30:00" becomes "07:30"; a time of exactly midnight is shown blank, the
        ' same as an unset one.
        If drPFile.FromTime.ToString() <> "00:00:00" Then
            Dim strTime As String = drPFile.FromTime.ToString().Substring(0, 5) 'Zeit um
            str.Append(strTime)
        End If
        str.Append(Convert.ToChar(" "), 32 - str.Length)

        If drPFile.ToDate <> Nothing Then
            str.Append(Format(drPFile.ToDate, "dd.MM")) 'Arbeitsende am
        End If
        str.Append(Convert.ToChar(" "), 41 - str.Length)

        If drPFile.ToTime.ToString() <> "00:00:00" Then
            Dim strTime As String = drPFile.ToTime.ToString().Substring(0, 5) 'Zeit um
            str.Append(strTime)
        End If
        str.Append(Convert.ToChar(" "), 50 - str.Length)


        ' Comparing a number with Nothing tests for zero, so zero hours leave the column blank
        ' rather than printing "0.00"; 7.5 prints as "7.50".
        If drPFile.WorkingHours <> Nothing Then
            str.Append(Format(drPFile.WorkingHours, "0.00")) 'Arbeitsstunden
        End If
        str.Append(Convert.ToChar(" "), 58 - str.Length)


        If drPFile.NightTimeHours <> Nothing Then
            str.Append(Format(drPFile.NightTimeHours, "0.00"))  'Nachtstunden
        End If
        str.Append(Convert.ToChar(" "), 66 - str.Length)

        If drPFile.PublicHolidayHours <> Nothing Then
            str.Append(Format(drPFile.PublicHolidayHours, "0.00")) 'Feier-Stunden
        End If
        str.Append(Convert.ToChar(" "), 74 - str.Length)

        ' The booking counters are printed even when zero, and the last counter gets no padding
        ' after it.
        str.Append(drPFile.DaysBookedCounter.ToString.Trim()) 'Buchung Tage
        str.Append(Convert.ToChar(" "), 83 - str.Length)

        str.Append(drPFile.WorkingHoursBookedCounter.ToString.Trim()) 'Buchung tats. Stunden
        str.Append(Convert.ToChar(" "), 91 - str.Length)

        str.Append(drPFile.NightHoursBookedCounter.ToString.Trim()) 'Buchung Nachtstunden
        str.Append(Convert.ToChar(" "), 101 - str.Length)

        str.Append(drPFile.PublicHolidayHoursBookedCounter.ToString.Trim()) 'Buchung Feierstunden

        'Arbeitsschlüssel
        Dim strP_File_WorkSymbolFieldName As String = Get_P_FileFieldName(drPFile.AN_Worksymbol)
        'Lohnart anhand des Arbeitsschlüssels
        Dim strP_FileFieldNameRoot As String = Get_P_FileFieldShortNameRoot(drPFile.AN_Worksymbol)

        ' When the work symbol maps to a different root short name, the displayed field name gets
        ' a suffix naming the field it is treated as.
        If strP_FileFieldNameRoot <> drPFile.AN_Worksymbol Then
            strP_File_WorkSymbolFieldName &=
                " (wird behandelt als: " & Get_P_FileFieldName(strP_FileFieldNameRoot) & ")"
        End If


        Dim strWageType As String
        ' An hourly wage below 1 selects wage type 2 and anything else type 1, e.g. 0.00 gives
        ' type 2 and 12.50 gives type 1.
        If Convert.ToDouble(drPFile.HourlyWage) < 1 Then
            strWageType = GetWageType(2)
        Else
            strWageType = GetWageType(1)
        End If

        ' Each header line ends with vbCrLf, so the block can be appended to directly.
        WorkText =
            "Personal-Nr. Store: " & drPFile.StaffNumber.ToString & Constants.vbCrLf &
            "Name:             : " & drPFile.Name & ", " & drPFile.FirstName & Constants.vbCrLf &
            "Arbeitsschlüssel  : " & strP_File_WorkSymbolFieldName & Constants.vbCrLf &
            "Eintrittsdatum    : " & Format(drPFile.EntryDate, "dd.MM.yyyy") & Constants.vbCrLf &
            "Austrittsdatum    : " & Format(drPFile.ExitDate, "dd.MM.yyyy") & Constants.vbCrLf &
            "Sollstunden / Tag : " & Format(drPFile.TargetHours, "0.00") & Constants.vbCrLf &
            "Stundenlohn       : " & Format(drPFile.HourlyWage, "0.00") & Constants.vbCrLf

        ' A negative ModeOfEmploymentID leaves out the employment-type line altogether.
        If ModeOfEmploymentID >= 0 Then
            Dim strModeOfEmployment As String = GetModeOfEmploymentDescription(ModeOfEmploymentID)
            WorkText &= "Beschäftigungsart : " & strModeOfEmployment & Constants.vbCrLf
        End If


        ' The three heading lines describe the columns padded above, and the data row follows last
        ' without a trailing line break.
        WorkText &=
            "Entlohnungsart    : " & strWageType & Constants.vbCrLf & Constants.vbCrLf &
            "Buch.- Feier- Arbeits- Arbeits- Arbeits- Arbeits- Normal- Nacht-  Feiert. Anz.Bu. Anz.Bu.  Anz.Bu.   Anz.Bu." & Constants.vbCrLf &
            "Datum  tag    beginn   beginn   ende     ende     stunden stunden stunden Tage    NormStd. Nachtstd. FTagStd" & Constants.vbCrLf &
            "              Datum    Zeit     Datum    Zeit" & Constants.vbCrLf &
            str.ToString()
        Return WorkText


    End Function

    ''' <summary>
    ''' Returns the configured mandate number only if it lies in 1 to the maximum allowed for the
    ''' current payroll system, and 0 otherwise, with a message shown only when fShowErrorMsg is
    ''' set; for example, 123456 under Datev exceeds 99999 and yields 0.
    ''' </summary>
    Friend Function GetMandateNo( _
               ByVal fShowErrorMsg As Boolean) As Integer

        Dim MandateNo As Integer = 0
        Dim MandateNoConfigured As Integer = 0

        MandateNoConfigured = WageProperties.MandateNo

        'Mandantennummer
        Select Case MyConverter.WageSystem
            Case "Datev Lohn & Gehalt", "Datev Lodas"
                If MandateNoConfigured <= 0 Or MandateNoConfigured > 99999 Then
                    If fShowErrorMsg Then
                        MyConverter.Messenger.Message(152).Show()
                    End If
                Else
                    MandateNo = MandateNoConfigured
                End If

            Case "SBS-Windows-Lohn"
                If MandateNoConfigured <= 0 Or MandateNoConfigured > 999999 Then
                    If fShowErrorMsg Then
                        MyConverter.Messenger.Message(223).Show()
                    End If
                Else
                    MandateNo = MandateNoConfigured
                End If

            Case "Addison"
                If MandateNoConfigured <= 0 Or MandateNoConfigured > 9999999 Then
                    If fShowErrorMsg Then
                        MyConverter.Messenger.Message(223).Show()
                    End If
                Else
                    MandateNo = MandateNoConfigured
                End If

            Case "Sage Office Line"
                If MandateNoConfigured <= 0 Or MandateNoConfigured > 9999999 Then
                    If fShowErrorMsg Then
                        MyConverter.Messenger.Message(152).Show()
                    End If
                Else
                    MandateNo = MandateNoConfigured
                End If

            ' An unknown payroll system throws even when fShowErrorMsg is False, so callers that
            ' suppress messages still get an exception here.
            Case Else
                Throw New ApplicationException("Nicht unterstütztes Lohnbuchhaltungssystem!")
        End Select
        Return MandateNo
    End Function


    ''' <summary>
    ''' The customer-specific export path takes precedence, and the general path is used only when
    ''' the customer path is empty; if a customer path is set but its directory is missing, the
    ''' result is empty rather than falling back to the general path.
    ''' </summary>
    Friend Function GetExportPath(ByVal fShowMsgError As Boolean) As String
        Dim ExportPath As String = ""
        Dim strConfiguredPath As String = ""


        'Zuerst Ausgabepfad ermitteln:
        'Laden aus den Einstellungen
        'Ausgabepfad des Kunden:
        With WageProperties()
            If .ExportPath.Length = 0 Then
                'Allgemeiner Ausgabepfad:
                With MyConverter.GeneralProperties
                    If .GeneralWageExportPath.Length = 0 Then
                        If fShowMsgError Then
                            'Kein Ausgabepfad konfiguriert, obwohl zwingend notwendig!
                            MyConverter.Messenger.Message(217).Show()
                        End If
                    Else
                        'ggf. Backslash entfernen bzw. ergänzen:
                        'ggf. Variablen ersetzen
                        ExportPath = ixnoviaUniversal.Files.PathAdjust(.GeneralWageExportPath)
                        ' ExportPath keeps the adjusted path even when the directory is missing so
                        ' that the message can show it, but only strConfiguredPath is returned.
                        If Not Directory.Exists(ExportPath) Then
                            If fShowMsgError Then
                                'Systemkonfig. Exportpfad existiert nicht: {0}
                                MyConverter.Messenger.Message(218).Show(ExportPath)
                            End If
                        Else
                            strConfiguredPath = ExportPath
                        End If
                    End If
                End With
            Else
                'ggf. Backslash entfernen bzw. ergänzen:
                'ggf. Variablen ersetzen
                ExportPath = ixnoviaUniversal.Files.PathAdjust(.ExportPath)
                If Not Directory.Exists(ExportPath) Then
                    If fShowMsgError Then
                        'Eingabepfad existiert nicht:
                        MyConverter.Messenger.Message(219).Show(ExportPath)
                    End If
                Else
                    strConfiguredPath = ExportPath
                End If
            End If
        End With

        ' The result is an empty string when no path is configured or the configured directory
        ' does not exist.
        Return strConfiguredPath

    End Function

    ''' <summary>
    ''' Ermittelt den Mandantenpfad für SBSW-Lohn
    ''' </summary>
    Friend Function GetSBSWLohnMandatePath(ByVal Path As String) As String
        ' Builds "<path>\FA-<mandate number>" and returns it only when that folder exists,
        ' otherwise an empty string.
        Dim MandantPath As String = ""
        Dim strWorkPath As String

        strWorkPath = ixnoviaUniversal.Files.PathAdjust(Path)
        ' GetMandateNo(False) returns 0 without any message for an invalid mandate, which gives a
        ' folder name of "FA-0".
        strWorkPath &= "\FA-" & GetMandateNo(False).ToString

        If Directory.Exists(strWorkPath) Then
            MandantPath = strWorkPath
        End If

        Return MandantPath

    End Function

    ''' <summary>
    ''' Decides the unit for a template's main wage values: ChangeDaysToHours wins over
    ''' ChangeHoursToDays, and only when neither is set does the first field mapping of the template
    ''' decide.
    ''' </summary>
    Friend Function GetWageValueUnit(ByVal TemplateID As Integer) As MainFactorUnits
        'Einheit für die Zeiten (der Hauptlohnart, z.B. 914, 915, 965, ... )
        Dim WageValueUnit As MainFactorUnits = MainFactorUnits.Hours
        ' The template ID must exist in StoresWageTemplates, because the flags of the row found
        ' here are read directly.
        Dim drStoreWageTemplate As tabStoreWageTemplatesRow = MyConverter.StoresWageTemplates.FindByWageTemplateID(TemplateID)
        Dim CheckOtherFields As Boolean = True

        Dim drStoreWageTemplatesFields As tabStoreWageTemplate_P_FileFieldsMappingRow
        Dim drP_FileFields As tab_P_FileFieldsRow

        'Überprüfen, ob generell gewünscht, dass jegliche Zeiten als 
        'Stunden gem. Anleitung zu übergeben sind:
        If drStoreWageTemplate.ChangeDaysToHours Then
            WageValueUnit = MainFactorUnits.Hours
            ' CheckOtherFields stops the later checks once a general conversion rule has set the
            ' unit.
            CheckOtherFields = False
        End If

        'Überprüfen, ob generell gewünscht, dass jegliche Zeiten als 
        'Tage gem. Anleitung zu übergeben sind:
        If CheckOtherFields Then
            If drStoreWageTemplate.ChangeHoursToDays Then
                WageValueUnit = MainFactorUnits.Days
                CheckOtherFields = False
            End If
        End If

        'Nur noch überprüfen, wenn die Zeiten hier
        'abweichend zu den Vorschriften zu übergeben sind!
        If CheckOtherFields Then
            ' The view holds the field mappings of this template, and only its first row, dv(0),
            ' is used; the template needs at least one mapping, because indexing an empty view
            ' throws.
            Using dv As DataView = New DataView(MyConverter.StoresWageTemplate_P_FileFieldMappings, _
                        "WageTemplateID=" & TemplateID.ToString, _
                        "", DataViewRowState.CurrentRows)

                drStoreWageTemplatesFields = CType(dv(0).Row, NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow)

                drP_FileFields = MyConverter.P_FileFields.FindByP_FileFieldID(drStoreWageTemplatesFields.P_FileFieldID)
                WageValueUnit = MainFactorUnits.Hours
                ' A field that allows changing days to hours is passed in days, otherwise in
                ' hours.
                If drP_FileFields.ChangeDaysInHoursAllowed Then
                    WageValueUnit = MainFactorUnits.Days
                End If

                ' The petty-cash fields (wage, advance, cash difference) override the earlier
                ' choice and are always passed as amounts.
                Select Case drP_FileFields.FieldShortName
                    Case P_FileFieldDescrPettyWage, P_FileFieldDescrPettyAdvance, P_FileFieldDescrPettyCashDiff
                        WageValueUnit = MainFactorUnits.Amount
                End Select
            End Using
        End If

        Return WageValueUnit

    End Function


    ''' <summary>
    ''' Marks the wage rows of each staff member whose coworker data reports low-wage employment;
    ''' the checks run in sequence through fRet, so the first missing prerequisite skips all the
    ''' later work.
    ''' </summary>
    Friend Sub CheckLowWageWorkers()

        'Kein Prüfung der Geringfügigkeit der Mitarbeiter
        'durchführen, wenn
        Dim fRet As Boolean = True

        Dim arlAllLowWagers As List(Of Integer) = New List(Of Integer)
        Dim arlCheckedLowWagers As List(Of Integer) = New List(Of Integer)

        If Not MyConverter.GeneralProperties.CheckLowWageWorkers Then
            fRet = False
        End If

        If fRet AndAlso Not Has_P_FileData Then
            'Keine Zeitdaten vorhanden
            fRet = False
        End If

        If fRet AndAlso Not Has_N_FileData Then
            'Keine Personalmasterdaten gefunden
            fRet = False
        End If

        If fRet AndAlso Not HasWageData Then
            'Lohndaten fehler
            fRet = False
        End If

        'Arbeitsnehmerliste erstellen
        If fRet Then
            ' Collects the distinct staff numbers of the P-file data in order of first appearance,
            ' using a linear search of the list for each row.
            For Each drvPFile As DataRowView In P_File_Data()
                Dim drPFile As tabStore_P_FileRow = DirectCast(drvPFile.Row, tabStore_P_FileRow)
                Dim PersAdded As Boolean = False
                For Each iStaffNumber As Integer In arlAllLowWagers
                    If iStaffNumber = drPFile.StaffNumber Then
                        PersAdded = True
                        Exit For
                    End If
                Next
                If Not PersAdded Then
                    arlAllLowWagers.Add(drPFile.StaffNumber)
                End If
            Next

            If arlAllLowWagers.Count = 0 Then
                'Keine Arbeitnehmer
                fRet = False
            End If
        End If

        If fRet Then
            For Each iPersNo As Integer In arlAllLowWagers

                ' fRet is reset for each staff member before that person's coworker record is
                ' selected.
                fRet = True

                Try
                    ' A failed selection is caught, so one bad staff number does not stop the loop
                    ' over the others.
                    Coworker.SelectCoworker(iPersNo, False)

                Catch ex As Exception
                    fRet = False
                End Try

                'Ist Adresse eingelesen und Geringfügigkeit -> ja
                'Sind Werte -> 
                '           0EUR-Werte => < 1
                '           Stundenlöhnliche Werte > 1

                Dim drLowWageWorkerInfo As Coworker.LowWageWorkerInfo =
                    Coworker.GetLowWageWorkerInfo()

                ' An empty info result means no low-wage data for this person, and their wage rows
                ' stay untouched.
                If Not drLowWageWorkerInfo.IsEmpty Then
                    ' Wage rows are matched by store and imported personnel number, and are sorted
                    ' by Date when the wage table has that column, so that the first row visited
                    ' is the earliest date.
                    Dim strFilter As String = "StoreID=" & MyStore.StoreID.ToString &
                        " AND PersNoImport=" & drLowWageWorkerInfo.PersNoImport.ToString

                    Dim tmpWageTable As DataTable = MyConverter.WageDataSet.Tables(GetWageTableName())
                    Dim strSort As String = ""
                    If tmpWageTable.Columns("Date") IsNot Nothing Then
                        strSort = "Date"
                    End If
                    Using dv As DataView = New DataView(tmpWageTable, strFilter, strSort, DataViewRowState.CurrentRows)
                        If dv IsNot Nothing And dv.Count > 0 Then
                            Dim fRework As Boolean = True
                            ' Every matching row is flagged as low-wage, but when rework is needed
                            ' only the first row visited gets NeedsRework and the check remark,
                            ' appended on a new line after any existing remark.
                            For Each drv As DataRowView In dv
                                Dim drWage As DataRow = drv.Row

                                drWage("IsLowWageWorker") = True

                                If drLowWageWorkerInfo.NeedsRework Then
                                    If fRework Then
                                        fRework = False

                                        drWage("IsLowWageWorker") = True

                                        'Prüfen / durchsehen
                                        drWage("NeedsRework") = True
                                        Dim strRemark As String = drWage("Remarks").ToString()
                                        If strRemark.Length > 0 Then
                                            strRemark &= Constants.vbCrLf
                                        End If
                                        strRemark &= "Geringfüg. Besch. prüfen!"
                                        drWage("Remarks") = strRemark
                                    End If
                                End If

                                ' AcceptChanges commits each row, so these flag changes do not
                                ' remain as pending modifications in the table's row state.
                                drWage.AcceptChanges()

                            Next
                        End If
                    End Using
                End If
            Next
        End If

        ' Both lists are emptied and released once the pass over all workers has finished.
        arlAllLowWagers.Clear()
        arlAllLowWagers = Nothing
        arlCheckedLowWagers.Clear()
        arlCheckedLowWagers = Nothing
    End Sub


#End Region


End Class
