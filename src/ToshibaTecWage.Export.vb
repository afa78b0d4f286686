' Turns the rows of the WageData view into payroll export files and supporting values.
' ExportWageData first checks its preconditions: rows are present, there is a mandate number,
' there is a Datev adviser number where one is needed, and there is an export folder. It then
' collects one mandate number per distinct client and calls the file creator of the configured
' wage system once per mandate, summing the written counts and joining the file names. The shorter
' overload runs it with month and year 0 and records a successful run in ExportLog.
' GetAbsenceTimePeriods merges daily absence values into periods, and GetWageValues gathers all
' template values for one cell of a wage data row.
Imports System.Data.OleDb
Imports ixnovia.Universal.Tools

Partial Class ToshibaTecWage

    ''' <summary>
    ''' Returns True as soon as any row in WageTemplates has NeedDate set, and False otherwise,
    ''' including when the view has no rows.
    ''' </summary>
    Private Function NeedDateColumn() As Boolean
        'Prüft ob eine Zeitangabe zur Übertragung der Löhne benötigt wird(Datev LodasExport)
        'Ja/Nein
        Dim NeedDate As Boolean = False
        For Each drvWageTemplate As DataRowView In WageTemplates
            Dim drWageTemplate As NorroDex.tabStoreWageTemplatesRow = CType(drvWageTemplate.Row, NorroDex.tabStoreWageTemplatesRow)
            If drWageTemplate.NeedDate = True Then
                NeedDate = True
                Exit For
            End If
        Next
        Return NeedDate
    End Function

    ''' <summary>
    ''' Builds absence periods in two passes. The first creates one AbsenceTimeValue per day and
    ''' wage template from the absence-time column mappings. The second merges those values into
    ''' runs of neighbouring days per person and wage type.
    ''' </summary>
    Private Function GetAbsenceTimePeriods(WageValues As List(Of DataRow)) As List(Of AbsenceTimePeriod)
        Dim ATPs As New List(Of AbsenceTimePeriod)
        Dim dvWageData As DataView = WageData
        'Treffer für Sondersonderexport gefunden ... alle nicht in ATP ausgeben
        Dim HasSpecialExport As Boolean = False
        Dim SpecialExportCount As Integer

        Dim WageDataTemplateColumnMappings As List(Of NorroDex.tabStoreWageDataTemplateColumnMappingRow) = WageDataTemplateColumnMappingsAbsenceTime()
        If WageDataTemplateColumnMappings IsNot Nothing Then
            If WageDataTemplateColumnMappings.Count > 0 Then
                ' Either none or all of the mappings may be special-export columns, and a mix
                ' throws. With all of them special, HasSpecialExport is True and only values whose
                ' special-export cell is True are kept below. With none, IsSpecialExport is never
                ' read from a cell.
                SpecialExportCount = (From a In WageDataTemplateColumnMappings Where a.IsSpecialWageExportColumn = True).Count
                If SpecialExportCount <> 0 AndAlso WageDataTemplateColumnMappings.Count <> SpecialExportCount Then
                    Throw New ApplicationException("Fehler bei Ermittlung der Abwesenheitszeiten: Nicht alle Lohnwerte habe den gleichen Exportzeitraum!")
                End If
                If SpecialExportCount > 0 Then
                    HasSpecialExport = True
                End If
                ' Sorting by template ID puts each template's columns next to each other, so the
                ' loop below can find template boundaries by an ID change. Within a template, the
                ' main factor column (True) sorts after the others.
                WageDataTemplateColumnMappings = (From a In WageDataTemplateColumnMappings Order By a.WageTemplateID, a.IsMainFactorColumn).ToList

            End If
        End If

        Dim dtWageData As DataTable = WageData.Table
        Dim ATVs As New List(Of AbsenceTimeValue)
        ' Each wage data row is one day of one employee. ATV is the value being built for the
        ' current template and is replaced at every template boundary.
        For Each drv As DataRowView In dvWageData
            Dim drWageData As DataRow = drv.Row
            'Abwesenheitszeitwerte des Tages
            Dim ATV As AbsenceTimeValue = Nothing
            For c = 0 To WageDataTemplateColumnMappings.Count - 1
                Dim IsFirstColumn As Boolean = False
                Dim IsLastColumn As Boolean = False
                If c = 0 Then
                    IsFirstColumn = True
                End If
                If c > 0 Then
                    ' A change of template ID closes the previous template's value and opens a new
                    ' one in the same pass. With mappings ordered A, A, B: c=0 opens A, c=2 closes
                    ' A and opens B, and the last-column check below closes B.
                    If WageDataTemplateColumnMappings(c).WageTemplateID <> WageDataTemplateColumnMappings(c - 1).WageTemplateID Then
                        IsLastColumn = True
                        IsFirstColumn = True
                    End If
                End If

                'Wenn Zirkelbezug ende oder nächster Anfang; und ATV ungleich 0 -> ATPs hinzufügen
                If IsLastColumn Then
                    ' Values with WageValue 0 are dropped, so a day without absence for that
                    ' template gives no entry.
                    If ATV.WageValue <> 0 Then
                        'Hinzufügen nur wenn nicht special wageexport
                        If ATV.IsSpecialExport = HasSpecialExport Then
                            ATVs.Add(ATV)
                        End If
                    End If
                End If

                ' Day, mandate and both personnel numbers come from the row, so every template's
                ' value for this day shares them.
                If IsFirstColumn Then
                    ATV = New AbsenceTimeValue
                    ATV.Day = CType(drWageData("Date"), Date)
                    ATV.AlternateMandateNo = Convert.ToInt32(drWageData("AlternateMandateNo"))
                    ATV.PersNoImport = Convert.ToInt32(drWageData("PersNoImport"))
                    ATV.PersNoExport = Convert.ToInt32(drWageData("PersNoExport"))
                End If

                'Vorhandene ATV Werte des Lohntemplate
                Dim WDTCM As NorroDex.tabStoreWageDataTemplateColumnMappingRow = WageDataTemplateColumnMappings(c)
                ' LANo and template ID are set on every column of the group, but cell values come
                ' only from the column whose mapping flag matches.
                Dim WT As NorroDex.tabStoreWageTemplatesRow = GetWageTemplate(WDTCM.WageTemplateID)
                ATV.LANo = WT.LANo
                ATV.WageTemplateID = WT.WageTemplateID
                If WDTCM.IsMainFactorColumn Then
                    ATV.WageValue = Convert.ToDecimal(drWageData(WDTCM.ColumnName))
                End If
                If WDTCM.IsSpecialWageExportColumn Then
                    ATV.IsSpecialExport = Convert.ToBoolean(drWageData(WDTCM.ColumnName))
                End If
                If WDTCM.IsCostUnitColumn Then
                    ATV.CostUnit = drWageData(WDTCM.ColumnName).ToString.Trim
                End If
                If WDTCM.IsCostCenterColumn Then
                    ATV.CostCenter = drWageData(WDTCM.ColumnName).ToString.Trim
                End If

                'Letzte Spalte: Werte des letzten Lohntemplates hinzufügen
                If c = WageDataTemplateColumnMappings.Count - 1 Then
                    ' The last mapping has no following ID change to close it, so the final
                    ' template's value is added here with the same nonzero and special-export
                    ' tests.
                    If ATV.WageValue <> 0 AndAlso ATV.IsSpecialExport = HasSpecialExport Then
                        ATVs.Add(ATV)
                    End If
                End If
            Next
        Next

        'Benötigte Felder sind vorhanden und sortieren
        If ATVs.Count > 0 Then
            ' Sorting by personnel number, wage type number and day places each person's days for
            ' one wage type next to each other, which the merge below relies on.
            ATVs = (From a In ATVs Order By a.PersNoImport, a.LANo, a.Day).ToList
            Dim CurrentATP As AbsenceTimePeriod = Nothing
            ' CurrentATP is the period being grown, and each value either extends it or closes it
            ' and starts a new one. Example: one person, LA 100, days 3, 4 and 5 with value 1. Day
            ' 3 opens 3–3 and day 4 extends it to 3–4. Day 5 extends it to 3–5 and, as the last
            ' value, closes it. The period then opened from day 5 is not added because Joined is
            ' True, so the result is one period 3–5.
            For c = 0 To ATVs.Count - 1
                Dim IsFirstATP As Boolean = False
                Dim IsLastATP As Boolean = False
                Dim Joined As Boolean = False
                Dim ATV As AbsenceTimeValue = ATVs(c)
                If c = 0 Then
                    IsFirstATP = True
                End If
                If c > 0 Then
                    If ATV.PersNoImport <> CurrentATP.PersNoImport Then
                        IsLastATP = True
                    End If
                    If ATV.LANo <> CurrentATP.LANo Then
                        IsLastATP = True
                    End If
                    If Not IsLastATP Then
                        ' A value continues the period when it falls on the period's end day or
                        ' the day after it. A gap of one or more days closes the period.
                        If ATV.Day <> CurrentATP.AbsenceTo Then
                            If ATV.Day.AddDays(-1) <> CurrentATP.AbsenceTo Then
                                IsLastATP = True
                            End If
                        End If
                    End If
                    If Not IsLastATP Then
                        Joined = True
                        CurrentATP.AbsenceTo = ATV.Day
                        ' A value of 0.5 on a day after the period start is taken into the period
                        ' and then ends it. Because IsFirstATP follows from IsLastATP, the same
                        ' value also opens the next period.
                        If Convert.ToDouble(ATV.WageValue) = 0.5 AndAlso CurrentATP.AbsenceFrom < ATV.Day Then
                            IsLastATP = True
                        End If
                    End If
                End If
                ' The last value always closes the running period, so nothing is left unadded
                ' after the loop.
                If c = ATVs.Count - 1 Then
                    IsLastATP = True
                End If


                ' CurrentATP is Nothing only at c = 0. With a single value nothing is added here,
                ' and the period opened below is added by the Joined check.
                If IsLastATP Then
                    If CurrentATP IsNot Nothing Then
                        ATPs.Add(CurrentATP)
                    End If
                    IsFirstATP = True
                End If

                If IsFirstATP Then
                    ' Day and WageValue are each passed twice, so a new period covers only this
                    ' day.
                    CurrentATP = New AbsenceTimePeriod(ATV.AlternateMandateNo, ATV.PersNoExport, ATV.PersNoImport, ATV.LANo, ATV.Day, ATV.Day, ATV.WageValue, ATV.WageValue, ATV.IsSpecialExport, ATV.WageTemplateID, ATV.CostCenter, ATV.CostUnit)
                    ' A last value that did not join the running period is a period of its own.
                    If c = ATVs.Count - 1 AndAlso Not Joined Then ATPs.Add(CurrentATP)
                End If
                ' A plain continuation updates LastDayValue as well as the end day, while the two
                ' closing paths above set only AbsenceTo.
                If Not IsFirstATP AndAlso Not IsLastATP Then
                    CurrentATP.LastDayValue = ATV.WageValue
                    CurrentATP.AbsenceTo = ATV.Day
                End If
            Next
        End If
        If dvWageData IsNot Nothing Then
            dvWageData.Dispose()
            dvWageData = Nothing
        End If
        Return ATPs
    End Function

#Region "OLDGetAbsenceTimePeriods"
    Private Function GetAbsenceTimePeriods_OLD(WageValues As List(Of DataRow)) As List(Of AbsenceTimePeriod)
        Dim ATPs As New List(Of AbsenceTimePeriod)
        Return ATPs
    End Function
#End Region

    ''' <summary>
    ''' fSucceeded in the result tells whether every step ran. File names, ini name and count are
    ''' copied in only on success and otherwise stay empty and 0. Each check runs only while
    ''' fSucceeded is still True, so the first failing check skips the rest. Any exception is
    ''' caught, shown as message 224 with its stack trace, and turned into a failure.
    ''' </summary>
    Friend Function ExportWageData(ByVal fShowErrMsg As Boolean, ByVal ProgBar As ToolStripProgressBar, ByVal NewExportMonth As Integer, ByVal NewExportYear As Integer, ByVal OnlyExportSpecialWageValues As Boolean, ByVal ExportWithSpecialWageValues As Boolean) As ExportWageDataResult
        '### Export der Lohndaten für SBS-Windows-Lohn ###
        Dim tsExportWageData As New ExportWageDataResult
        tsExportWageData.fSucceeded = True
        tsExportWageData.ExportFileName = ""
        tsExportWageData.ExportIniFileName = ""
        tsExportWageData.WageBookingsExportCount = 0
        Dim ExportAlternateMandateNo As Integer = 0
        Dim DatevBeraterNo As Integer = 0
        Dim ExportDir As String = ""
        Dim strExportFileNames As String = ""
        Dim strIniFileName As String = ""

        Dim lstExportWageValuesCount As Integer = 0

        'Export vorbereiten (Mandantennummern, Beraternummer, ExportDirectory) ermitteln
        Dim lstAlternateMandateNo As New List(Of Integer)
        Try
            MyStore = MyConverter.Store

            If tsExportWageData.fSucceeded Then
                Try
                    ' An empty view and an error while counting both count as no data. Message 220
                    ' is shown only when fShowErrMsg is set.
                    If WageData.Count = 0 Then
                        tsExportWageData.fSucceeded = False
                    End If
                Catch ex As Exception
                    tsExportWageData.fSucceeded = False
                Finally
                    If tsExportWageData.fSucceeded = False Then
                        If fShowErrMsg = True Then
                            MyConverter.Messenger.Message(220).Show()
                        End If
                    End If
                End Try
            End If

            'AlternateMandateNo = MandantenNummer
            If tsExportWageData.fSucceeded = True Then
                ' A mandate number of 0 counts as failure.
                ExportAlternateMandateNo = GetMandateNo(fShowErrMsg)
                If ExportAlternateMandateNo = 0 Then
                    tsExportWageData.fSucceeded = False
                End If
            End If

            If tsExportWageData.fSucceeded = True Then
                ' Only the two Datev systems need an adviser number. For other systems
                ' DatevBeraterNo stays 0 and is not checked.
                If MyConverter.WageSystem = "Datev Lodas" Or MyConverter.WageSystem = "Datev Lohn & Gehalt" Then
                    'DatevBerater-Nr. abfragen und merken
                    DatevBeraterNo = MyConverter.GetDatevBeraterNo(fShowErrMsg)
                    If DatevBeraterNo = 0 Then
                        tsExportWageData.fSucceeded = False
                    End If
                End If
            End If

            If tsExportWageData.fSucceeded = True Then
                'DatevLohnExportVerzeichnis aus [App_Data]...\Stores\[DB]\ExportData ermitteln (...\Where2GoExports\...)
                ExportDir = GetExportPath(fShowErrMsg)
                ' An empty path from GetExportPath stops the export.
                If ExportDir = "" Then
                    tsExportWageData.fSucceeded = False
                End If
            End If

            ' The export mandate number is first in the list, so its file is the one written with
            ' NewFile True.
            lstAlternateMandateNo.Add(ExportAlternateMandateNo)

            ' Adds each nonzero AlternateMandateNo from the rows that is not yet listed, keeping
            ' first-seen order. Example: export mandate 100 and rows with 0, 200, 100 and 300 give
            ' 100, 200, 300.
            For Each drv As DataRowView In WageData
                Dim AlternateMandateNo As Integer = CInt(Convert.ToInt32(drv.Row.Item("AlternateMandateNo")))
                If AlternateMandateNo <> 0 Then
                    Dim IstvorhandenZeile As Boolean = False
                    For Each Zeile As Integer In lstAlternateMandateNo
                        If Zeile = AlternateMandateNo Then
                            IstvorhandenZeile = True
                            Exit For
                        End If
                    Next
                    If IstvorhandenZeile = False Then
                        lstAlternateMandateNo.Add(AlternateMandateNo)
                    End If

                End If
            Next

            'ExportDateien erzeugen ### entsprechende Funtionen aufrufen ###
            'Export aller NetDatenSätze
            If tsExportWageData.fSucceeded = True Then
                Dim NewFile As Boolean = True
                ' One export pass runs per mandate, and NewFile is True only on the first pass.
                ' Write counts are summed over all mandates, and file names are joined with line
                ' breaks.
                For Each DatevMandantNo As Integer In lstAlternateMandateNo
                    Select Case MyConverter.WageSystem
                        Case "Datev Lodas"
                            '### Datev Lodas Export
                            Dim DatevLodasWageFileResult As CreateDatevLodasWageFileResult = CreateDatevLodasWageFile(ExportDir, DatevMandantNo, NewFile, DatevBeraterNo, MyStore.StoreNo, ProgBar, NewExportMonth, NewExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
                            lstExportWageValuesCount = lstExportWageValuesCount + DatevLodasWageFileResult.WriteCounter
                            If strExportFileNames.Length > 0 Then
                                strExportFileNames = strExportFileNames & vbNewLine
                            End If
                            strExportFileNames = strExportFileNames & DatevLodasWageFileResult.CreatedFileName

                        Case "Datev Lohn & Gehalt"
                            '### Datev Lohn & Gehalt Export
                            If NewFile = True Then
                                ' Datev Lohn & Gehalt writes its ini file only on the first pass,
                                ' and later mandates reuse the name kept in strIniFileName.
                                Dim DatevLGIniFileResult As CreateDatevLGIniFileResult = CreateDatevLGIniFile(ExportDir)
                                If DatevLGIniFileResult.FileCreated = True Then
                                    strIniFileName = DatevLGIniFileResult.CreatedIniFileName
                                End If
                            End If

                            ' Without an ini file name, no wage file is written for this mandate
                            ' and nothing is added to the count or the names.
                            If strIniFileName.Length > 0 Then
                                Dim DatevLGWageFileResult As CreateDatevLGWageFileResult = CreateDatevLGWageFile(ExportDir, DatevMandantNo, NewFile, DatevBeraterNo, MyStore.StoreNo, ProgBar, NewExportMonth, NewExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
                                lstExportWageValuesCount = lstExportWageValuesCount + DatevLGWageFileResult.WriteCounter
                                If strExportFileNames.Length > 0 Then
                                    strExportFileNames = strExportFileNames & vbNewLine
                                End If
                                strExportFileNames = strExportFileNames & DatevLGWageFileResult.CreatedFileName

                            End If

                        Case "SBS-Windows-Lohn"
                            '### SBS Export
                            Dim SBSWageFileResult As CreateSBSWageFileResult = CreateSBSWageFile(ExportDir, DatevMandantNo, NewFile, ProgBar, NewExportMonth, NewExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
                            lstExportWageValuesCount = lstExportWageValuesCount + SBSWageFileResult.WriteCounter
                            If strExportFileNames.Length > 0 Then
                                strExportFileNames = strExportFileNames & vbNewLine
                            End If
                            strExportFileNames = strExportFileNames & SBSWageFileResult.CreatedFileName

                        Case "Addison"
                            '### Addison Export
                            Dim AddisonWageFileResult As CreateAddisonWageFileResult = CreateAddisonWageFile(ExportDir, DatevMandantNo, NewFile, ProgBar, NewExportMonth, NewExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
                            lstExportWageValuesCount = lstExportWageValuesCount + AddisonWageFileResult.WriteCounter
                            If strExportFileNames.Length > 0 Then
                                strExportFileNames = strExportFileNames & vbNewLine
                            End If
                            strExportFileNames = strExportFileNames & AddisonWageFileResult.CreatedFileName

                        Case "Sage Office Line"

                            '### Sage Office Line
                            Dim SageOfficeLineWageFileResult As CreateSageOfficeLineFileResult = CreateSageOfficeLineWageFiles(ExportDir, DatevMandantNo, NewFile, ProgBar, NewExportMonth, NewExportYear, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
                            lstExportWageValuesCount = lstExportWageValuesCount + SageOfficeLineWageFileResult.WriteCounter
                            If strExportFileNames.Length > 0 Then
                                strExportFileNames = strExportFileNames & vbNewLine
                            End If
                            strExportFileNames = strExportFileNames & SageOfficeLineWageFileResult.CreatedFileName

                        ' An unknown wage system throws, and the Catch below turns this into a
                        ' failure with message 224.
                        Case Else
                            '### Nicht unterstütztes LohnSystem
                            Throw New ApplicationException("Nicht unterstütztes Lohnnbuchhaltungssystem " & MyConverter.WageSystem.ToString)
                    End Select
                    NewFile = False
                Next
            End If
        Catch ex As Exception
            tsExportWageData.fSucceeded = False
            MyConverter.Messenger.Message(224).Show(ex.Message & vbNewLine & ex.StackTrace)
        End Try
        'ExportDateien erzeugen ### entsprechende Funtionen aufrufen ###
        If tsExportWageData.fSucceeded = True Then
            tsExportWageData.ExportFileName = strExportFileNames
            tsExportWageData.ExportIniFileName = strIniFileName
            tsExportWageData.WageBookingsExportCount = lstExportWageValuesCount
        End If

        Return tsExportWageData

    End Function

    ''' <summary>
    ''' Runs the full export with month and year 0. On success it calls ClearExportLog and then
    ''' writes the file names, current time, booking count and ini name into ExportLog.
    ''' </summary>
    Friend Function ExportWageData(ByVal fShowErrMsg As Boolean, ByVal ProgBar As ToolStripProgressBar, ByVal OnlyExportSpecialWageValues As Boolean, ByVal ExportWithSpecialWageValues As Boolean) As ExportWageDataResult

        Dim tsExportWageData As ExportWageDataResult = ExportWageData(fShowErrMsg, ProgBar, 0, 0, OnlyExportSpecialWageValues, ExportWithSpecialWageValues)
        If tsExportWageData.fSucceeded = True Then
            'Export-Log mitr Dateiname und Datum ablegen
            Call ClearExportLog()
            With ExportLog
                .BeginEdit()
                .ExportFileName = tsExportWageData.ExportFileName
                .ExportDate = Now
                .ExportedValuesCount = tsExportWageData.WageBookingsExportCount
                .ExportIniFileName = tsExportWageData.ExportIniFileName
                .EndEdit()
                ' AcceptChanges on the row and its table marks the edit as unchanged, so it no
                ' longer counts as a pending change in the table.
                .AcceptChanges()
                .Table.AcceptChanges()
            End With
        End If
        Return tsExportWageData

    End Function

    ''' <summary>
    ''' Gathers every value a wage template needs from one wage data row, starting from the column
    ''' ColumnName. Values are filled only when that column exists in the row's table and its first
    ''' mapping is a main factor column. Otherwise the defaults below are returned with
    ''' ValuesComplete False.
    ''' </summary>
    Private Function GetWageValues(ByVal drWageData As DataRow, ByVal ColumnName As String) As GetWageValuesResult
        Dim GetWageValueResult As GetWageValuesResult
        'Daten aller benötigten Spalten erhalten
        With GetWageValueResult
            ' WageTemplateID -1 together with ValuesComplete False marks a result for which no
            ' template was found.
            .InDays = False
            .BS = ""
            .LA = 0
            .MainFactor = 0
            .SecondFactor = 0
            .ValuesComplete = False
            .WageTemplateID = -1
            .CostCenter = ""
            .CostUnit = ""
            .SpecialWageExport = False

            Dim dt As DataTable = drWageData.Table
            For i = 0 To dt.Columns.Count - 1
                'Benötigte Felder vorhanden???
                Dim dc As DataColumn = dt.Columns.Item(i)
                ' Column names in a DataTable are unique, so at most one column matches.
                If dc.ColumnName = ColumnName Then
                    ' The class's default property, indexed by column name, gives a view whose
                    ' first row is taken as this column's mapping.
                    Dim dv As DataView = Me(dc.ColumnName)
                    If dv.Count > 0 Then
                        Dim drWDTCM As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(dv(0).Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                        'Import LohnNo ?
                        If drWDTCM.IsMainFactorColumn = True Then
                            Dim drWT As NorroDex.tabStoreWageTemplatesRow = CType(drWDTCM.GetParentRow("FK_tabStoreWageTemplates_tabWageDataTemplateColumnMapping"), NorroDex.tabStoreWageTemplatesRow)
                            .BS = drWT.BSNo
                            .LA = drWT.LANo
                            .WageTemplateID = drWT.WageTemplateID

                            ' Day is set from the row's Date, keeping only the date part, and only
                            ' when WageDataHasDateColumn is True.
                            If WageDataHasDateColumn Then
                                Dim d As Date = CType(drWageData("Date"), Date)
                                .Day = d.Date
                            End If

                            ' Each filtered view is read at index 0. The template therefore needs
                            ' at least one P-file field mapping whose field exists, or the
                            ' indexing throws.
                            Using dvTWTPFFM As New DataView(MyConverter.StoresWageTemplate_P_FileFieldMappings, "WageTemplateID=" & drWT.WageTemplateID.ToString, "", DataViewRowState.CurrentRows)
                                Dim drTWTPFFM As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = CType(dvTWTPFFM(0).Row, NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow)

                                Using dvtPFFs As New DataView(MyConverter.P_FileFields, "P_FileFieldID=" & drTWTPFFM.P_FileFieldID.ToString, "", DataViewRowState.CurrentRows)
                                    Dim drpPFF As NorroDex.tab_P_FileFieldsRow = CType(dvtPFFs(0).Row, NorroDex.tab_P_FileFieldsRow)
                                    ' InDays is decided in order, with the later rule winning:
                                    ' days-in-hours allowed sets True, hours-in-days allowed sets
                                    ' False, and the template's ChangeHoursToDays forces True.
                                    ' Example: both field flags True with ChangeHoursToDays False
                                    ' give False, while ChangeHoursToDays True gives True.
                                    If drpPFF.ChangeDaysInHoursAllowed = True Then
                                        .InDays = True
                                    End If
                                    If drpPFF.ChangeHoursInDaysAllowed = True Then
                                        .InDays = False
                                    End If

                                    'System änderung greift, wenn
                                    If drWT.ChangeHoursToDays Then
                                        .InDays = True
                                    End If
                                End Using
                            End Using

                            ' Indexed by template ID, the default property gives all column
                            ' mappings of this template. Each role's cell is read from the same
                            ' row, and a role without a mapping keeps its default.
                            Dim dvtWTDTCMs As DataView = Me(drWT.WageTemplateID)
                            For Each drvtWTDTCM As DataRowView In dvtWTDTCMs
                                Dim drtWTDTCM As NorroDex.tabStoreWageDataTemplateColumnMappingRow _
                                    = CType(drvtWTDTCM.Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                                'MainFactor
                                If drtWTDTCM.IsMainFactorColumn Then
                                    .MainFactor = Convert.ToDouble(drWageData(drtWTDTCM.ColumnName))
                                End If

                                'SecondFactor
                                If drtWTDTCM.IsSecondFactorColumn Then
                                    .SecondFactor = Convert.ToDouble(drWageData(drtWTDTCM.ColumnName))
                                End If

                                'IsSpecialWageExportColumn
                                If drtWTDTCM.IsSpecialWageExportColumn Then
                                    .SpecialWageExport = Convert.ToBoolean(drWageData(drtWTDTCM.ColumnName))
                                End If

                                'CostCenter
                                If drtWTDTCM.IsCostCenterColumn Then
                                    .CostCenter = drWageData(drtWTDTCM.ColumnName).ToString.Trim
                                End If
                                'CostUnit
                                If drtWTDTCM.IsCostUnitColumn Then
                                    .CostUnit = drWageData(drtWTDTCM.ColumnName).ToString.Trim
                                End If

                                ' ValuesComplete becomes True as soon as the template has one
                                ' mapping row, whether or not every role was found.
                                .ValuesComplete = True
                            Next
                            dvtWTDTCMs.Dispose()

                        End If

                    End If
                End If
            Next
            dt.Dispose()

        End With
        Return GetWageValueResult

    End Function

End Class
