''' <summary>
''' Shows a read-only summary dialog for one low-wage worker's month: name, the general maximum
''' monthly wage, hourly wage, worked and allowed hours and pay, the amounts over the limits, and a
''' German remarks text. The constructor only stores the converter, its store, the name and an
''' already filled info object. All label filling happens once in the Shown handler, which compares
''' the entry and exit dates with the store's current period month and year. The OK button closes
''' the form with DialogResult OK.
''' </summary>
Friend Class frmStoreLowWageWorkerInfo


    ' ##############################################################################################################################
    ' Declarations
    Private MyConverter As Converter = Nothing
    ''' <summary>
    ''' Taken from the converter in the constructor; supplies the current period month and year used
    ''' for the entry and exit remarks.
    ''' </summary>
    Private MyStore As Store = Nothing
    Private MyPersNoImport As Integer = 0
    Private MyName As String = ""
    Private MyLowWageWorkerInfo As Coworker.LowWageWorkerInfo = Nothing
    ''' <summary>
    ''' Set at the end of the Shown handler so the labels and remarks are built only once per form
    ''' instance.
    ''' </summary>
    Private fShown As Boolean = False

    ' ##############################################################################################################################
    Friend Sub New(ByVal Converter As Converter, ByVal PersNoImport As Integer, ByVal Name As String, ByVal LowWageWorkerinfo As Coworker.LowWageWorkerInfo)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        CenterToScreen()

        MyConverter = Converter
        ' The converter must not be Nothing here, because its Store is read at once and its
        ' GeneralProperties later in the Shown handler.
        MyStore = MyConverter.Store
        MyPersNoImport = PersNoImport
        MyName = Name
        ' The info object is only read afterwards; the form derives nothing from it except the two
        ' excess figures.
        MyLowWageWorkerInfo = LowWageWorkerinfo

    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub frmLowWageWorkerInfo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim Remarks As String
        Dim oWorkingHours As Decimal
        Dim oMonthlyWage As Decimal

        ' Skips a second run so remarks are not rebuilt or duplicated.
        If fShown Then Exit Sub

        lblName.Text = MyName
        ' "0.00" gives two decimals, e.g. 538 becomes "538.00", with the culture's decimal
        ' separator.
        LblMaxMonthWage.Text = Format(MyConverter.GeneralProperties.LowWageWorkersMaxMonthWage, "0.00")
        LblHourlyWage.Text = Format(MyLowWageWorkerInfo.HourlyWageMaximum, "0.00")
        If MyLowWageWorkerInfo.HasMultipleHourlyWages Then
            LblHourlyWage.Text += " (versch. Std.-Löhne vorh.)"
        End If

        lblWorkingHours.Text = Format(MyLowWageWorkerInfo.WorkingHours, "0.00")
        lblCurrentMonthWage.Text = Format(MyLowWageWorkerInfo.MonthlyWage, "0.00")

        ' Excess hours are clamped at zero: 50 worked against 42.5 allowed shows 7.50, while 40
        ' against 42.5 shows 0.00.
        oWorkingHours = MyLowWageWorkerInfo.WorkingHours - MyLowWageWorkerInfo.WorkingHoursAllowed
        If oWorkingHours < 0 Then oWorkingHours = 0
        LblOverHours.Text = Format(oWorkingHours, "0.00")
        ' Same clamp for pay; a positive result also triggers the over-limit sentence below.
        oMonthlyWage = MyLowWageWorkerInfo.MonthlyWage - MyLowWageWorkerInfo.MonthlyWageAllowed
        If oMonthlyWage < 0 Then oMonthlyWage = 0
        LblOverPayment.Text = Format(oMonthlyWage, "0.00")
        LbLMaxAllowedWorkingHours.Text = Format(MyLowWageWorkerInfo.WorkingHoursAllowed, "0.00")
        lblMonthlyWageAllowed.Text = Format(MyLowWageWorkerInfo.MonthlyWageAllowed, "0.00")

        Remarks = ""
        If oMonthlyWage > 0 Then Remarks = "Der gesetzliche Höchstlohn für geringfügig beschäftigte Arbeitnehmer wurde überschritten."
        If MyLowWageWorkerInfo.NotPayableDays > 0 Then
            ' Each remark block is preceded by a blank line only when text already exists, so the
            ' label never starts with empty lines.
            If Remarks.Length > 0 Then Remarks = Remarks + vbCrLf + vbCrLf
            ' Entry and exit are compared with the store's current period, month and year.
            If (MyLowWageWorkerInfo.EntryDate.Month = MyStore.CurrentPeriodMonth And MyLowWageWorkerInfo.EntryDate.Year = MyStore.CurrentPeriodYear) And Not (MyLowWageWorkerInfo.ExitDate.Month = MyStore.CurrentPeriodMonth And MyLowWageWorkerInfo.ExitDate.Year = MyStore.CurrentPeriodYear) Then
                ' Case where only the entry falls in the current period.
                Remarks += "Der Eintritt des Mitarbeiters erfolgt am " & Format(MyLowWageWorkerInfo.EntryDate, "dd.MM.yyyy") & vbCrLf & "Deshalb können " & MyLowWageWorkerInfo.NotPayableDays.ToString & "Tage nicht für die Lohnabrechnung herangezogen werden."
            End If
            ' Case where only the exit falls in the current period.
            If Not (MyLowWageWorkerInfo.EntryDate.Month = MyStore.CurrentPeriodMonth And MyLowWageWorkerInfo.EntryDate.Year = MyStore.CurrentPeriodYear) And (MyLowWageWorkerInfo.ExitDate.Month = MyStore.CurrentPeriodMonth And MyLowWageWorkerInfo.ExitDate.Year = MyStore.CurrentPeriodYear) Then
                Remarks += "Der Austritt des Mitarbeiters erfolgt am " & Format(MyLowWageWorkerInfo.ExitDate, "dd.MM.yyyy") & vbCrLf & "Deshalb können " & MyLowWageWorkerInfo.NotPayableDays.ToString & "Tage nicht für die Lohnabrechnung herangezogen werden."
            End If
            ' Case where both dates fall in the current period; the text names both dates.
            If (MyLowWageWorkerInfo.EntryDate.Month = MyStore.CurrentPeriodMonth And MyLowWageWorkerInfo.EntryDate.Year = MyStore.CurrentPeriodYear) And (MyLowWageWorkerInfo.ExitDate.Month = MyStore.CurrentPeriodMonth And MyLowWageWorkerInfo.ExitDate.Year = MyStore.CurrentPeriodYear) Then
                Remarks += "Der Eintritt des Mitarbeiters erfolgt am " & Format(MyLowWageWorkerInfo.EntryDate, "dd.MM.yyyy") & vbCrLf & ", der Austritt des Mitarbeiters erfolgt am " & Format(MyLowWageWorkerInfo.ExitDate, "dd.MM.yyyy") & vbCrLf & "Deshalb können " & MyLowWageWorkerInfo.NotPayableDays.ToString & "Tage nicht für die Lohnabrechnung herangezogen werden."
            End If
        End If
        If MyLowWageWorkerInfo.HasMultipleHourlyWages Then
            If Remarks.Length > 0 Then Remarks = Remarks + vbCrLf + vbCrLf
            Remarks += "Die Stundenlöhne des Mitarbeiters wurden im Abrechnungsmonat mehrfach angepasst." & vbCrLf & "Das berechnete Gehalt ist deshalb nur ein Richtwert."
        End If
        ' Either positive night hours or positive holiday hours add this block; both counts are
        ' printed.
        If MyLowWageWorkerInfo.NightTimeHours > 0 Or MyLowWageWorkerInfo.HolidayHours > 0 Then
            If Remarks.Length > 0 Then Remarks = Remarks + vbCrLf + vbCrLf
            Remarks += "Es wurden Nachtstunden (" & Format(MyLowWageWorkerInfo.NightTimeHours, "0.00") & ") bzw. Feiertagstunden (" & Format(MyLowWageWorkerInfo.HolidayHours, "0.00") & ") geleistet." & vbCrLf & "Das berechnete Gehalt ist deshalb nur ein Richtwert."
        End If
        ' One closing sentence is always appended, so the remarks label is never empty.
        If MyLowWageWorkerInfo.NeedsRework Then
            If Remarks.Length > 0 Then Remarks = Remarks + vbCrLf + vbCrLf
            Remarks += "Bitte prüfen Sie die Abrechnungsdaten."
        Else
            If Remarks.Length > 0 Then Remarks = Remarks + vbCrLf + vbCrLf
            Remarks += "Die gesetzlichen Vorschriften wurden eingehalten."
        End If
        lblRemarks.Text = Remarks
        fShown = True
    End Sub
End Class
