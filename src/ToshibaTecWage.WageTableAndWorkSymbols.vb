' Builds a store's wage DataTable from its wage templates and books one P-file row's work data
' into it as wage values. CreateWageDataTable adds fixed employee columns. For each template it
' adds a main-factor column and, depending on template and store settings, second-factor,
' cost-center, cost-unit and special-export columns, recording each in the converter's
' column-mapping table. BookWorkSymbolBasedValues picks the templates for a row's work symbol and
' splits its working, public-holiday and night hours across template groups. It passes each
' booking, with a main factor converted by GetMainFactorValue, to
' BookWorkSymbolBasedWageValuesSub, which adds name, date, second factor and remarks before
' WriteWageValue. Hours that find no template are written to the conversion protocol, and the
' count of protocol entries added is returned.
Option Explicit On
Option Strict On

Imports ixnoviaUniversal

Partial Friend Class ToshibaTecWage

#Region "Properties"

#End Region

#Region "WageData"

	''' <summary>
	''' Runs only when the store number is positive; otherwise no table is built or added. The table
	''' has a fixed block of employee columns followed by generated columns per wage template. Each
	''' generated column is also recorded as a row in the converter's column-mapping table, naming
	''' its template and its role (main, second, cost center, cost unit, special export).
	''' </summary>
	Private Sub CreateWageDataTable()

		If MyStore.StoreNo > 0 Then

			Me.ClearData(True)

			Dim strTableName As String = Me.GetWageTableName()
			Dim datWage As DataTable = New DataTable(strTableName)


			Me.NeedDateColumn()
			' Row IDs start at 0 and rise by 1 per added row, e.g. the first three rows get 0, 1,
			' 2; Unique plus AllowDBNull False make this a non-null key.
			Dim ColWageDataID As DataColumn
			ColWageDataID = New DataColumn("WageDataID")
			ColWageDataID.DataType = GetType(Int32)
			ColWageDataID.AutoIncrement = True
			ColWageDataID.AutoIncrementSeed = 0
			ColWageDataID.AutoIncrementStep = 1
			ColWageDataID.Unique = True
			ColWageDataID.AllowDBNull = False
			datWage.Columns.Add(ColWageDataID)

			Dim ColStoreID As DataColumn
			ColStoreID = New DataColumn("StoreID", GetType(Int32))
			' Every new row defaults to the current store's ID, so rows added later need not set
			' it.
			ColStoreID.DefaultValue = MyStore.StoreID
			datWage.Columns.Add(ColStoreID)

			' The three employee number columns default to 0 rather than DBNull.
			datWage.Columns.Add("PersNoImport", GetType(Int32))
			datWage.Columns.Item("PersNoImport").DefaultValue = 0
			datWage.Columns.Add("AlternateMandateNo", GetType(Int32))
			datWage.Columns.Item("AlternateMandateNo").DefaultValue = 0
			datWage.Columns.Add("PersNoExport", GetType(Int32))
			datWage.Columns.Item("PersNoExport").DefaultValue = 0

			Dim ColName As DataColumn
			ColName = New DataColumn("Name", GetType(String))
			ColName.DefaultValue = ""
			datWage.Columns.Add(ColName)

			Dim ColRemarks As DataColumn
			ColRemarks = New DataColumn("Remarks", GetType(String))
			ColRemarks.DefaultValue = ""
			datWage.Columns.Add(ColRemarks)

			Dim ColNeedsRework As DataColumn
			ColNeedsRework = New DataColumn("NeedsRework", GetType(Boolean))
			ColNeedsRework.DefaultValue = False
			datWage.Columns.Add(ColNeedsRework)

			Dim ColIsLowWageWorker As DataColumn
			ColIsLowWageWorker = New DataColumn("IsLowWageWorker", GetType(Boolean))
			ColIsLowWageWorker.DefaultValue = False
			datWage.Columns.Add(ColIsLowWageWorker)


			' datGelöscht is never assigned, so it holds the default Date value (1 January of year
			' 1), which rows leaving Date unset carry. The column exists only when NeedDateColumn
			' is True.
			Dim ColDate As DataColumn
			Dim datGelöscht As Date
			If Me.NeedDateColumn Then
				ColDate = New DataColumn("Date")
				ColDate.DataType = GetType(Date)
				ColDate.DefaultValue = datGelöscht
				ColDate.DateTimeMode = DataSetDateTime.Unspecified
				datWage.Columns.Add(ColDate)
			End If

			datWage.AcceptChanges()

			' Only this store's current templates are read, ordered by LANo then BSNo, which fixes
			' the order of the generated columns. Column names are the template ID plus a role
			' suffix, e.g. template 12 yields 12Main and, with a second factor, 12Second; every
			' column of that template gets the caption BSNo/LANo.
			Using view As DataView = New DataView(MyConverter.StoresWageTemplates, "StoreID=" & MyStore.StoreID.ToString, "LANo, BSNo", DataViewRowState.CurrentRows)

				For Each drv As DataRowView In view

					Dim drTemplate As NorroDex.tabStoreWageTemplatesRow = CType(drv.Row, NorroDex.tabStoreWageTemplatesRow)

					Dim sCaption As String = drTemplate.BSNo.Trim & "/" & drTemplate.LANo.ToString.Trim

					' The main-factor column is always created, as a non-null Decimal defaulting
					' to 0; adding a column whose name is already in the table throws a
					' DuplicateNameException.
					Dim sColumnName As String = drTemplate.WageTemplateID.ToString.Trim & "Main"
					Dim ColMainFactor As DataColumn
					ColMainFactor = New DataColumn(sColumnName)
					ColMainFactor.DataType = GetType(Decimal)
					ColMainFactor.AllowDBNull = False
					ColMainFactor.DefaultValue = 0
					ColMainFactor.DateTimeMode = DataSetDateTime.UnspecifiedLocal
					ColMainFactor.Caption = sCaption
					datWage.Columns.Add(ColMainFactor)

					' Mapping rows go into the converter's shared mapping table, one per generated
					' column, with the role flag of that column set to True.
					Dim tblMappingTable As NorroDex.tabStoreWageDataTemplateColumnMappingDataTable = MyConverter.StoresWageDataTemplateColumnMappings
					Dim drNewMapping = tblMappingTable.NewtabStoreWageDataTemplateColumnMappingRow
					drNewMapping.StoreID = MyStore.StoreID
					drNewMapping.ColumnName = ColMainFactor.ColumnName
					drNewMapping.WageTemplateID = drTemplate.WageTemplateID
					drNewMapping.IsMainFactorColumn = True
					drNewMapping.IsSecondFactorColumn = False
					drNewMapping.IsCostCenterColumn = False
					drNewMapping.IsCostUnitColumn = False
					drNewMapping.IsSpecialWageExportColumn = False
					tblMappingTable.Rows.Add(drNewMapping)

					' A second-factor column exists only for templates whose SecondFactor is
					' nonzero; BookWorkSymbolBasedWageValuesSub uses the same test to decide
					' whether to pass the hourly wage as second factor.
					If drTemplate.SecondFactor <> 0 Then

						sColumnName = drTemplate.WageTemplateID.ToString.Trim & "Second"
						Dim ColSecondFactor As DataColumn
						ColSecondFactor = New DataColumn(sColumnName)
						ColSecondFactor.DataType = GetType(Decimal)
						ColSecondFactor.AllowDBNull = False
						ColSecondFactor.DefaultValue = 0
						ColSecondFactor.Caption = sCaption
						datWage.Columns.Add(ColSecondFactor)

						drNewMapping = tblMappingTable.NewtabStoreWageDataTemplateColumnMappingRow
						drNewMapping.StoreID = MyStore.StoreID
						drNewMapping.ColumnName = ColSecondFactor.ColumnName
						drNewMapping.WageTemplateID = drTemplate.WageTemplateID
						drNewMapping.IsMainFactorColumn = False
						drNewMapping.IsSecondFactorColumn = True
						drNewMapping.IsCostCenterColumn = False
						drNewMapping.IsCostUnitColumn = False
						drNewMapping.IsSpecialWageExportColumn = False
						tblMappingTable.Rows.Add(drNewMapping)

					End If

					' Cost-center and cost-unit columns come as a pair, only when the store has
					' cost centers and the template does not book without one; both are nullable
					' strings defaulting to empty.
					If Not drTemplate.BookWithoutCostcenter AndAlso MyStore.HasCostCenter Then

						sColumnName = drTemplate.WageTemplateID.ToString.Trim & "CostCenter"

						Dim ColCostCenter As DataColumn
						ColCostCenter = New DataColumn(sColumnName)
						ColCostCenter.DataType = GetType(String)
						ColCostCenter.AllowDBNull = True
						ColCostCenter.DefaultValue = ""
						ColCostCenter.Caption = sCaption
						datWage.Columns.Add(ColCostCenter)

						drNewMapping = tblMappingTable.NewtabStoreWageDataTemplateColumnMappingRow
						drNewMapping.StoreID = MyStore.StoreID
						drNewMapping.ColumnName = ColCostCenter.ColumnName
						drNewMapping.WageTemplateID = drTemplate.WageTemplateID
						drNewMapping.IsMainFactorColumn = False
						drNewMapping.IsSecondFactorColumn = False
						drNewMapping.IsCostCenterColumn = True
						drNewMapping.IsCostUnitColumn = False
						drNewMapping.IsSpecialWageExportColumn = False
						tblMappingTable.Rows.Add(drNewMapping)

						sColumnName = drTemplate.WageTemplateID.ToString.Trim & "CostUnit"

						Dim ColCostUnit As DataColumn
						ColCostUnit = New DataColumn(sColumnName)
						ColCostUnit.DataType = GetType(String)
						ColCostUnit.AllowDBNull = True
						ColCostUnit.DefaultValue = ""
						ColCostUnit.Caption = sCaption
						datWage.Columns.Add(ColCostUnit)

						drNewMapping = tblMappingTable.NewtabStoreWageDataTemplateColumnMappingRow
						drNewMapping.StoreID = MyStore.StoreID
						drNewMapping.ColumnName = ColCostUnit.ColumnName
						drNewMapping.WageTemplateID = drTemplate.WageTemplateID
						drNewMapping.IsMainFactorColumn = False
						drNewMapping.IsSecondFactorColumn = False
						drNewMapping.IsCostCenterColumn = False
						drNewMapping.IsCostUnitColumn = True
						drNewMapping.IsSpecialWageExportColumn = False
						tblMappingTable.Rows.Add(drNewMapping)

					End If

					' Templates flagged for special wage export get a non-null Boolean column
					' defaulting to False.
					If drTemplate.SpecialWageExport Then

						sColumnName = drTemplate.WageTemplateID.ToString.Trim & "SpecialWageExport"
						Dim ColSpecialWageExport As DataColumn
						ColSpecialWageExport = New DataColumn(sColumnName)
						ColSpecialWageExport.DataType = GetType(Boolean)
						ColSpecialWageExport.AllowDBNull = False
						ColSpecialWageExport.DefaultValue = False
						ColSpecialWageExport.DateTimeMode = DataSetDateTime.UnspecifiedLocal
						ColSpecialWageExport.Caption = sCaption
						datWage.Columns.Add(ColSpecialWageExport)

						drNewMapping = tblMappingTable.NewtabStoreWageDataTemplateColumnMappingRow
						drNewMapping.StoreID = MyStore.StoreID
						drNewMapping.ColumnName = ColSpecialWageExport.ColumnName
						drNewMapping.WageTemplateID = drTemplate.WageTemplateID
						drNewMapping.IsMainFactorColumn = False
						drNewMapping.IsSecondFactorColumn = False
						drNewMapping.IsSpecialWageExportColumn = True
						tblMappingTable.Rows.Add(drNewMapping)

					End If

				Next

			End Using

			' The finished table is committed and added to the converter's wage DataSet; adding a
			' table whose name is already in that DataSet throws a DuplicateNameException.
			datWage.AcceptChanges()

			MyConverter.WageDataSet.Tables.Add(datWage)
			MyConverter.WageDataSet.AcceptChanges()

		End If

	End Sub

	''' <summary>
	''' Books one wage value for one template and P-file row. MainFactor arrives already converted
	''' by GetMainFactorValue; this method adds name, date, second factor, remarks and the
	''' entry/exit flag, then calls WriteWageValue. It throws before writing anything on a missing
	''' hourly wage or, without BookAlways, on a booking outside the employment span.
	''' </summary>
	Private Sub BookWorkSymbolBasedWageValuesSub(ByVal AlternateMandateNo As Integer, _
	   ByVal PersNoExport As Integer, ByVal CoworkerModeOfEmploymentID As Integer, _
	   ByVal drPFile As NorroDex.tabStore_P_FileRow, ByVal MainFactor As Double, _
	   ByVal drTemplate As NorroDex.tabStoreWageTemplatesRow, ByVal BookAlways As Boolean)

		' NullDate keeps the default Date value and stands for an unset date in every comparison
		' below.
		Dim NullDate As Date
		Dim datEntryDate As Date
		Dim dblSecondFactor As Double = 0
		Dim strName As String = ""
		Dim strRemarks As String = ""

		' The name becomes "Name, FirstName", or just the trimmed name when the first name is
		' blank.
		strName = drPFile.Name.Trim
		If drPFile.FirstName.Trim.Length > 0 Then strName += ", " & drPFile.FirstName

		' The entry date prefers FromDate and falls back to Bookingdate when FromDate is unset.
		If Date.Compare(drPFile.FromDate, NullDate) <> 0 Then
			datEntryDate = drPFile.FromDate
		Else
			datEntryDate = drPFile.Bookingdate
		End If

		Dim DateColumnValue As Date
		' Templates that need no date get the unset date, the same value as the Date column
		' default.
		If drTemplate.NeedDate() Then
			DateColumnValue = datEntryDate
		Else
			DateColumnValue = NullDate
		End If

		dblSecondFactor = 0
		' For a second-factor template the hourly wage becomes the second factor; a wage below 2,
		' including 0, throws, e.g. 1.50 throws while 12.00 is booked.
		If drTemplate.SecondFactor <> 0 Then
			dblSecondFactor = CDbl(drPFile.HourlyWage)
			If dblSecondFactor < 2 Then Throw New HourlyWageNotFoundException
		End If

		' Outside the employment span (an unset exit date ends none), BookAlways logs message 506
		' and still writes the value. Otherwise the exception is thrown before anything is written.
		If Date.Compare(drPFile.Bookingdate, drPFile.ExitDate) > 0 And drPFile.ExitDate <> NullDate _
		  Or Date.Compare(drPFile.Bookingdate, drPFile.EntryDate) < 0 Then
			If BookAlways Then
				Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, _
				   drPFile.P_FileID, Nothing, 506, MyConverter.Messenger.Message(506).Text(Me.WorkDataToString _
				   (drPFile, CoworkerModeOfEmploymentID)))
			Else
				Throw New CoworkerExitedException
			End If
		End If

		' Entry and exit are flagged when their month and year equal the store's current period;
		' both can apply in one period, giving both remarks.
		Dim blnEntryExit As Boolean = False
		If drPFile.EntryDate.Month = MyStore.CurrentPeriodMonth _
		  And drPFile.EntryDate.Year = MyStore.CurrentPeriodYear Then
			blnEntryExit = True
			strRemarks += " Eintritt"
		End If
		If drPFile.ExitDate.Month = MyStore.CurrentPeriodMonth _
		  And drPFile.ExitDate.Year = MyStore.CurrentPeriodYear Then
			blnEntryExit = True
			strRemarks += " Austritt"
		End If

		' Trim removes the leading space each append adds, e.g. " Eintritt" becomes "Eintritt".
		strRemarks = strRemarks.Trim

		' Cost center and cost unit are taken from the template through GetCurrentCostCenter and
		' GetCurrentCostUnit; template ID, special-export flag and date need are passed along with
		' the values.
		WriteWageValue(drPFile.StaffNumber, AlternateMandateNo, PersNoExport, _
		   strName, DateColumnValue, MainFactor, dblSecondFactor, _
		   Me.GetCurrentCostCenter(drTemplate), Me.GetCurrentCostUnit(drTemplate), _
		   strRemarks, blnEntryExit, drTemplate.WageTemplateID, _
		   drTemplate.SpecialWageExport, drTemplate.NeedDate)

	End Sub

	''' <summary>
	''' Turns a raw work value into the template's main factor. Converting hours to days or days to
	''' hours needs target hours above 0.5, otherwise it throws. Example: 6 hours with 8 target
	''' hours and ChangeHoursToDays gives 0.75; 1 day with ChangeDaysToHours gives 8; ChangeSign
	''' then negates either result. With both flags set the value is divided, then multiplied, each
	''' step rounded.
	''' </summary>
	Private Function GetMainFactorValue(ByVal drTemplate As NorroDex.tabStoreWageTemplatesRow, _
	  ByVal WorkDataValue As Double, ByVal TargetHours As Double) As Double

		GetMainFactorValue = WorkDataValue

		If drTemplate.ChangeHoursToDays Or drTemplate.ChangeDaysToHours Then
			If TargetHours <= 0.5 Then Throw New TaregtHoursNotFoundException
		End If

		If drTemplate.ChangeHoursToDays Then
			' Math.Round to two decimals rounds a midpoint to the even digit.
			GetMainFactorValue = Math.Round(GetMainFactorValue / TargetHours, 2)
		End If
		If drTemplate.ChangeDaysToHours Then
			GetMainFactorValue = Math.Round(GetMainFactorValue * TargetHours, 2)
		End If

		If drTemplate.ChangeSign Then GetMainFactorValue *= -1

	End Function

	''' <summary>
	''' bucht werte für LA-nummer wenn A/FG/feiertag
	''' </summary>
	Private Function BookWorkSymbolBasedValues(ByVal AlternateMandateNo As Integer, _
	  ByVal PersNoExport As Integer, ByVal EntryDate As Date, ByVal BookAlways As Boolean, _
	  ByVal CoworkerModeOfEmploymentID As Integer, ByVal drPFile As NorroDex.tabStore_P_FileRow) As Integer

		' Returns the number of conversion-protocol entries added for this P-file row, 0 when
		' everything was booked. Full-day symbols book one day per matching template. Symbol A and
		' the two holiday symbols split working, public-holiday and night hours into separate
		' template groups. Any other symbol books only working hours and reports night and holiday
		' hours.
		BookWorkSymbolBasedValues = 0

		Dim strProtokollMessage1 As String = ""
		Dim blnFZLADone As Boolean = False
		' blnTemplateFound starts False; later template groups reset and set it, so the final
		' check sees the outcome of the last group searched.
		Dim blnTemplateFound As Boolean
		Dim blnHolidayEntered As Boolean = False
		' Stays True unless no template matches the row's symbol; when False nothing is booked and
		' message 176 is logged at the end.
		Dim blnAFGAdvancedSettingsActive As Boolean = True

		Dim strPFileFieldShortNameRoot As String
		Dim WageTemplates As List(Of NorroDex.tabStoreWageTemplatesRow)
		Dim drpF As NorroDex.tab_P_FileFieldsRow
		Dim matchingTemplates As List(Of NorroDex.tabStoreWageTemplatesRow)

		'AFG Advanced Settings für die Bedingung prüfen
		strPFileFieldShortNameRoot = Me.Get_P_FileFieldShortNameRoot(drPFile.AN_Worksymbol)
		' With SetFeastHoursAlwaysToF, any row carrying public-holiday hours is treated as the
		' advanced holiday symbol, whatever its own work symbol.
		If MyConverter.GeneralProperties.SetFeastHoursAlwaysToF _
		  AndAlso drPFile.PublicHolidayHours <> 0 Then
			strPFileFieldShortNameRoot = Me.Get_P_FileFieldShortNameRoot(P_FileFieldDescrWorkHolidayAdv)
		End If

		drpF = Me.Get_P_FileField(strPFileFieldShortNameRoot)
		WageTemplates = Me.GetWageTemplates(strPFileFieldShortNameRoot)

		' Template finden
		matchingTemplates = Me.GetTemplatesMatching(PersNoExport, _
		 CoworkerModeOfEmploymentID, EntryDate, CDbl(drPFile.HourlyWage), strPFileFieldShortNameRoot, WageTemplates)

		' wenn Templates gefunden wurden
		If Not matchingTemplates Is Nothing AndAlso matchingTemplates.Count > 0 Then
			blnTemplateFound = True
		Else
			blnAFGAdvancedSettingsActive = False
		End If

		' ganzer tag
		If blnAFGAdvancedSettingsActive Then
			' Full-day templates book a main factor of 1 (one day) per template. Target hours of
			' 0.5 or less are replaced by the coworker's target hours for FromDate, e.g. 0 becomes
			' a coworker value of 8, so ChangeDaysToHours books 8.
			If drpF.IsFullDay Then
				For Each drTemplate As NorroDex.tabStoreWageTemplatesRow In matchingTemplates

					Dim dblHours As Double = CDbl(drPFile.TargetHours)
					If dblHours <= 0.5 Then
						dblHours = MyCoworker.GetTargetHours(drPFile.FromDate)
					End If

					Dim dblMainFactorValue As Double = GetMainFactorValue(drTemplate, 1, dblHours)

					Me.BookWorkSymbolBasedWageValuesSub(AlternateMandateNo, _
					PersNoExport, CoworkerModeOfEmploymentID, drPFile, dblMainFactorValue, _
						drTemplate, BookAlways)
					' Incremented once per template, so two matching templates add 2 for one row.
					drPFile.DaysBookedCounter += 1

				Next
			End If
		End If

		' Normal-, Nacht- und Feiertagstunden
		If blnAFGAdvancedSettingsActive AndAlso Not drpF.IsFullDay Then

			' A non-full-day row with no working, night or holiday hours is only logged;
			' blnHolidayEntered then skips all booking and the missing-template message.
			If drPFile.WorkingHours = 0 And drPFile.NightTimeHours = 0 _
			  And drPFile.PublicHolidayHours = 0 Then
				' empty row check
				' blieb es leer, also nicht bearbeiten aber counter hochzählen
				blnHolidayEntered = True
				Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, drPFile.P_FileID, _
				  Nothing, 502486, MyConverter.Messenger.Message(502486).Text(MyStore.ToshibaTec.Wage.WorkDataToString(drPFile, CoworkerModeOfEmploymentID)))
				BookWorkSymbolBasedValues += 1
			End If

			If Not blnHolidayEntered Then

				' Symbols other than A and the two holiday symbols book only working hours, with
				' the templates matched for the symbol; TargetHours is passed without fallback, so
				' a conversion throws when it is 0.5 or less.
				If strPFileFieldShortNameRoot _
				  <> P_FileFieldDescrWorkHolidayAdv _
				  And strPFileFieldShortNameRoot _
				  <> "A" _
				  And strPFileFieldShortNameRoot _
				  <> P_FileFieldDescrWorkHoliday Then


					If drPFile.WorkingHours <> 0 Then

						blnFZLADone = False

						Dim dblHours As Double

						For Each drTemplate In matchingTemplates
							blnTemplateFound = True
							dblHours = GetMainFactorValue(drTemplate, CDbl(drPFile.WorkingHours), _
									CDbl(drPFile.TargetHours))
							Me.BookWorkSymbolBasedWageValuesSub(AlternateMandateNo, PersNoExport, _
							CoworkerModeOfEmploymentID, drPFile, dblHours, drTemplate, BookAlways)

							drPFile.WorkingHoursBookedCounter += 1
						Next
					End If

					' alle Zusatzstunden
					Dim strProtokollMessage As String = ""
					' Night and holiday hours are not booked for these symbols; both are gathered
					' into one protocol entry, e.g. "1.50 Nachtstunden und 2.00 Feiertagstunden".
					If drPFile.NightTimeHours <> 0 Then strProtokollMessage = _
						  Format(drPFile.NightTimeHours, "0.00") & " Nachtstunden"
					If drPFile.PublicHolidayHours <> 0 Then
						If strProtokollMessage <> "" Then strProtokollMessage += " und "
						strProtokollMessage += Format(drPFile.PublicHolidayHours, "0.00") & " Feiertagstunden"
					End If
					If strProtokollMessage <> "" Then

						strProtokollMessage = MyConverter.Messenger.Message(502456).Text _
						   (Me.Get_P_FileFieldName(strPFileFieldShortNameRoot), strProtokollMessage, _
						   Me.WorkDataToString(drPFile, CoworkerModeOfEmploymentID))
						Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, drPFile.P_FileID, _
							   Nothing, 502456, strProtokollMessage)
						BookWorkSymbolBasedValues += 1
					End If


				End If

				' Symbol A and the holiday symbols book working, public-holiday and night hours
				' against separate template groups, each matched anew for the row's mode of
				' employment, entry date and hourly wage.
				If strPFileFieldShortNameRoot = "A" _
				  Or strPFileFieldShortNameRoot _
				  = P_FileFieldDescrWorkHolidayAdv _
				  Or strPFileFieldShortNameRoot _
				  = P_FileFieldDescrWorkHoliday Then

					' normal stunden
					Dim blnNormalStundenBooked As Boolean = True
					Dim blnHolidayDoneByFGLA As Boolean = False
					Dim blnPublicHolidayHoursBooked As Boolean = False

					'Spezialbehandlung Arbeitsstunden am Feiertag
					If drPFile.IsPublicHoliday And drPFile.WorkingHours <> 0 Then
						WageTemplates = Me.GetWageTemplates(P_FileFieldDescrWorkHolidayNormal)

						If WageTemplates IsNot Nothing AndAlso WageTemplates.Count > 0 Then
							Dim dblHoursToBook As Double = 0
							If drPFile.PublicHolidayHours = 0 Then
								' es ist nur ein F am Feiertag, also auch Feiertagsbehandlung buchen
								dblHoursToBook = CDbl(drPFile.WorkingHours)
								blnNormalStundenBooked = False
								blnHolidayDoneByFGLA = False
							Else
								' Es ist F und Stunden am Feiertag, nur die Feiertagsstunden anteilig buchen
								dblHoursToBook = CDbl(drPFile.PublicHolidayHours)
								blnNormalStundenBooked = True
								blnHolidayDoneByFGLA = True
							End If
							matchingTemplates = Me.GetTemplatesMatching(PersNoExport, CoworkerModeOfEmploymentID, _
							EntryDate, CDbl(drPFile.HourlyWage), P_FileFieldDescrWorkHolidayNormal, WageTemplates)

							blnTemplateFound = False
							For Each drTemplate In matchingTemplates
								blnTemplateFound = True
								If drPFile.PublicHolidayHours <> 0 Then blnPublicHolidayHoursBooked = True

								Dim dblMappedValue As Double = GetMainFactorValue(drTemplate, _
								dblHoursToBook, CDbl(drPFile.TargetHours))
								Me.BookWorkSymbolBasedWageValuesSub(AlternateMandateNo, _
							   PersNoExport, CoworkerModeOfEmploymentID, drPFile, _
								dblMappedValue, drTemplate, BookAlways)
								drPFile.WorkingHoursBookedCounter += 1
							Next

							' When no holiday-normal template matches, the flags are reset so the
							' full working hours are booked under A instead.
							If Not blnTemplateFound Then
								blnNormalStundenBooked = True
								blnHolidayDoneByFGLA = False
							End If

						End If
					End If


					' blnFZLADone records whether any A template booked; if none did, the working
					' hours go into the summary message.
					If drPFile.WorkingHours <> 0 _
					  And blnNormalStundenBooked Then

						Dim dblHoursToBook = CDbl(drPFile.WorkingHours)
						If blnHolidayDoneByFGLA Then
							dblHoursToBook -= CDbl(drPFile.PublicHolidayHours)
						End If

						WageTemplates = Me.GetWageTemplates("A")
						blnFZLADone = False
						matchingTemplates = Me.GetTemplatesMatching(PersNoExport, CoworkerModeOfEmploymentID, _
						EntryDate, CDbl(drPFile.HourlyWage), "A", WageTemplates)
						blnTemplateFound = False
						For Each drTemplate In matchingTemplates
							blnTemplateFound = True
							blnFZLADone = True

							Dim dblMappedValue As Double = GetMainFactorValue(drTemplate, _
							dblHoursToBook, CDbl(drPFile.TargetHours))
							Me.BookWorkSymbolBasedWageValuesSub(AlternateMandateNo, _
						 PersNoExport, CoworkerModeOfEmploymentID, drPFile, _
							dblMappedValue, drTemplate, BookAlways)
							drPFile.WorkingHoursBookedCounter += 1
						Next

						If Not blnFZLADone Then
							strProtokollMessage1 = "Normalstunden   :" & _
							 Format(drPFile.WorkingHours, "0.00")
						End If

					End If

					' Holiday symbols book their public-holiday hours with templates of the symbol
					' itself, incrementing PublicHolidayHoursBookedCounter per template.
					If (strPFileFieldShortNameRoot _
					  = P_FileFieldDescrWorkHolidayAdv _
					  Or strPFileFieldShortNameRoot _
					  = P_FileFieldDescrWorkHoliday) _
					  And drPFile.PublicHolidayHours <> 0 Then

						WageTemplates = Me.GetWageTemplates(strPFileFieldShortNameRoot)
						matchingTemplates = Me.GetTemplatesMatching(PersNoExport, _
						 CoworkerModeOfEmploymentID, EntryDate, CDbl(drPFile.HourlyWage), _
						 strPFileFieldShortNameRoot, WageTemplates)

						blnTemplateFound = False
						For Each drTemplate In matchingTemplates
							blnTemplateFound = True
							blnPublicHolidayHoursBooked = True

							Dim dblMappedValue As Double = GetMainFactorValue(drTemplate, _
							CDbl(drPFile.PublicHolidayHours), CDbl(drPFile.TargetHours))
							Me.BookWorkSymbolBasedWageValuesSub(AlternateMandateNo, _
						 PersNoExport, CoworkerModeOfEmploymentID, drPFile, _
							dblMappedValue, drTemplate, BookAlways)
							drPFile.PublicHolidayHoursBookedCounter += 1
						Next

					End If


					' Holiday hours booked neither via holiday-normal nor via the symbol's own
					' templates join the summary, one line per hour kind separated by line breaks.
					If drPFile.PublicHolidayHours <> 0 And Not blnPublicHolidayHoursBooked Then
						If strProtokollMessage1 <> "" Then
							strProtokollMessage1 += vbCrLf
						End If
						strProtokollMessage1 += "Feiertagstunden :" & _
						 Format(drPFile.PublicHolidayHours, "0.00")
					End If

					If drPFile.NightTimeHours <> 0 Then


						Dim blnPayNightTime As Boolean = True
						' Night hours on a public holiday are paid only when PayNightOnHoliday is
						' set; otherwise they are logged with message 502467 instead of booked.
						If Not Me.WageProperties.PayNightOnHoliday And drPFile.IsPublicHoliday Then
							blnPayNightTime = False
						End If
						If blnPayNightTime Then

							WageTemplates = Me.GetWageTemplates(P_FileFieldDescrWorkNight)
							blnFZLADone = False
							matchingTemplates = Me.GetTemplatesMatching(PersNoExport, _
							 CoworkerModeOfEmploymentID, EntryDate, CDbl(drPFile.HourlyWage), _
							 P_FileFieldDescrWorkNight, WageTemplates)

							blnTemplateFound = False
							For Each drTemplate In matchingTemplates

								blnTemplateFound = True
								blnFZLADone = True

								Dim dblMappedValue As Double = GetMainFactorValue(drTemplate, _
								CDbl(drPFile.NightTimeHours), CDbl(drPFile.TargetHours))
								Me.BookWorkSymbolBasedWageValuesSub(AlternateMandateNo, _
							PersNoExport, CoworkerModeOfEmploymentID, drPFile, _
							dblMappedValue, drTemplate, BookAlways)
								drPFile.NightHoursBookedCounter += 1
							Next

							If Not blnFZLADone Then
								If strProtokollMessage1 <> "" Then
									strProtokollMessage1 += vbCrLf
								End If
								strProtokollMessage1 += "Nachtstunden    :" & _
								 Format(drPFile.NightTimeHours, "0.00")
							End If
						Else

							' Fehlermeldung aufnehmen
							Dim strProtokollMessage As String = "Nachtstunden    :" & _
							  Format(drPFile.NightTimeHours, "0.00")
							strProtokollMessage = MyConverter.Messenger.Message(502467).Text(strProtokollMessage, _
							  Me.WorkDataToString(drPFile, CoworkerModeOfEmploymentID))
							Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, drPFile.P_FileID, _
							  Nothing, 502467, strProtokollMessage)
							BookWorkSymbolBasedValues += 1

						End If

					End If

				End If

			End If

		End If

		' Without a matching template in the last group searched, message 176 replaces the
		' summary; otherwise the collected unbooked-hours lines, if any, form one 502457 entry.
		If Not blnTemplateFound And Not blnHolidayEntered Then
			strProtokollMessage1 = MyConverter.Messenger.Message(176).Text _
			  (MyStore.ToshibaTec.Wage.WorkDataToString(drPFile, CoworkerModeOfEmploymentID))
			Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, drPFile.P_FileID, _
			  Nothing, 176, strProtokollMessage1)
			BookWorkSymbolBasedValues += 1
		Else
			If strProtokollMessage1 <> "" Then
				strProtokollMessage1 = MyConverter.Messenger.Message(502457).Text(strProtokollMessage1, _
				Me.WorkDataToString(drPFile, CoworkerModeOfEmploymentID))
				Me.Add_P_FileConversionProtocolEntry(Me.GetWageTableName, drPFile.P_FileID, _
				 Nothing, 502457, strProtokollMessage1)
				BookWorkSymbolBasedValues += 1
			End If
		End If

		' Commits the counter changes made on the P-file row, so its row state returns to
		' Unchanged.
		drPFile.AcceptChanges()

	End Function

#End Region

End Class
