' Holds the program's main data. An xmlDBManager loads the main XML file into one NorroDex
' dataset; it is handed CreateDataBase to seed a new database and UpdateDataBase to step an older
' one up to BKDataBaseVersionRequired. Three side datasets are read from, and written to, the same
' folder. Init is the entry point: it loads the data, aligns the stored stores with the licence in
' SyncStores, raises ConverterInitialized and then selects the lowest-numbered store in the single
' shared Store object. Messenger must be set before Init, because the error paths show messages
' through it, and SaveDataBase writes only after a successful load or creation.
Imports GarriZa.CashAccountingDataSet
Imports GarriZa.NorroDex
Imports System.Resources

Imports System.IO
Imports ixnoviaUniversal
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

''' <summary>
''' Almost every table property below returns a live table of the one MyNorroDex instance rather
''' than a copy, so edits made through them are what SaveDataBase later writes. VATTypes and
''' GetAccountingExportFormats differ: they build a new view or table on each call.
''' </summary>
Friend Class Converter
#Region " Classes for PRIROLOR-Update. "
	Friend Class ConverterUpdateFailedException
		Inherits ApplicationException

	End Class

#End Region


#Region " Classes "
	''' <summary>
	''' Thrown by UpdateDataBase when the chain of update steps cannot bring the stored version to
	''' the required one. The message text is built by the caller and passed through unchanged to
	''' ApplicationException.
	''' </summary>
	Friend Class ConverterInvalidDatabaseVersionException
		Inherits ApplicationException

		''' <summary>
		''' The only constructor, so callers must always supply a message.
		''' </summary>
		Public Sub New(ByVal Message As String)
			MyBase.New(Message)
		End Sub
	End Class

#End Region

#Region " Members. "
#Region " Constants "
	''' <summary>
	''' Passed to the manager only when no ini file sits beside the executable; LoadDataBase blanks
	''' it otherwise.
	''' </summary>
	Friend Const BKConverterRegistryPath As String = "Software\ixnovia\GarriZa\Settings"

	''' <summary>
	''' Main database file name given to the manager; the manager's DataPath then becomes the folder
	''' for the three side files below.
	''' </summary>
	Friend Const BKConverterBaseName As String = "GarriZaData.XML"
	''' <summary>
	''' Passed to the manager as its lock file; with ThrowExceptionWhenLocked set to False in
	''' LoadDataBase, a locked database does not raise an exception from Load.
	''' </summary>
	Friend Const BKConverterLockFileName As String = "GarriZaLock.XML" ' Lock-File for single thread operation.
	''' <summary>
	''' Set as the manager's backup file name just before AutoBackUp, and only when the general
	''' options ask for automatic backups.
	''' </summary>
	Friend Const BKConverterAutoBackupBaseName As String = "GarriZaData_SIC.XML"
	''' <summary>
	''' Its presence in the application folder decides where the manager reads its settings: the ini
	''' path is used and the registry path is blanked.
	''' </summary>
	Friend Const BKXMLDBIniFileName As String = "GarriZaXMLDB.ini"

	''' <summary>
	''' Written into tabDataBaseVersion by CreateDataBase and set as the result of the last step in
	''' UpdateDataBase. Worked case: if this becomes "21.1.1" with no new step added, a database at
	''' "20.9.1" enters UpdateDataBase, matches no step, and the version exception is thrown.
	''' </summary>
	Friend Const BKDataBaseVersionRequired As String = "20.9.1" 'DO NOT CHANGE without an update of the database!
	''' <summary>
	''' Side file names; LoadDataBase and SaveDataBase join each with DataBasePath and a backslash.
	''' </summary>
	Friend Const BKWageBaseName As String = "BKWageDataBase.XML"

	Friend Const BKCashAccountingBaseName As String = "BKCashAccountingDataBase.XML"
	Friend Const ZalbeViaAccountingBaseName As String = "ZalbeViaAccountingDataBase.XML"

	''' <summary>
	''' Returned unchanged by ImperatorPasssword.
	''' </summary>
	Private Const MyImperatorPassword As String = "<IMPERATOR_PASSWORD>"

	''' <summary>
	''' Same text as AccSystemNone; both become the name of the row with ID 0 in their lookup
	''' tables, and GetAccountingExportFormats reuses AccSystemNone as the description for format
	''' None.
	''' </summary>
	Friend Const WagesystemNone As String = "<Kein>"
	''' <summary>
	''' These names are stored as rows in tabWageSystems. WageSystemNoCircleLowerBound and
	''' WageSystemNoCircleUpperBound compare the looked-up name against these constants, so a stored
	''' name that differs from the constant is treated as unsupported.
	''' </summary>
	Friend Const WageSystemSBS As String = "SBS-Windows-Lohn"
	Friend Const WageSystemDatevLodas As String = "Datev Lodas"
	Friend Const WageSystemDatevLG As String = "Datev Lohn & Gehalt"
	Friend Const WageSystemAddison As String = "Addison"
	Friend Const WageSystemSageOfficeLine As String = "Sage Office Line"

	''' <summary>
	''' The names are stored in tabAccountingSystems under IDs 0, 1, 2 and 4, matching
	''' AccountingSystemIDs; ChangeAccountingSytem compares the looked-up name against one of these
	''' constants.
	''' </summary>
	Friend Const AccSystemNone As String = "<Kein>"
	Friend Const AccSystemSBS As String = "SBW-Rewe 32"
	Friend Const AccSystemDatev As String = "Datev Kanzlei-Rewe"
	Friend Const AccSystemSageOfficeLine As String = "Sage Office Line"

#End Region

#Region " Enums "
	''' <summary>
	''' Values 0 to 2 equal the first three VATTypeIDs that CreateDataBase seeds; the seeded rows 3
	''' and 4 have no member here.
	''' </summary>
	Friend Enum VATTypeID
		NoVATID = 0
		RedVATID = 1
		FullVatID = 2
	End Enum
	''' <summary>
	''' Only declared here; the seeded general options hold separate flags for the last imported
	''' store data and the last imported ZalbeVia data.
	''' </summary>
	Friend Enum ImportDataTypes
		StoreData = 1
		ZalbeViaData = 2
	End Enum
	''' <summary>
	''' Values match the IDs of the three rows CreateDataBase writes to tabAccountingValueTypes.
	''' </summary>
	Friend Enum AccountingValueTypeIDs
		All = 0
		MerchValueOnly = 1
		NoMerchValueOnly = 2
	End Enum
	''' <summary>
	''' The values skip 3, so 4 is the next ID; the rows in CreateDataBase and the Select in
	''' GetAccountingExportFormats use the same IDs 0, 1, 2 and 4.
	''' </summary>
	Friend Enum AccountingSystemIDs
		None = 0
		AccSystemSBS = 1
		AccSystemDatev = 2
		AccSystemSageOfficeLine = 4
	End Enum
	''' <summary>
	''' ImportMode keeps one of these only in memory, while LastImportMode stores it in the general
	''' options row; new databases and new store logs start with SingleCall.
	''' </summary>
	Friend Enum ImportModes
		GlobalCall = 1
		SingleCall = 2
	End Enum
	''' <summary>
	''' None is -1 so it can never collide with a real format; CreateDataBase stores it as the
	''' initial AccountingExportFormatID.
	''' </summary>
	Friend Enum AccountingExportFormatIDs
		None = -1
		DatevCSV = 1
		DatevPV = 2
		SBSRewe = 10
		SageOfficeLine = 20
	End Enum
	''' <summary>
	''' Only declared in this file.
	''' </summary>
	Friend Enum AccountingDataTypes
		CashData = 0
		ZalbeViaData = 1
	End Enum
#End Region

#Region " Events "
	Friend Delegate Sub ConverterClosingEventHandler()
	''' <summary>
	''' Raised at the end of Close, whether or not the file was closed.
	''' </summary>
	Friend Event ConverterClosing As ConverterClosingEventHandler
	Friend Delegate Sub ConverterSavingEventHandler()
	''' <summary>
	''' Raised by SaveDataBase before any file is written, so a handler can still change data and
	''' have the change saved.
	''' </summary>
	Friend Event ConverterSaving As ConverterSavingEventHandler
	Friend Delegate Sub ConverterSavedEventHandler()
	''' <summary>
	''' Raised after the main file and all three side files have been written.
	''' </summary>
	Friend Event ConverterSaved As ConverterSavedEventHandler
	Friend Delegate Sub ConverterInitializedEventHandler()
	''' <summary>
	''' Raised by Init only after loading and SyncStores have both succeeded, and before the first
	''' store is selected.
	''' </summary>
	Friend Event ConverterInitialized As ConverterInitializedEventHandler
	Friend Delegate Sub DataBaseCreatedEventHandler()
	''' <summary>
	''' Raised as the last step of CreateDataBase, after the new dataset is committed and marked as
	''' loaded.
	''' </summary>
	Friend Event DataBaseCreated As DataBaseCreatedEventHandler
#End Region

#Region " ""StoresDataTypes"" "
	''' <summary>
	''' Stored as the names of tabDataSupportTypes rows 0 and 1; ID 0 (this SFTP entry) is the
	''' default DataSupportTypeID of a new database.
	''' </summary>
	Friend DataSupportTypeSFTP As String = "SFTP"
	Friend DataSupportTypeManual As String = "Manuell"
#End Region

	Friend WithEvents MyParentForm As System.Windows.Forms.Form = Nothing

	''' <summary>
	''' One Store object serves every store: SelectStore switches which store it represents.
	''' SyncStores, the Change methods and Init all reselect it, so after those calls the selected
	''' store is whichever one they selected last.
	''' </summary>
	Friend WithEvents MyCurrentStore As New Store

	Private MyNorroDex As New NorroDex
	Private MyWageDataSet As New WageDataSet
	Private MyCashAccountingDataSet As New CashAccountingDataSet
	Private MyZalbeViaAccountingDataSet As New ZalbeViaAccountingDataSet
	Private MyMessenger As Messenger
	Private MyLicence As Licence

	''' <summary>
	''' Created lazily on the first LoadDataBase and kept for later calls; Close disposes it, and
	''' DataBasePath and SaveDataBase read through it.
	''' </summary>
	Private MyXmlManager As xmlDBManager = Nothing

	Private fDataBaseCreated As Boolean = False
	''' <summary>
	''' Set to True only by Init after SyncStores succeeds, and by CreateDataBase. SaveDataBase
	''' writes nothing while this is False.
	''' </summary>
	Private fLoadedSucessfully As Boolean = False
	Private fSuppresExitErrorMessage As Boolean = False
	''' <summary>
	''' Held only in memory and not saved; see LastImportMode for the stored counterpart.
	''' </summary>
	Private MyCurrentImportMode As Converter.ImportModes
#End Region

	Friend Sub New()
		' Assigning Nothing to an enum field gives 0, a value neither ImportModes member has, so
		' ImportMode reads 0 until it is set.
		MyCurrentImportMode = Nothing
	End Sub

	''' <summary>
	''' Closes the database file only when a manager exists, is writable and has not been deleted.
	''' In every other case the file is left alone. ConverterClosing is still raised in all cases,
	''' so handlers run even when nothing was opened.
	''' </summary>
	Friend Sub Close()
		Dim CloseFile As Boolean = True

		If MyXmlManager Is Nothing Then
			CloseFile = False
		End If
		If CloseFile Then
			If MyXmlManager.IsReadonly Then
				CloseFile = False
			End If
		End If
		If CloseFile Then
			If MyXmlManager.IsDeleted Then
				CloseFile = False
			End If
		End If

		' Close comes before Dispose; the manager is not set back to Nothing, so no later call
		' should use it.
		If CloseFile Then
			MyXmlManager.Close()
			MyXmlManager.Dispose()
		End If
		RaiseEvent ConverterClosing()
	End Sub

	''' <summary>
	''' Returns False, after showing a message, when syncing or selecting the first store fails.
	''' Exceptions thrown while loading are not caught here and reach the caller.
	''' </summary>
	Friend Function Init(ByVal value As Licence) As Boolean
		Dim fRet As Boolean = True

		Me.fLoadedSucessfully = False
		' The Store needs its back-reference before SyncStores runs, because SyncStores selects
		' and deletes stores through Me.Store.
		Me.MyCurrentStore.Converter = Me
		' Stored before loading because SyncStores, GetStoreInfo and the Licence property all read
		' it.
		MyLicence = value

		' LoadDataBase as shown always returns True, so this branch depends on it throwing rather
		' than on its return value.
		If Not (LoadDataBase()) Then
			fRet = False
		End If

		If fRet Then
			Try
				' Any exception from SyncStores, including the one raised when a store outside the
				' licence cannot be selected, ends up as message 13. In that case
				' fLoadedSucessfully stays False, so SaveDataBase writes nothing.
				SyncStores(MyNorroDex, MyLicence)
				fLoadedSucessfully = True
			Catch ex As Exception
				Me.MyMessenger.Message(13).Show()
				fRet = False
			End Try
		End If

		If fRet Then
			RaiseEvent ConverterInitialized()
		End If


		If fRet Then
			Try
				Dim StoresCount As Integer = Me.Stores.Length
				' Stores is sorted by StoreNo, so the lowest number is selected first. With an
				' empty store table the array has length 0, Stores(0) throws, and message 419
				' shows the text and stack trace.
				MyCurrentStore.SelectStore(Me.Stores(0))
			Catch CanNotSelectFirstStoreException As Exception
				fRet = False
				Me.MyMessenger.Message(419).Show(CanNotSelectFirstStoreException.Message & ControlChars.NewLine & CanNotSelectFirstStoreException.StackTrace)
			End Try
		End If


		Return fRet
	End Function

	''' <summary>
	''' Creates the manager on the first call, loads the main file, runs the optional automatic
	''' backup and then reads the three side files. A manager from an earlier call is reused.
	''' </summary>
	Friend Function LoadDataBase() As Boolean

#Region " Init XMLDataBase-Manager. "
		If MyXmlManager Is Nothing Then
			Dim RegistryPath As String = BKConverterRegistryPath
			' The ini file beside the executable wins: exactly one of RegistryPath and IniFilePath
			' is non-empty when the manager is built.
			Dim IniFilePath As String = My.Application.Info.DirectoryPath & "\" & BKXMLDBIniFileName
			If IO.File.Exists(IniFilePath) Then
				RegistryPath = ""
			Else
				IniFilePath = ""
			End If

			' The required version, the lock file name and the two callbacks are what the manager
			' uses to create or update the main file; CreateDataBase and UpdateDataBase are the
			' only code here that runs for those cases.
			MyXmlManager = New xmlDBManager(RegistryPath, IniFilePath, MyNorroDex, BKConverterBaseName, BKDataBaseVersionRequired, BKConverterLockFileName, AddressOf CreateDataBase, AddressOf UpdateDataBase)
			With MyXmlManager
				.EnableProgressForms = True
				.ThrowExceptionWhenLocked = False
				.CreateIfDoesntExist = False
			End With
		End If
		' Load fills MyNorroDex. GeneralProperties, DataBasePath and the side-file paths below all
		' depend on it, so nothing after this point may move above it.
		MyXmlManager.Load()
#End Region

		' XML-DataBase is loaded here.
#Region " Auto Backup. "
		' Reads row 0 of the general options that were just loaded. The backup file name must be
		' set before AutoBackUp is called.
		If GeneralProperties.DoAutoBackup Then
			With MyXmlManager
				.AutoBackupFileName = BKConverterAutoBackupBaseName
				.AutoBackUp()
			End With
		End If
#End Region

#Region " Load Wage Database "
		Dim BKWageDataBasePath As String = DataBasePath & "\" & BKWageBaseName
		Dim BKCashAccountingDataBasePath As String = DataBasePath & "\" & BKCashAccountingBaseName
		Dim BKZalbeViaAccountingDataBasePath As String = DataBasePath & "\" & ZalbeViaAccountingBaseName

		' A missing side file is not an error: its dataset simply keeps whatever rows it already
		' has. ReadSchema lets the file supply the schema it was saved with.
		If (IO.File.Exists(BKWageDataBasePath)) Then
			MyWageDataSet.ReadXml(BKWageDataBasePath, XmlReadMode.ReadSchema)
		End If
		If (IO.File.Exists(BKCashAccountingDataBasePath)) Then
			MyCashAccountingDataSet.ReadXml(BKCashAccountingDataBasePath, XmlReadMode.ReadSchema)
		End If
		If (IO.File.Exists(BKZalbeViaAccountingDataBasePath)) Then
			MyZalbeViaAccountingDataSet.ReadXml(BKZalbeViaAccountingDataBasePath, XmlReadMode.ReadSchema)
		End If


#End Region

		Return True
	End Function

	''' <summary>
	''' Runs the update steps in sequence. Each If tests the version left by the block above it, so
	''' one call can pass through several steps. Worked case: "18.4.1" skips the first two blocks,
	''' then runs 18.4.1→19.5.1, 19.5.1→19.12.1, 19.12.1→20.7.1 and 20.7.1→required. Returns True
	''' only when the required version was reached by at least one step.
	''' </summary>
	Private Function UpdateDataBase(ByVal DatasetFileName As String, ByVal CurrentDataBaseVersion As String, ByVal RequiredDataBaseVersion As String) As Boolean
		Dim DBUpdateSuccessfull As Boolean = False
		Dim UpdatedFromVersion As String = ""
		Dim CanUpdate As Boolean = False 'Signal für die Versions-Update-Sequenz.

		' When the versions already match, nothing runs and the result is False, with no message
		' and no exception.
		If CurrentDataBaseVersion <> RequiredDataBaseVersion Then
			CanUpdate = True
		End If

		' A new step must be added at the end of this chain and must start from the version that
		' the current last block produces; otherwise the chain breaks off and the exception below
		' is thrown.
		If CanUpdate AndAlso CurrentDataBaseVersion = "17.7.1" Then
			UpdatedFromVersion = CurrentDataBaseVersion
			Dim Update_From_171_2_To_18_1_1 As New Update_17_7_1_To_18_1_1(Me)
			Update_From_171_2_To_18_1_1.Update_170_2_PublicFields_To_18_1_1_PrivateFields(DatasetFileName)
			GC.Collect()
			CurrentDataBaseVersion = "18.1.1"
			DBUpdateSuccessfull = True
		End If

		If CanUpdate AndAlso CurrentDataBaseVersion = "18.1.1" Then
			UpdatedFromVersion = CurrentDataBaseVersion
			Dim Update_18_1_1_To_18_4_1 As New Update_18_1_1_To_18_4_1(Me)
			Update_18_1_1_To_18_4_1.Update_18_1_1_To_18_4_1(DatasetFileName)
			GC.Collect()
			CurrentDataBaseVersion = "18.4.1"
			DBUpdateSuccessfull = True
		End If
		If CanUpdate AndAlso CurrentDataBaseVersion = "18.4.1" Then
			UpdatedFromVersion = CurrentDataBaseVersion
			Dim Update_18_4_1_To_19_5_1 As New Update_18_4_1_To_19_5_1(Me)
			Update_18_4_1_To_19_5_1.Update(DatasetFileName)
			GC.Collect()
			CurrentDataBaseVersion = "19.5.1"
			DBUpdateSuccessfull = True
		End If

		If CanUpdate AndAlso CurrentDataBaseVersion = "19.5.1" Then
			UpdatedFromVersion = CurrentDataBaseVersion
			Dim Update_19_5_1_To_19_12_1 As New Update_19_5_1_To_19_12_1(Me)
			Update_19_5_1_To_19_12_1.Update(DatasetFileName)
			GC.Collect()
			CurrentDataBaseVersion = "19.12.1"
			DBUpdateSuccessfull = True
		End If

		If CanUpdate AndAlso CurrentDataBaseVersion = "19.12.1" Then
			UpdatedFromVersion = CurrentDataBaseVersion
			Dim Update_19_12_1_20_7_1 As New Update_19_12_1_20_7_1(Me)
			Update_19_12_1_20_7_1.Update(DatasetFileName)
			GC.Collect()
			CurrentDataBaseVersion = "20.7.1"
			DBUpdateSuccessfull = True
		End If

		If CanUpdate AndAlso CurrentDataBaseVersion = "20.7.1" Then
			UpdatedFromVersion = CurrentDataBaseVersion
			Dim Update_20_7_1_20_9_1 As New Update_20_7_1_20_9_1(Me)
			Update_20_7_1_20_9_1.Update(DatasetFileName)
			GC.Collect()
			' The last step sets the constant rather than a literal, so the chain ends wherever
			' BKDataBaseVersionRequired points.
			CurrentDataBaseVersion = BKDataBaseVersionRequired
			DBUpdateSuccessfull = True
		End If

		' Worked case: an unknown stored version such as "16.1.1" matches no block, so
		' DBUpdateSuccessfull stays False and the version check below throws. When a step did run,
		' it is reset and set to True again only if the target version was reached.
		If CanUpdate Then
			If DBUpdateSuccessfull Then
				DBUpdateSuccessfull = False
				If CurrentDataBaseVersion = RequiredDataBaseVersion Then
					' Message 502573 receives the last source version and the new version as
					' arguments.
					Me.MyMessenger.Message(502573).Show(UpdatedFromVersion, CurrentDataBaseVersion)
					DBUpdateSuccessfull = True
				End If
			End If
			If CurrentDataBaseVersion <> RequiredDataBaseVersion Then
				Dim ErrMessage As String = "Die Datenbank konnte nicht auf die Version " & BKDataBaseVersionRequired & " aktualisiert werden!" & ControlChars.CrLf & "Die Version " & CurrentDataBaseVersion & " ist zu alt. Bitte verständigen Sie den Support."
				' Thrown to the manager, which called this method; the message shows the required
				' constant and the version that was actually reached.
				Throw New ConverterInvalidDatabaseVersionException(ErrMessage)
			End If
		End If
		Return DBUpdateSuccessfull
	End Function

	''' <summary>
	''' Writes nothing unless loading succeeded and the database is not open read-only (a second
	''' instance would overwrite the side files of the first). Order: ConverterSaving handlers run before any file
	''' is written, then the main file is saved through the manager, then the three side files, then
	''' ConverterSaved is raised. EmergencySave is only passed to the manager.
	''' </summary>
	Friend Sub SaveDataBase(ByVal EmergencySave As Boolean)
		' Because OrElse short-circuits, IsReadonly is read only after a successful load, and that
		' load created the manager.
		If Not (Me.fLoadedSucessfully) OrElse MyXmlManager.IsReadonly Then
			Exit Sub
		End If
		Dim BKWageDataBasePath As String = DataBasePath & "\" & BKWageBaseName
		Dim BKCashAccountingDataBasePath As String = DataBasePath & "\" & BKCashAccountingBaseName
		Dim BKZalbeViaAccountingDataBasePath As String = DataBasePath & "\" & ZalbeViaAccountingBaseName
		RaiseEvent ConverterSaving()
		' The main file is written first, so a failure here stops the method before any side file
		' is touched.
		MyXmlManager.Save(EmergencySave)

		' Commits pending edits so that each side dataset's rows show as unchanged once its file
		' has been written.
		MyWageDataSet.AcceptChanges()

		MyWageDataSet.WriteXml(BKWageDataBasePath, XmlWriteMode.WriteSchema)

		MyCashAccountingDataSet.AcceptChanges()

		MyCashAccountingDataSet.WriteXml(BKCashAccountingDataBasePath, XmlWriteMode.WriteSchema)

		MyZalbeViaAccountingDataSet.AcceptChanges()

		MyZalbeViaAccountingDataSet.WriteXml(BKZalbeViaAccountingDataBasePath, XmlWriteMode.WriteSchema)

		RaiseEvent ConverterSaved()
	End Sub

	''' <summary>
	''' Seeds a new database. It empties the given dataset, then writes the version row, the lookup
	''' tables, one general options row, the record and field catalogues, and finally commits
	''' everything.
	''' </summary>
	Friend Sub CreateDataBase(ByVal DataSetToFill As System.Data.DataSet)

		Dim WageSystemID As Integer = 0
		Dim AccountingSystemID As Integer = 0
		Dim DataSupportTypeID As Integer = 0

		Dim xDataSetToFill As NorroDex = Nothing
#Region " DataBaseVersion() "
		' An implicit narrowing cast: the dataset must really be a NorroDex, or the cast throws.
		xDataSetToFill = DataSetToFill
		With xDataSetToFill
			' Clear removes every row in every table, so calling this on loaded data discards that
			' data.
			.Clear()
			' Writing the required version here means a freshly created file never needs
			' UpdateDataBase.
			.tabDataBaseVersion.AddtabDataBaseVersionRow(BKDataBaseVersionRequired)
			.tabDataBaseVersion.AcceptChanges()
		End With
#End Region

#Region " Wage-Systems. "

		With xDataSetToFill.tabWageSystems
			' IDs 0 to 5 are what the general options WageSystemID refers to; the WageSystem
			' property looks the name up by this ID.
			.AddtabWageSystemsRow(0, WagesystemNone)
			.AddtabWageSystemsRow(1, WageSystemSBS)
			.AddtabWageSystemsRow(2, WageSystemDatevLodas)
			.AddtabWageSystemsRow(3, WageSystemDatevLG)
			.AddtabWageSystemsRow(4, WageSystemAddison)
			.AddtabWageSystemsRow(5, WageSystemSageOfficeLine)

			.AcceptChanges()

			' A new database starts with wage system 0 ("<Kein>"). While that remains,
			' WageSystemNoCircleLowerBound and WageSystemNoCircleUpperBound throw.
			WageSystemID = 0
			.AcceptChanges()
		End With
#End Region

#Region " Wage Types "
		With xDataSetToFill.TabWageTypes
			.AddTabWageTypesRow(0, "Alle")
			.AddTabWageTypesRow(1, "Std.-Lohnempfänger")
			.AddTabWageTypesRow(2, "Gehaltsempfänger")
		End With
		xDataSetToFill.TabWageTypes.AcceptChanges()
#End Region

#Region " Accounting-Systems. "

		With xDataSetToFill.tabAccountingSystems

			' ID 3 is skipped to match AccountingSystemIDs; GetAccountingExportFormats throws for
			' any ID outside 0, 1, 2 and 4.
			.AddtabAccountingSystemsRow(0, AccSystemNone)
			.AddtabAccountingSystemsRow(1, AccSystemSBS)
			.AddtabAccountingSystemsRow(2, AccSystemDatev)
			.AddtabAccountingSystemsRow(4, AccSystemSageOfficeLine)

			AccountingSystemID = 0
			.AcceptChanges()

		End With
#End Region

#Region " Proxies. "
		Dim tabProxyTypes As NorroDex.tabProxyTypesDataTable
		tabProxyTypes = xDataSetToFill.tabProxyTypes
		With tabProxyTypes
			' Row -1 is the "no proxy" entry that the general options' ProxyTypeID of -1 points
			' to. This table is committed later by the dataset-wide AcceptChanges.
			.AddtabProxyTypesRow(-1, "-")
			.AddtabProxyTypesRow(0, "HTTP-Proxy")
			.AddtabProxyTypesRow(1, "SOCKS 4-Proxy")
			.AddtabProxyTypesRow(2, "SOCKS 5-Proxy")
		End With
#End Region

#Region " VAT-Types "
		Dim tabVATTypes As NorroDex.tabVATTypesDataTable = xDataSetToFill.tabVATTypes
		With tabVATTypes
			' The third value is the percentage that GetVATTypeID searches. With these rows, 19
			' gives type 2, 7 gives 1 and 0 gives 0. Two rows with the same percentage would make
			' GetVATTypeID return whichever comes first in the view.
			.AddtabVATTypesRow(0, "Keine MwSt.", 0)
			.AddtabVATTypesRow(1, "Ermäßigte MwSt 7%.", 7)
			.AddtabVATTypesRow(2, "Volle MwSt.19%", 19)
			.AddtabVATTypesRow(3, "Ermäßigte MwSt 5%.", 5)
			.AddtabVATTypesRow(4, "Volle MwSt.16%", 16)
			.AcceptChanges()
		End With
#End Region

#Region " Booking Amount-Types "
		With xDataSetToFill.tabBookingAmountTypes
			.AddtabBookingAmountTypesRow(0, "Brutto-Betrag")
			.AddtabBookingAmountTypesRow(1, "Netto-Betrag")
			.AcceptChanges()
		End With
#End Region

#Region " Accounting-Value-Types "
		With xDataSetToFill.tabAccountingValueTypes
			' IDs 0 to 2 match AccountingValueTypeIDs.All, MerchValueOnly and NoMerchValueOnly.
			.AddtabAccountingValueTypesRow(0, "Warenwert + Nebenkosten")
			.AddtabAccountingValueTypesRow(1, "Warenwert")
			.AddtabAccountingValueTypesRow(2, "Nebenkosten")
		End With
#End Region

#Region " DataSupportTypes. "
		Dim tabDataSupportTypes As NorroDex.tabDataSupportTypesDataTable
		tabDataSupportTypes = xDataSetToFill.tabDataSupportTypes
		With tabDataSupportTypes
			' The names come from the two instance fields above, so both must hold their values
			' before this runs.
			.AddtabDataSupportTypesRow(0, DataSupportTypeSFTP)
			.AddtabDataSupportTypesRow(1, DataSupportTypeManual)
			DataSupportTypeID = 0
			.AcceptChanges()
		End With
#End Region

#Region " General Properties. "
		' Exactly one row is added; GeneralProperties, AccountingSystem and WageSystem all read
		' Rows(0), so this row must exist before any of them is used.
		Dim tabGeneralOptionsRow As NorroDex.tabGeneralOptionsRow
		tabGeneralOptionsRow = xDataSetToFill.tabGeneralOptions.NewtabGeneralOptionsRow()
		With tabGeneralOptionsRow

			.AccountingSystemID = AccountingSystemID
			' Stored as -1; GetAccountingExportFormats(None) describes the same ID with
			' AccSystemNone.
			.AccountingExportFormatID = AccountingExportFormatIDs.None
			.WageSystemID = WageSystemID
			.DataSupportTypeID = DataSupportTypeID
			.LastImportMode = ImportModes.SingleCall
			.LastImportedStoreData = False
			.LastImportedZalbeVia = False
			.LastImportedYear = 0
			.LastImportedMonth = 0
			.FillAccountingDocumentNoWithDate = False

			' Turns automatic backup on for new databases; LoadDataBase checks this flag on every
			' load.
			.DoAutoBackup = True

			.SetFeastHoursAlwaysToF = False

			.UseZalbeViaPaginNo = False
			.NextZalbeViaPaginNo = 0
			.ProxyTypeID = -1

			' Wage controls: low wage workers and overtime.
			.CheckLowWageWorkers = True
			' Initial limits stored with the options: 450 as the maximum monthly wage and 169 as
			' the overtime threshold in hours.
			.LowWageWorkersMaxMonthWage = 450
			.OverTimeTresholdHours = 169
		End With
		xDataSetToFill.tabGeneralOptions.Rows.Add(tabGeneralOptionsRow)
		xDataSetToFill.tabGeneralOptions.AcceptChanges()

#End Region

#Region " FileRecordTypes: Create without language. "

		Dim tab_A_FileRecordTypes As NorroDex.tab_A_FileRecordTypesDataTable
		tab_A_FileRecordTypes = xDataSetToFill.tab_A_FileRecordTypes
		With tab_A_FileRecordTypes
			' The second value is RecordType. Sync_A_FileRecordTypesWithStoreWagePettyMapping
			' creates petty mappings only for RecordType 0 and 1, and
			' Sync_D_T_FileFieldsWithStoreCashAccountingFields points its defaults at IDs 0 to 3.
			.Addtab_A_FileRecordTypesRow(-1, -1, "None")
			.Addtab_A_FileRecordTypesRow(0, 0, "Lohn")
			.Addtab_A_FileRecordTypesRow(1, 1, "Vorschuss")
			.Addtab_A_FileRecordTypesRow(2, 2, "Petty-Cash")
			.Addtab_A_FileRecordTypesRow(3, 3, "Essensmarken")
			.Addtab_A_FileRecordTypesRow(4, 4, "Summe Essensmarken pro Lief./Wert")
			.Addtab_A_FileRecordTypesRow(5, 5, "Summe Essensmarken Lieferant")
			.AcceptChanges()
		End With

#End Region

#Region " Stores Dynamic Keys (Dynamic: Are inserted into the tabStorePropertiesRow after loaded. ) "

		Dim tabP_FileFields As NorroDex.tab_P_FileFieldsDataTable
		tabP_FileFields = xDataSetToFill.tab_P_FileFields
		With tabP_FileFields
			' IDs 0 to 26 form one block and 1000 to 1010 plus 9999 form another. The fifth value
			' is decimal: row 1010 uses 1003.1 so its value falls between those of rows 1003 and
			' 1004.
			.Addtab_P_FileFieldsRow(0, 0, "Arbeitsfrei", "F", 1, True, "", True, "", False, False, False, True, False, True)
			.Addtab_P_FileFieldsRow(1, 1, "Gearbeitet", "A", 2, True, "", False, "BF", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(2, 2, "Urlaub", "U", 3, True, "", True, "SU", False, True, False, True, False, False)
			.Addtab_P_FileFieldsRow(3, 3, "Sonderurlaub", "SU", 4, True, "", True, "", False, True, False, True, False, False)
			.Addtab_P_FileFieldsRow(4, 4, "Unbez. Urlaub", "UU", 5, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(5, 5, "Bez. Freistunden", "BF", 6, True, "", False, "A", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(6, 6, "Suspendierung", "SP", 7, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(7, 7, "Krank entschuldigt", "K", 8, True, "", True, "", False, True, False, True, False, False)
			.Addtab_P_FileFieldsRow(8, 8, "Krank unentschuldigt", "UK", 9, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(9, 9, "Krank krankengeldgeb.", "KK", 10, True, "", True, "", False, True, False, True, False, False)
			.Addtab_P_FileFieldsRow(10, 10, "Mutterschutz", "MU", 11, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(11, 11, "Erziehungsurlaub", "ME", 12, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(12, 12, "Krank unbezahlt", "KU", 13, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(13, 13, "Unentschuld. Fehlen", "UF", 14, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(14, 14, "Arbeitsunfall", "AU", 15, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(15, 15, "Feiertag mit %-Zuschl.", "FZ", 16, True, "", False, "", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(16, 16, "Feiertag gearbeitet Gutst.", "FG", 17, True, "", False, "", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(17, 17, "Feiertag mit Lfz.", "FL", 18, True, "", True, "", False, True, False, True, False, False)
			.Addtab_P_FileFieldsRow(18, 18, "Genommene Gutstunden", "G", 19, True, "", False, "", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(19, 19, "Berufsschule", "BS", 20, True, "", False, "", False, True, True, False, False, True)
			.Addtab_P_FileFieldsRow(20, 20, "Kurs, Seminar", "KS", 21, True, "", False, "", False, True, True, False, False, True)
			.Addtab_P_FileFieldsRow(21, 21, "Transfer", "TR", 22, False, "A", False, "", False, False, True, False, False, False)
			.Addtab_P_FileFieldsRow(22, 22, "Transfer Feiert. %-Zschl.", "TZ", 23, False, "FZ", False, "", False, False, True, False, False, False)
			.Addtab_P_FileFieldsRow(23, 23, "Transfer Feiert. Gutstd.", "TG", 24, False, "G", False, "", False, False, True, False, False, False)
			.Addtab_P_FileFieldsRow(24, 24, "Arbeitsausgleich", "AZ", 25, True, "", True, "", False, True, False, True, False, False)
			.Addtab_P_FileFieldsRow(25, 25, "Bez. Abstellung", "BR", 26, True, "", False, "", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(26, 26, "Pflegeurlaub", "PU", 27, True, "", True, "", False, True, False, True, False, True)
			.Addtab_P_FileFieldsRow(1000, 1000, "Nachtstunden", "C-N", 1000, True, "", False, "", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(1001, 1001, "Lohn (Petty)", "C-LPC", 1001, True, "", False, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(1002, 1002, "Vorschuß (Petty)", "C-VPC", 1002, True, "", False, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(1003, 1003, "Kassendifferenz", "C-KDPC", 1003, True, "", False, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(1010, 1010, "Arbeitskleidung", "C-AKPC", 1003.1D, True, "", False, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(1004, 1004, "Überstunden", "C-UE", 1004, True, "", False, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(1005, 1005, "Anwesenheitstage", "C-AT", 1005, True, "", True, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(1006, 1006, "Feiertag ohne %-Zuschl.", "C-F", 1006, True, "", False, "", False, True, True, False, False, False)
			.Addtab_P_FileFieldsRow(1007, 1007, "Arbeitstage", "C-ART", 1007, True, "", True, "", False, False, False, False, False, False)
			.Addtab_P_FileFieldsRow(9999, 9999, "selbsterstellte Lohnart (wird nur angezeigt)", "C-SDA", 9999, True, "", False, "", False, True, False, False, False, False)
			.AcceptChanges()
		End With

#End Region

#Region " Lohnförderungen: Weitere. "

		Dim tabWageSecondFactorFields As NorroDex.tabWageSecondFactorFieldsDataTable
		tabWageSecondFactorFields = xDataSetToFill.tabWageSecondFactorFields
		With tabWageSecondFactorFields
			' Two entries, IDs 0 and 1, each with a second key one higher.
			.AddtabWageSecondFactorFieldsRow(0, 1, "Kein", 1)
			.AddtabWageSecondFactorFieldsRow(1, 2, "Stundenlohn", 2)
			.AcceptChanges()
		End With

#End Region

#Region " Personal-No-Mapping modes "

		With xDataSetToFill.tabPersNoMappingModes
			' Seven modes with IDs 0 to 6; a new store's wage properties start with mode 0.
			.AddtabPersNoMappingModesRow(0, "Store Personal-Nr. immer umschlüsseln.")
			.AddtabPersNoMappingModesRow(1, "Store Personal-Nr. nie umschlüsseln.")
			.AddtabPersNoMappingModesRow(2, "Store Personal-Nr. umschlüsseln, wenn vom Store erzeugt.")
			.AddtabPersNoMappingModesRow(3, "Store Personal-Nr. automatisch umschlüsseln (letzte 3 Stellen der Store-Pers.-Nr.)")
			.AddtabPersNoMappingModesRow(4, "Store Personal-Nr. automatisch umschlüsseln (letzte 4 Stellen der Store-Pers.-Nr.)")
			.AddtabPersNoMappingModesRow(5, "Store Personal-Nr. automatisch umschlüsseln (letzte 5 Stellen der Store-Pers.-Nr.)")
			.AddtabPersNoMappingModesRow(6, "Store Personal-Nr. automatisch ermitteln (letzte 3 - 5 Stellen der Store-Pers.Nr.)")
			.AcceptChanges()
		End With
#End Region

#Region " Modes of Employment "
		Dim tabModesOfEmployment As NorroDex.tabModesOfEmploymentDataTable = xDataSetToFill.tabModesOfEmployment
		With tabModesOfEmployment
			' The first value runs from 9 to 16 and the second from 0 to 7, so the two keys of
			' each row differ by 9.
			.AddtabModesOfEmploymentRow(9, 0, "Vollzeit (40 Std.)")
			.AddtabModesOfEmploymentRow(10, 1, "Teilzeit (20 Std.)")
			.AddtabModesOfEmploymentRow(11, 2, "Teilzeit (30 Std.)")
			.AddtabModesOfEmploymentRow(12, 3, "Geringverdiener")
			.AddtabModesOfEmploymentRow(13, 4, "Vollzeit West (39 Std.)")
			.AddtabModesOfEmploymentRow(14, 5, "Variable Teilzeit")
			.AddtabModesOfEmploymentRow(15, 6, "Vollzeit Ost (39,5 Std.)")
			.AddtabModesOfEmploymentRow(16, 7, "Auszubildender")
			.AcceptChanges()
		End With
#End Region

#Region " PRIROLOR-Files "

#Region " tab_D_T_FileFields(): Create With Language. "

		Dim tab_D_T_FileFields As NorroDex.tab_D_T_FileFieldsDataTable = xDataSetToFill.tab_D_T_FileFields
		With tab_D_T_FileFields
			' The -1 "None" row is added beside the real fields; rows 10 to 13 carry negative
			' third values and a True fifth value.
			.Addtab_D_T_FileFieldsRow(-1, -1, -1, "None", False, False)
			.Addtab_D_T_FileFieldsRow(2, 2, 2, "Umsatz Bier brutto, pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(3, 3, 3, "Umsatz netto, pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(4, 4, 4, "Umsatz brutto im Haus pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(5, 5, 5, "Umsatz brutto außer Haus, pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(7, 7, 7, "Kunden Nachlaß pro  Tag", False, False)
			.Addtab_D_T_FileFieldsRow(8, 8, 8, "Mitarbeiter Nachlaß, pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(10, 10, -10, "Petty Cash pro Tag", True, True)
			.Addtab_D_T_FileFieldsRow(11, 11, -11, "Lohn pro Tag", True, False)
			.Addtab_D_T_FileFieldsRow(12, 12, -12, "Vorschuss pro Tag", True, False)
			.Addtab_D_T_FileFieldsRow(13, 13, -13, "Essensmarken pro Tag", True, True)
			.Addtab_D_T_FileFieldsRow(15, 15, 15, "Soll Bank pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(16, 16, 16, "1. Bank Einzahlung pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(17, 17, 17, "2. Bank Einzahlung pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(18, 18, 18, "3. Bank Einzahlung pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(19, 19, 19, "4. Bank Einzahlung pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(20, 20, 20, "Rest Bank Einzahlung pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(21, 21, 21, "Gesamte Einzahlung Bank pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(22, 22, 22, "Kassendifferenz pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(140, 140, 140, "Abfall pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(141, 141, 141, "Coupons pro Tag", False, True)
			.Addtab_D_T_FileFieldsRow(143, 143, 143, "Manager Essen pro Tag", False, False)
			.Addtab_D_T_FileFieldsRow(1000, 1000, 1000, "Münzgeld pro Tag", False, False)
			.AcceptChanges()

		End With

#End Region

#End Region

		' Commits the tables that were not accepted one by one, such as the proxy and accounting
		' value types, so the whole new dataset starts unchanged.
		DataSetToFill.AcceptChanges()

		' Marks the created database as loaded so SaveDataBase can write it even though Init has
		' not finished.
		fLoadedSucessfully = True
		RaiseEvent DataBaseCreated()
	End Sub

#Region " UndoCreationFunctions() "

	''' <summary>
	''' Rebuilds a store's 16 function-key rows (F5 to F12, each also with "STRG +"). If any
	''' existing row's KeyCapture already contains "STRG", the rows are left untouched. Otherwise
	''' the old rows are backed up and deleted, the 16 blank rows are added, and Remarks,
	''' TaxKeyAccount and Account are copied back by matching KeyCapture. Worked case: an old "F5"
	''' row with Account 1200 yields a new "F5" with 1200 and a blank "STRG + F5".
	''' </summary>
	Private Sub CreateStoreAccountingKeyTable(ByVal DataSetToFill As NorroDex, ByVal StoreID As Integer)
		Using tabStoreCashAccountingKeyCodesBackup As New NorroDex.tabStoreCashAccountingKeyCodesDataTable
			Using View As New DataView(DataSetToFill.tabStoreCashAccountingKeyCodes, "StoreID=" & StoreID.ToString.Trim, "", DataViewRowState.CurrentRows)
				Dim StringsHaveChanged As Boolean = False
				If View.Count > 0 Then
					For Each rowView As DataRowView In View
						' One match is enough to skip the rebuild, so a store whose rows already
						' include "STRG" keys keeps them as they are.
						If CType(rowView.Row, NorroDex.tabStoreCashAccountingKeyCodesRow).KeyCapture.Contains("STRG") Then
							StringsHaveChanged = True
							Exit For
						End If
					Next
					If Not (StringsHaveChanged) Then
						For Each rowView As DataRowView In View
							Dim tabStoreCashAccountingKeyCodesRow As NorroDex.tabStoreCashAccountingKeyCodesRow = rowView.Row
							' The row is copied before Delete, because a deleted row's values can
							' no longer be read as current values.
							tabStoreCashAccountingKeyCodesBackup.ImportRow(tabStoreCashAccountingKeyCodesRow)
							tabStoreCashAccountingKeyCodesRow.Delete()
						Next
					End If
				End If
				' After the deletions above the view is empty, so both routes into this block
				' start from an empty set of rows for the store.
				If View.Count = 0 Or StringsHaveChanged = False Then
					Using StoresPropertiesView As New DataView(DataSetToFill.tabStoreProperties, "StoreID=" & StoreID.ToString, "", DataViewRowState.CurrentRows)
						Dim tabStorePropertiesRow As NorroDex.tabStorePropertiesRow = Nothing
						If StoresPropertiesView.Count > 0 Then
							tabStorePropertiesRow = CType(StoresPropertiesView(0).Row, NorroDex.tabStorePropertiesRow)
						End If
						' Without a properties row for the store no keys are added, since each new
						' key row needs that parent row.
						If tabStorePropertiesRow IsNot Nothing Then
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F5", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F5", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F6", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F6", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F7", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F7", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F8", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F8", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F9", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F9", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F10", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F10", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F11", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F11", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "F12", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AddtabStoreCashAccountingKeyCodesRow(tabStorePropertiesRow, "STRG + F12", "", 0, 0, "")
							DataSetToFill.tabStoreCashAccountingKeyCodes.AcceptChanges()
							If Not (StringsHaveChanged) Then
								' The view is live and filtered on StoreID, so after the additions
								' it lists the 16 new rows. Each new row is matched against every
								' backup row, and an old key with no new counterpart is dropped.
								For Each rowView As DataRowView In View
									Dim tabStoreCashAccountingKeyCodesRow As NorroDex.tabStoreCashAccountingKeyCodesRow = rowView.Row
									For Each BackupRow As NorroDex.tabStoreCashAccountingKeyCodesRow In tabStoreCashAccountingKeyCodesBackup
										If tabStoreCashAccountingKeyCodesRow.KeyCapture = BackupRow.KeyCapture Then
											tabStoreCashAccountingKeyCodesRow.Remarks = BackupRow.Remarks
											tabStoreCashAccountingKeyCodesRow.TaxKeyAccount = BackupRow.TaxKeyAccount
											tabStoreCashAccountingKeyCodesRow.Account = BackupRow.Account
										End If
									Next
								Next
								DataSetToFill.tabStoreCashAccountingKeyCodes.AcceptChanges()
							End If
						End If
					End Using
				End If
			End Using
		End Using
	End Sub

#End Region

	''' <summary>
	''' Copies the database file to DataBaseBackupFileName in the same folder and returns the full
	''' backup path. An existing backup is deleted first, since File.Copy without the overwrite flag
	''' throws IOException when the target exists. Example: "data\PRIROLOR.XML" with "BK_SIC.XML"
	''' gives "data\BK_SIC.XML".
	''' </summary>
	Friend Function BackupDataBase(ByVal DataBaseFileName As String, ByVal DataBaseBackupFileName As String) As String
		Dim DataBaseFileInfo As New FileInfo(DataBaseFileName)
		DataBaseBackupFileName = DataBaseFileInfo.DirectoryName & "\" & DataBaseBackupFileName
		If IO.File.Exists(DataBaseBackupFileName) Then
			File.Delete(DataBaseBackupFileName)
		End If

		File.Copy(DataBaseFileName, DataBaseBackupFileName)
		Return DataBaseBackupFileName
	End Function

	''' <summary>
	''' Must be assigned before Init: the error paths in Init and the message in UpdateDataBase call
	''' MyMessenger directly.
	''' </summary>
	Friend Property Messenger() As Messenger
		Get
			Return MyMessenger
		End Get
		Set(ByVal Value As Messenger)
			MyMessenger = Value
		End Set
	End Property

#Region " Methods for Sync GUID's "

	''' <summary>
	''' Runs in three phases. First it deletes every stored store whose number is not in the
	''' licence, and strips unlicensed parts from the remaining stores if any store was deleted.
	''' Then it creates a complete set of default rows for each licensed store that has no
	''' properties row yet. Last it clears the general settings that belong to unlicensed areas. Any
	''' exception reaches Init.
	''' </summary>
	Private Sub SyncStores(ByVal DataSetToSync As NorroDex, ByVal MyLicence As Licence)

		Dim LicensedStoresNo As Integer() = MyLicence.Stores
		Dim iSchleife As Boolean = True
		Dim fStoresDeleted As Boolean = False
		Dim fIsInLicence As Boolean
		Dim i As Integer
		Dim RestoredCurrentDate As Date

#Region "Remove Stores which are not part of the licence and clear unneccessary data when done. "
		' Each pass deletes at most one store and leaves the For Each, then starts over, so the
		' row collection is never enumerated after it has changed. The loop ends after a pass in
		' which no store was deleted.
		While iSchleife
			' We are doing this in a loop. Eventually we have to remove more than one store.
			iSchleife = False
			For Each tabStorePropertiesRow As NorroDex.tabStorePropertiesRow In DataSetToSync.tabStoreProperties.Rows
				fIsInLicence = False
				' Linear search. Worked case: licence {101, 205} and a stored store 300 gives no
				' match, so store 300 is selected and deleted.
				For i = 0 To LicensedStoresNo.Length - 1
					If tabStorePropertiesRow.StoreNo = LicensedStoresNo(i) Then
						fIsInLicence = True
						Exit For
					End If
				Next

				' Remove all data of a store which is not part of the licence.
				If Not (fIsInLicence) Then
					Me.Store.SelectStore(tabStorePropertiesRow.StoreNo)
					' Deleting through the Store object requires that it really switched to this
					' store; otherwise the wrong store would be deleted, so the method throws
					' instead.
					If Not (Me.Store.StoreNo = tabStorePropertiesRow.StoreNo) Then
						Throw New ApplicationException("Zu löschender Store " & tabStorePropertiesRow.StoreNo.ToString & " konnte nicht ausgewählt werden!")
					End If
					Me.Store.Delete()

					iSchleife = True
					fStoresDeleted = True
					Exit For
				End If
			Next
		End While
#End Region

		' If Stores have been deleted we need to remove the data which is not licensed.
		If fStoresDeleted Then
			For Each tabStorePropertiesRow As NorroDex.tabStorePropertiesRow In DataSetToSync.tabStoreProperties.Rows
				Me.Store.SelectStore(tabStorePropertiesRow.StoreNo)
				' The whole sub-object, not only its Cash and Wage parts, is deleted only when
				' neither the cash nor the wage licence is present.
				If Not (Me.Licence.CashLicence) And Not (Me.Licence.WageLicence) Then
					Me.Store.ToshibaTec.Delete()
				End If
				If Not (Me.Licence.CashLicence) Then
					Me.Store.ToshibaTec.Cash.Delete()
				End If
				If Not (Me.Licence.WageLicence) Then
					Me.Store.ToshibaTec.Wage.Delete()
				End If

				If Not (Me.Licence.ZalbeViaLicence) Then
					Me.Store.ZalbeVia.Delete()
				End If
			Next
		End If

		' Save dataset
		DataSetToSync.AcceptChanges()

		' From here on we make sure that all stores are in the Dataset and have all tables correctly filled. 

#Region " Create Store Properties. Stores General Properties - Depending on Licence. "

		' Stores are looked up by number. Only a store that is created here goes through the block
		' below, so an existing store with a missing related row is not completed by this method.
		For i = 0 To LicensedStoresNo.Length - 1
			Dim CashRegisterID As Integer = 0

			Dim fStorePropertiesFound As Boolean = False
			Using Viw As New DataView(DataSetToSync.tabStoreProperties, "StoreNo=" & LicensedStoresNo(i).ToString, "", DataViewRowState.CurrentRows)
				If Viw IsNot Nothing Then
					If Viw.Count > 0 Then
						' CashRegisterID receives the row's StoreID, which every row created below
						' uses as its store key.
						CashRegisterID = CType(Viw(0).Row, NorroDex.tabStorePropertiesRow).StoreID
						fStorePropertiesFound = True
					End If
				End If

				' If Store-ID not found, than create new Store
				If Not (fStorePropertiesFound) Then
					DataSetToSync.tabStoreProperties.AcceptChanges()
					Dim tabStorePropertiesRow As NorroDex.tabStorePropertiesRow = DataSetToSync.tabStoreProperties.NewtabStorePropertiesRow
					tabStorePropertiesRow.StoreNo = LicensedStoresNo(i)
					tabStorePropertiesRow.PeriodMonth = 0
					tabStorePropertiesRow.PeriodYear = 0
					tabStorePropertiesRow.StoreName = ""
					tabStorePropertiesRow.StoreCostCenter = ""
					tabStorePropertiesRow.CostCenterCircleNo = 0
					tabStorePropertiesRow.GlobalCallAllowed = True
					tabStorePropertiesRow.WithOutCash = False
					tabStorePropertiesRow.WithoutWage = False

					tabStorePropertiesRow.FFWINVersion = "2.8.0"
					DataSetToSync.tabStoreProperties.AddtabStorePropertiesRow(tabStorePropertiesRow)
					tabStorePropertiesRow.AcceptChanges()
					' The StoreID is read only after the row has been added to its table.
					CashRegisterID = tabStorePropertiesRow.StoreID

				End If
			End Using
#End Region


			If Not (fStorePropertiesFound) Then

#Region " Create Store Wage Properties: Stores will not be inserted here a second time. "
				Using Viw As New DataView(DataSetToSync.tabStoreWageProperties, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreWagePropertiesRow As NorroDex.tabStoreWagePropertiesRow = DataSetToSync.tabStoreWageProperties.NewtabStoreWagePropertiesRow
						tabStoreWagePropertiesRow.StoreID = CashRegisterID
						tabStoreWagePropertiesRow.PersMappTableDelete = True
						tabStoreWagePropertiesRow.PersNoMappingModeID = 0
						tabStoreWagePropertiesRow.UseSalariedLimit = True
						tabStoreWagePropertiesRow.IsInManualMode = False
						tabStoreWagePropertiesRow.CashDifferenceTriggerAmount = 0
						tabStoreWagePropertiesRow.CashDifferenceViaPettyCash = False
						DataSetToSync.tabStoreWageProperties.Rows.Add(tabStoreWagePropertiesRow)
						tabStoreWagePropertiesRow.AcceptChanges()
					End If
				End Using
#End Region

#Region " Create Store Wage Templates. "

#Region " Create Default FilePaymentTypes "

				' The filter tests only the ID -1, not the store, so a single "None" payment type
				' row is created for the whole table and is tied to the first new store.
				Using tabStore_L_FilePaymentTypesViw As New DataView(DataSetToSync.tabStore_L_FilePaymentTypes, "L_FilePaymentTypeID" & "=" & (-1).ToString, "", DataViewRowState.CurrentRows)
					If tabStore_L_FilePaymentTypesViw Is Nothing OrElse tabStore_L_FilePaymentTypesViw.Count <= 0 Then
						' AutoIncrement is switched off so the explicit -1 ID can be stored, then
						' switched back on for normal rows. Stores_L_FilesPaymentTypes reaches the
						' same table here only because Init passes MyNorroDex.
						DataSetToSync.tabStore_L_FilePaymentTypes.L_FilePaymentTypeIDColumn.AutoIncrement = False
						Dim tabStore_L_FilePaymentTypesRow As NorroDex.tabStore_L_FilePaymentTypesRow = DataSetToSync.tabStore_L_FilePaymentTypes.NewtabStore_L_FilePaymentTypesRow
						tabStore_L_FilePaymentTypesRow.L_FilePaymentTypeID = -1
						tabStore_L_FilePaymentTypesRow.StoreID = CashRegisterID
						tabStore_L_FilePaymentTypesRow.PaymentType = -1
						tabStore_L_FilePaymentTypesRow.PaymentTypeDescription = "None"
						DataSetToSync.tabStore_L_FilePaymentTypes.Rows.Add(tabStore_L_FilePaymentTypesRow)
						' Stores_L_FilesPaymentTypes returns the table of MyNorroDex. It is the
						' same table as in DataSetToSync because Init passes MyNorroDex.
						With Stores_L_FilesPaymentTypes.L_FilePaymentTypeIDColumn
							.AutoIncrement = True
							.AutoIncrementSeed = 0
							.AutoIncrementStep = 1
						End With
						DataSetToSync.tabStore_L_FilePaymentTypes.AcceptChanges()
					End If
				End Using
#End Region

#Region " Create Default PaymentTypesTable "

				Using tabStore_R_FilePaymentTypesViw As New DataView(DataSetToSync.tabStore_R_FilePaymentTypes, "R_FilePaymentTypeID" & "=" & (-1).ToString, "", DataViewRowState.CurrentRows)
					If tabStore_R_FilePaymentTypesViw Is Nothing OrElse tabStore_R_FilePaymentTypesViw.Count <= 0 Then
						' Same pattern as above, for the other payment type table: one table-wide
						' -1 row, with auto-increment restored afterwards.
						DataSetToSync.tabStore_R_FilePaymentTypes.R_FilePaymentTypeIDColumn.AutoIncrement = False
						Dim tabStore_R_FilePaymentTypesRow As NorroDex.tabStore_R_FilePaymentTypesRow = DataSetToSync.tabStore_R_FilePaymentTypes.NewtabStore_R_FilePaymentTypesRow
						tabStore_R_FilePaymentTypesRow.R_FilePaymentTypeID = -1
						tabStore_R_FilePaymentTypesRow.StoreID = CashRegisterID
						tabStore_R_FilePaymentTypesRow.PaymentType = -1
						tabStore_R_FilePaymentTypesRow.PaymentTypeDescription = "None"
						DataSetToSync.tabStore_R_FilePaymentTypes.Rows.Add(tabStore_R_FilePaymentTypesRow)
						With Stores_R_FilesPaymentTypes.R_FilePaymentTypeIDColumn
							.AutoIncrement = True
							.AutoIncrementSeed = 0
							.AutoIncrementStep = 1
						End With
						DataSetToSync.tabStore_R_FilePaymentTypes.AcceptChanges()
					End If
				End Using
#End Region

#Region " Sync Wage_Petty_Templates with A_FileRecordTypes ' Default PaymentTypes. "

				' This call throws if the store already has mappings other than -1, which cannot
				' happen for a store created in this pass.
				Sync_A_FileRecordTypesWithStoreWagePettyMapping(DataSetToSync, CashRegisterID)

#End Region

				Dim tabStoreWageTemplatesTable As NorroDex.tabStoreWageTemplatesDataTable = DataSetToSync.tabStoreWageTemplates

#Region " Set Wage-Template default values. "
				' DefaultValue applies to the whole column, not to this store, so setting it again
				' for every new store gives the same result.
				tabStoreWageTemplatesTable.MainFactorColumn.DefaultValue = ""
				tabStoreWageTemplatesTable.SecondFactorColumn.DefaultValue = 0
				tabStoreWageTemplatesTable.ModeOfEmploymentInfoColumn.DefaultValue = ""

				tabStoreWageTemplatesTable.AcceptChanges()
#End Region

#End Region

#Region " Create Store Accounting Properties. "
				Using Viw As New DataView(DataSetToSync.tabStoreAccountingProperties, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreAccountingPropertiesRow As NorroDex.tabStoreAccountingPropertiesRow = DataSetToSync.tabStoreAccountingProperties.NewtabStoreAccountingPropertiesRow
						tabStoreAccountingPropertiesRow.StoreID = CashRegisterID
						tabStoreAccountingPropertiesRow.ImpersonalAccountsLength = 0
						tabStoreAccountingPropertiesRow.MandateNo = 0
						tabStoreAccountingPropertiesRow.FinancialYearBeginMonth = 1
						tabStoreAccountingPropertiesRow.AccountProlongation = ""
						' The second assignment wins, so new stores start with
						' ImpersonalAccountsLength 4.
						tabStoreAccountingPropertiesRow.ImpersonalAccountsLength = 4
						DataSetToSync.tabStoreAccountingProperties.AddtabStoreAccountingPropertiesRow(tabStoreAccountingPropertiesRow)
						DataSetToSync.tabStoreAccountingProperties.AcceptChanges()
					End If
				End Using

#End Region

#Region " Create Store Cash Accounting Fields. "
				' Adds one cash accounting field row per D_T field that this store does not yet
				' have.
				Me.Sync_D_T_FileFieldsWithStoreCashAccountingFields(DataSetToSync, CashRegisterID)

#End Region

#Region " Create Store Cash Accounting Properties. "
				Using Viw As New DataView(DataSetToSync.tabStoreCashAccountingProperties, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreCashAccountingPropertiesRow As NorroDex.tabStoreCashAccountingPropertiesRow = DataSetToSync.tabStoreCashAccountingProperties.NewtabStoreCashAccountingPropertiesRow
						tabStoreCashAccountingPropertiesRow.StoreID = CashRegisterID
						tabStoreCashAccountingPropertiesRow.ExportPath = ""
						tabStoreCashAccountingPropertiesRow.CashAccountNo = 0
						tabStoreCashAccountingPropertiesRow.UseDatevCSVFile = False
						DataSetToSync.tabStoreCashAccountingProperties.AddtabStoreCashAccountingPropertiesRow(tabStoreCashAccountingPropertiesRow)
						DataSetToSync.tabStoreCashAccountingProperties.AcceptChanges()
					End If
				End Using

#End Region

#Region " Create Store Cash Accounting Templates. "

				Dim tabStoreCashAccountingTemplatesTable As NorroDex.tabStoreCashAccountingTemplatesDataTable = DataSetToSync.tabStoreCashAccountingTemplates
				' As with the wage templates, these are table-wide column defaults that only
				' affect rows created later.
				tabStoreCashAccountingTemplatesTable.CashAccountingFieldIDColumn.DefaultValue = -1
				tabStoreCashAccountingTemplatesTable.TaxKeyContraAccountColumn.DefaultValue = ""
				tabStoreCashAccountingTemplatesTable.ContraAccountColumn.DefaultValue = 0
				tabStoreCashAccountingTemplatesTable.TaxKeyAccountColumn.DefaultValue = ""
				tabStoreCashAccountingTemplatesTable.AccountColumn.DefaultValue = 0
				tabStoreCashAccountingTemplatesTable.CostCenterColumn.DefaultValue = ""
				tabStoreCashAccountingTemplatesTable.TextColumn.DefaultValue = ""
				tabStoreCashAccountingTemplatesTable.ChangeSignColumn.DefaultValue = False
				tabStoreCashAccountingTemplatesTable.Round510Column.DefaultValue = False
				tabStoreCashAccountingTemplatesTable.ShowDetailPositionsColumn.DefaultValue = False
				tabStoreCashAccountingTemplatesTable.CompressToMonthColumn.DefaultValue = False
				tabStoreCashAccountingTemplatesTable.BookWithoutCostCenterColumn.DefaultValue = False
				tabStoreCashAccountingTemplatesTable.KeyWordsColumn.DefaultValue = ""
				DataSetToSync.tabStoreCashAccountingTemplates.AcceptChanges()

#End Region

#Region " Create Store Accounting Keys. "
				' Runs for new stores, which have no key rows yet, so the 16 blank keys are
				' created.
				Me.CreateStoreAccountingKeyTable(DataSetToSync, CashRegisterID)
#End Region

#Region " Create Stores ToshibaTecImportLogs. "
				' Each new store gets one starting log row per log table, with period month and
				' year 0 and zero counts.
				Using Viw As New DataView(DataSetToSync.tabStoreToshibaTecImportLog, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreToshibaTecImportLogRow As NorroDex.tabStoreToshibaTecImportLogRow = DataSetToSync.tabStoreToshibaTecImportLog.NewtabStoreToshibaTecImportLogRow
						tabStoreToshibaTecImportLogRow.StoreID = CashRegisterID
						tabStoreToshibaTecImportLogRow.ImportDate = RestoredCurrentDate
						tabStoreToshibaTecImportLogRow.ImportFile = ""
						tabStoreToshibaTecImportLogRow.PeriodMonth = 0
						tabStoreToshibaTecImportLogRow.PeriodYear = 0
						tabStoreToshibaTecImportLogRow.LastImportMode = ImportModes.SingleCall
						DataSetToSync.tabStoreToshibaTecImportLog.AddtabStoreToshibaTecImportLogRow(tabStoreToshibaTecImportLogRow)
						tabStoreToshibaTecImportLogRow.AcceptChanges()
					End If
				End Using

#End Region

#Region " Create Store Cash Accounting Export Logs. "
				Using Viw As New DataView(DataSetToSync.tabStoreCashAccountingExportLog, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreCashAccountingExportLogRow As NorroDex.tabStoreCashAccountingExportLogRow = DataSetToSync.tabStoreCashAccountingExportLog.NewtabStoreCashAccountingExportLogRow
						tabStoreCashAccountingExportLogRow.StoreID = CashRegisterID
						tabStoreCashAccountingExportLogRow.ExportDate = RestoredCurrentDate
						tabStoreCashAccountingExportLogRow.ExportFileName = ""
						tabStoreCashAccountingExportLogRow.ExportIniFileName = ""
						tabStoreCashAccountingExportLogRow.PeriodMonth = 0
						tabStoreCashAccountingExportLogRow.PeriodYear = 0
						tabStoreCashAccountingExportLogRow.ExportedBookingsCount = 0
						DataSetToSync.tabStoreCashAccountingExportLog.AddtabStoreCashAccountingExportLogRow(tabStoreCashAccountingExportLogRow)
						tabStoreCashAccountingExportLogRow.AcceptChanges()
					End If
				End Using
#End Region

#Region " Create Store Wage Export Logs. "
				Using Viw As New DataView(DataSetToSync.tabStoreWageExportLog, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreWageExportLogRow As NorroDex.tabStoreWageExportLogRow = DataSetToSync.tabStoreWageExportLog.NewtabStoreWageExportLogRow
						tabStoreWageExportLogRow.StoreID = CashRegisterID
						tabStoreWageExportLogRow.ExportDate = RestoredCurrentDate
						tabStoreWageExportLogRow.ExportFileName = ""
						tabStoreWageExportLogRow.ExportIniFileName = ""
						tabStoreWageExportLogRow.PeriodMonth = 0
						tabStoreWageExportLogRow.PeriodYear = 0
						tabStoreWageExportLogRow.ExportedValuesCount = 0
						DataSetToSync.tabStoreWageExportLog.AddtabStoreWageExportLogRow(tabStoreWageExportLogRow)
						tabStoreWageExportLogRow.AcceptChanges()
					End If
				End Using
#End Region

#Region " Create Quadato Schlachterei QS-Properties: Stores will not be inserted here a second time. "
				' The store's ZalbeVia accounting properties start with empty paths, account
				' numbers 0 and every option switched off.
				Using Viw As New DataView(DataSetToSync.tabStoreZalbeViaAccountingProperties, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreZalbeViaAccountingPropertiesRow As NorroDex.tabStoreZalbeViaAccountingPropertiesRow = DataSetToSync.tabStoreZalbeViaAccountingProperties.NewtabStoreZalbeViaAccountingPropertiesRow
						tabStoreZalbeViaAccountingPropertiesRow.StoreID = CashRegisterID
						tabStoreZalbeViaAccountingPropertiesRow.ExportPath = ""
						tabStoreZalbeViaAccountingPropertiesRow.ImportPath = ""
						tabStoreZalbeViaAccountingPropertiesRow.CreditorNo = 0
						tabStoreZalbeViaAccountingPropertiesRow.ClearingAccount = 0

						tabStoreZalbeViaAccountingPropertiesRow.BookDifferences = False
						tabStoreZalbeViaAccountingPropertiesRow.TransCodeAlways = False

						tabStoreZalbeViaAccountingPropertiesRow.BookAlways = False

						tabStoreZalbeViaAccountingPropertiesRow.ExportWithDocuments = False
						tabStoreZalbeViaAccountingPropertiesRow.NextZalbeViaPaginNo = 0
						DataSetToSync.tabStoreZalbeViaAccountingProperties.AddtabStoreZalbeViaAccountingPropertiesRow(tabStoreZalbeViaAccountingPropertiesRow)
						tabStoreZalbeViaAccountingPropertiesRow.AcceptChanges()
					End If
				End Using
#End Region

#Region " Create Quadato Schlachterei QS-Import Logs: Stores will not be inserted here a second time. "
				Using Viw As New DataView(DataSetToSync.tabStoreZalbeViaImportLog, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreZalbeViaImportLogRow As NorroDex.tabStoreZalbeViaImportLogRow = DataSetToSync.tabStoreZalbeViaImportLog.NewtabStoreZalbeViaImportLogRow
						tabStoreZalbeViaImportLogRow.StoreID = CashRegisterID
						tabStoreZalbeViaImportLogRow.ImportDate = RestoredCurrentDate
						tabStoreZalbeViaImportLogRow.ImportedInvoicesCount = 0
						tabStoreZalbeViaImportLogRow.ImportedInvoicesTotalAmountBrut = 0.0#
						tabStoreZalbeViaImportLogRow.PeriodMonth = 0
						tabStoreZalbeViaImportLogRow.PeriodYear = 0
						tabStoreZalbeViaImportLogRow.LastImportMode = ImportModes.SingleCall
						DataSetToSync.tabStoreZalbeViaImportLog.AddtabStoreZalbeViaImportLogRow(tabStoreZalbeViaImportLogRow)
						tabStoreZalbeViaImportLogRow.AcceptChanges()
					End If
				End Using
#End Region

#Region " Create Quadato Schlachtereit QS-Export Logs: Stores will not be inserted here a second time. "
				Using Viw As New DataView(DataSetToSync.tabStoreZalbeViaExportLog, "StoreID=" & CashRegisterID.ToString.Trim, "", DataViewRowState.CurrentRows)
					If Viw Is Nothing OrElse Viw.Count <= 0 Then
						Dim tabStoreZalbeViaExportLogRow As NorroDex.tabStoreZalbeViaExportLogRow = DataSetToSync.tabStoreZalbeViaExportLog.NewtabStoreZalbeViaExportLogRow
						tabStoreZalbeViaExportLogRow.StoreID = CashRegisterID
						tabStoreZalbeViaExportLogRow.ExportDate = RestoredCurrentDate
						tabStoreZalbeViaExportLogRow.ExportedBookingsCount = 0
						tabStoreZalbeViaExportLogRow.PeriodMonth = 0
						tabStoreZalbeViaExportLogRow.PeriodYear = 0
						tabStoreZalbeViaExportLogRow.ExportFileName = ""
						tabStoreZalbeViaExportLogRow.ExportIniFileName = ""
						DataSetToSync.tabStoreZalbeViaExportLog.AddtabStoreZalbeViaExportLogRow(tabStoreZalbeViaExportLogRow)
						tabStoreZalbeViaExportLogRow.AcceptChanges()
					End If
				End Using
#End Region
			End If
		Next

		' These checks run on every Init, whether or not stores were created, so losing a licence
		' clears the related settings the next time the program starts.
		If Not (MyLicence.CashLicence) And Not (MyLicence.WageLicence) Then
			GeneralProperties.GeneralStoreDataImportPath = ""
		End If

		' Here we have to clear AccountingSystem if neither cash nor Quadato Schlachterei QS accounting is licenced.
		If Not (MyLicence.CashLicence) And Not (MyLicence.ZalbeViaLicence) Then
			' The accounting system is reset only when both the cash and the ZalbeVia licence are
			' missing, since either one still uses it.
			GeneralProperties.AccountingSystemID = AccountingSystemIDs.None
			GeneralProperties.GeneralAccountExportPath = ""
		End If

		If Not (MyLicence.WageLicence) Then
			GeneralProperties.WageSystemID = 0
			GeneralProperties.GeneralWageExportPath = ""
		End If
		' Commits the general options row, so the cleared paths and IDs are treated as the stored
		' state.
		GeneralProperties.AcceptChanges()

	End Sub

#Region " SyncWageTemplatesWithExcluded_P_FileFields() "

	''' <summary>
	''' For each wage template, deletes the mappings whose P-field is visible and excluded, then
	''' deletes the template too if none of its mappings remain. Worked cases: 3 mappings with 1
	''' excluded counts as changed; 3 with 3 excluded counts as removed; a template with 0 mappings
	''' also satisfies 0 = 0 and is removed.
	''' </summary>
	Friend Function SyncWageTemplatesWithExcluded_P_FileFields() As SyncWageTemplatesWithExcluded_P_FileFieldsResult
		Dim SyncResult As New SyncWageTemplatesWithExcluded_P_FileFieldsResult

#Region " RemovefAllExcludedP_FileFieldsFromAllTemplates. "
		SyncResult.TemplatesRemoved = 0
		SyncResult.TemplatesChanged = 0
		Using TemplatesView As New DataView(StoresWageTemplates, "", "", DataViewRowState.CurrentRows)
			For Each rowView As DataRowView In TemplatesView
				Dim tabStoreWageTemplatesRow As NorroDex.tabStoreWageTemplatesRow = rowView.Row
				Dim TotalRowsRemovedCount As Integer = 0
				Dim MappingsView As New DataView(StoresWageTemplate_P_FileFieldMappings, "WageTemplateID=" & tabStoreWageTemplatesRow.WageTemplateID.ToString, "", DataViewRowState.CurrentRows)
				Dim TotalRowsCount As Integer = MappingsView.Count
				For Each rowView2 As DataRowView In MappingsView
					Dim tabStoreWageTemplate_P_FileFieldsMappingRow As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingRow = rowView2.Row
					' This is the class's Default property: True only for a field that is both
					' visible and excluded.
					If Is_P_FileFieldExcluded(tabStoreWageTemplate_P_FileFieldsMappingRow.P_FileFieldID) Then
						tabStoreWageTemplate_P_FileFieldsMappingRow.Delete()
						TotalRowsRemovedCount += 1
					End If
				Next
				MappingsView.Dispose()
				If TotalRowsCount = TotalRowsRemovedCount Then
					tabStoreWageTemplatesRow.Delete()
					SyncResult.TemplatesRemoved += 1
				ElseIf TotalRowsRemovedCount > 0 Then
					SyncResult.TemplatesChanged += 1
				End If
			Next
		End Using
#End Region

		' The deletions are committed at the end, after both loops, which removes the deleted rows
		' from the tables.
		StoresWageTemplate_P_FileFieldMappings.AcceptChanges()
		StoresWageTemplates.AcceptChanges()
		Return SyncResult
	End Function

#End Region

	''' <summary>
	''' For each field with DFileFieldNo &gt;= 0, adds a row for this store when none links to the
	''' field, with all three links at -1. Existing rows are never changed, so the method can be
	''' rerun and adds only what is missing.
	''' </summary>
	Friend Sub Sync_D_T_FileFieldsWithStoreCashAccountingFields(ByVal DataSetToSync As NorroDex, ByVal StoreID As Integer)

		For Each tab_D_T_FileFieldsRow As NorroDex.tab_D_T_FileFieldsRow In DataSetToSync.tab_D_T_FileFields.Rows
			If tab_D_T_FileFieldsRow.DFileFieldNo >= 0 Then
				' ToList never returns Nothing, so the Count test is the check that decides.
				Dim tabStoreCashAccountingFieldsRowList As List(Of NorroDex.tabStoreCashAccountingFieldsRow) = DataSetToSync.tabStoreCashAccountingFields.Where(Function(FieldsRow As NorroDex.tabStoreCashAccountingFieldsRow) (FieldsRow.StoreID = StoreID) AndAlso (FieldsRow.D_T_FileFieldID = tab_D_T_FileFieldsRow.D_T_FileFieldID)).ToList

				If tabStoreCashAccountingFieldsRowList Is Nothing OrElse tabStoreCashAccountingFieldsRowList.Count = 0 Then
					Dim tabStoreCashAccountingFieldsRow As NorroDex.tabStoreCashAccountingFieldsRow = DataSetToSync.tabStoreCashAccountingFields.NewtabStoreCashAccountingFieldsRow
					tabStoreCashAccountingFieldsRow.StoreID = StoreID
					tabStoreCashAccountingFieldsRow.D_T_FileFieldID = tab_D_T_FileFieldsRow.D_T_FileFieldID
					tabStoreCashAccountingFieldsRow.A_FileRecordTypeID = -1
					tabStoreCashAccountingFieldsRow.L_FilePaymentTypeID = -1
					tabStoreCashAccountingFieldsRow.R_FilePaymentTypeID = -1
					' Only detail-capable fields with numbers 10 to 13 get a record type, pointing
					' to the seeded A_FileRecordTypes 2, 0, 1 and 3; every other number keeps -1.
					If tab_D_T_FileFieldsRow.CanShowDetailPositions Then
						Select Case tab_D_T_FileFieldsRow.DFileFieldNo
							Case 10 ' Petty Cash
								tabStoreCashAccountingFieldsRow.A_FileRecordTypeID = 2
							Case 11 ' Lohn
								tabStoreCashAccountingFieldsRow.A_FileRecordTypeID = 0
							Case 12 ' Vorschuss
								tabStoreCashAccountingFieldsRow.A_FileRecordTypeID = 1
							Case 13 ' Essensmarken
								tabStoreCashAccountingFieldsRow.A_FileRecordTypeID = 3
							Case Else
						End Select
					End If
					DataSetToSync.tabStoreCashAccountingFields.AddtabStoreCashAccountingFieldsRow(tabStoreCashAccountingFieldsRow)
					tabStoreCashAccountingFieldsRow.AcceptChanges()
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Creates the petty mapping rows for a store from the record type catalogue. Its precondition
	''' is that the store has no mapping with a record type other than -1; otherwise it throws.
	''' </summary>
	Friend Sub Sync_A_FileRecordTypesWithStoreWagePettyMapping(ByVal DataSetToSync As NorroDex, ByVal StoreID As Integer)

#Region " Verify that no Store_Petty_Templates already exists. "
		' Rows with A_FileRecordTypeID -1 are excluded from the filter, so only real record-type
		' mappings break the precondition.
		Dim tabStoreWagePettyMappingView As New DataView(DataSetToSync.tabStoreWagePettyMapping, "StoreID=" & StoreID.ToString & " AND A_FileRecordTypeID<>" & (-1).ToString, "", DataViewRowState.CurrentRows)
		Try
			If tabStoreWagePettyMappingView IsNot Nothing AndAlso tabStoreWagePettyMappingView.Count > 0 Then
				Throw New ApplicationException("Fehler bei Synchronisation WagePettyMappings für Store_ID " & StoreID.ToString & ": Konsistenzfehler, A-FileRecordTypes sind bereits vorhanden!")
			End If
		Finally
			If tabStoreWagePettyMappingView IsNot Nothing Then
				tabStoreWagePettyMappingView.Dispose()
			End If
		End Try
#End Region
		For Each tab_A_FileRecordTypesRow As NorroDex.tab_A_FileRecordTypesRow In DataSetToSync.tab_A_FileRecordTypes.Rows
			' RecordType 0 (the seeded "Lohn" row) gets IsWageMapped set, and RecordType 1
			' ("Vorschuss") gets IsWageAdvanceMapped. Types with any other RecordType get no row.
			If tab_A_FileRecordTypesRow.RecordType = 0 Then
				Dim TabStoreWagePettyMappingRow As NorroDex.tabStoreWagePettyMappingRow = Nothing
				TabStoreWagePettyMappingRow = DataSetToSync.tabStoreWagePettyMapping.NewtabStoreWagePettyMappingRow
				TabStoreWagePettyMappingRow.StoreID = StoreID
				TabStoreWagePettyMappingRow.A_FileRecordTypeID = tab_A_FileRecordTypesRow.A_FileRecordTypeID
				TabStoreWagePettyMappingRow.L_FilePaymentTypeID = -1
				TabStoreWagePettyMappingRow.IsWageMapped = True
				TabStoreWagePettyMappingRow.IsWageAdvanceMapped = False
				TabStoreWagePettyMappingRow.IsWorkWearMapped = False
				DataSetToSync.tabStoreWagePettyMapping.Rows.Add(TabStoreWagePettyMappingRow)
				TabStoreWagePettyMappingRow.AcceptChanges()
			End If

			If tab_A_FileRecordTypesRow.RecordType = 1 Then
				Dim TabStoreWagePettyMappingRow As NorroDex.tabStoreWagePettyMappingRow = Nothing
				TabStoreWagePettyMappingRow = DataSetToSync.tabStoreWagePettyMapping.NewtabStoreWagePettyMappingRow
				TabStoreWagePettyMappingRow.StoreID = StoreID
				TabStoreWagePettyMappingRow.A_FileRecordTypeID = tab_A_FileRecordTypesRow.A_FileRecordTypeID
				TabStoreWagePettyMappingRow.L_FilePaymentTypeID = -1
				TabStoreWagePettyMappingRow.IsWageMapped = False
				TabStoreWagePettyMappingRow.IsWageAdvanceMapped = True
				TabStoreWagePettyMappingRow.IsWorkWearMapped = False
				DataSetToSync.tabStoreWagePettyMapping.Rows.Add(TabStoreWagePettyMappingRow)
				TabStoreWagePettyMappingRow.AcceptChanges()
			End If
		Next
	End Sub

#End Region

#Region " Structures "

	''' <summary>
	''' Counts returned by SyncWageTemplatesWithExcluded_P_FileFields; a removed template is counted
	''' only as removed, never also as changed.
	''' </summary>
	Friend Structure SyncWageTemplatesWithExcluded_P_FileFieldsResult
		Public TemplatesRemoved As Integer
		Public TemplatesChanged As Integer
	End Structure

#End Region

#Region " Properties "

	Friend ReadOnly Property Licence() As Licence
		Get
			Return MyLicence
		End Get
	End Property

	Friend ReadOnly Property Dataset() As NorroDex
		Get
			Return MyNorroDex
		End Get
	End Property

	Friend ReadOnly Property AccountingSystems() As NorroDex.tabAccountingSystemsDataTable
		Get
			Return MyNorroDex.tabAccountingSystems
		End Get
	End Property

	Friend ReadOnly Property WageSystems() As NorroDex.tabWageSystemsDataTable
		Get
			Return MyNorroDex.tabWageSystems
		End Get
	End Property

	Friend ReadOnly Property DataSupportTypes() As NorroDex.tabDataSupportTypesDataTable
		Get
			Return MyNorroDex.tabDataSupportTypes
		End Get
	End Property

	''' <summary>
	''' Returns a new array of store numbers sorted ascending. Worked case: rows 205 and 101 give
	''' {101, 205}. With no stores, Dim StoreNos(-1) yields an empty array.
	''' </summary>
	Friend ReadOnly Property Stores() As Integer()
		Get
			Dim StoreNo As Integer
			Dim iCounter As Integer
			Dim ionenview As New DataView(MyNorroDex.tabStoreProperties, "", "StoreNo", DataViewRowState.CurrentRows)
			Dim StoreNos(ionenview.Count - 1) As Integer

			For iCounter = 0 To ionenview.Count - 1
				StoreNo = Convert.ToInt32(ionenview.Item(iCounter).Row("StoreNo"))
				StoreNos(iCounter) = StoreNo
			Next
			Return StoreNos
		End Get
	End Property

	Friend ReadOnly Property Store() As Store
		Get
			Return MyCurrentStore
		End Get
	End Property

	''' <summary>
	''' Throws IndexOutOfRangeException while the options table is empty, that is, before a database
	''' has been loaded or created.
	''' </summary>
	Friend ReadOnly Property GeneralProperties() As NorroDex.tabGeneralOptionsRow
		Get
			Return MyNorroDex.tabGeneralOptions.Rows(0)
		End Get
	End Property

#Region " Stores-Properties for UI-Edit. "
	Friend ReadOnly Property StoresProperties() As NorroDex.tabStorePropertiesDataTable
		Get
			Return MyNorroDex.tabStoreProperties
		End Get
	End Property
#End Region

	Friend ReadOnly Property StoresAccountingProperties() As NorroDex.tabStoreAccountingPropertiesDataTable
		Get
			Return MyNorroDex.tabStoreAccountingProperties
		End Get
	End Property

	Friend ReadOnly Property PersNoMappingModes() As NorroDex.tabPersNoMappingModesDataTable
		Get
			Return MyNorroDex.tabPersNoMappingModes
		End Get
	End Property

	Friend ReadOnly Property ModesOfEmployment() As NorroDex.tabModesOfEmploymentDataTable
		Get
			Return MyNorroDex.tabModesOfEmployment
		End Get
	End Property

	''' <summary>
	''' Returns the general options number when it lies between 1000 and 999999, otherwise 0. Worked
	''' cases: 999 gives 0, and message 151 is shown if fShowErrorMsg is True; 12345 gives 12345.
	''' </summary>
	Friend Function GetDatevBeraterNo(ByVal fShowErrorMsg As Boolean) As Integer
		Dim DatevBeraterNo As Integer = 0

		With GeneralProperties
			If (.DatevBeraterNo >= 1000) And (.DatevBeraterNo <= 999999) Then
				DatevBeraterNo = .DatevBeraterNo
			Else
				If fShowErrorMsg Then
					MyMessenger.Message(151).Show()
				End If
			End If
		End With

		Return DatevBeraterNo

	End Function

	''' <summary>
	''' A new view over the live VAT table on every call; GetVATTypeID and GetVATPercent use only
	''' its Table.
	''' </summary>
	Friend ReadOnly Property VATTypes() As DataView
		Get
			Return New System.Data.DataView(MyNorroDex.tabVATTypes, "", "", DataViewRowState.CurrentRows)
		End Get
	End Property

	Friend ReadOnly Property BookingAmountTypes() As NorroDex.tabBookingAmountTypesDataTable
		Get
			Return MyNorroDex.tabBookingAmountTypes
		End Get
	End Property

	Friend ReadOnly Property WageTypes() As NorroDex.TabWageTypesDataTable
		Get
			Return MyNorroDex.TabWageTypes
		End Get
	End Property

	Friend ReadOnly Property StoresGlobalCallLog() As NorroDex.tabStoreGlobalCallLogDataTable
		Get
			Return MyNorroDex.tabStoreGlobalCallLog
		End Get
	End Property

	''' <summary>
	''' Builds a new, detached table of the export formats for one accounting system. ID 2 yields
	''' formats 1 and 2; ID 1 yields 10; ID 4 yields 20; ID 0 yields -1 described as "&lt;Kein&gt;".
	''' Any other ID throws.
	''' </summary>
	Friend Function GetAccountingExportFormats(ByVal AccountingSystemID As AccountingSystemIDs) As NorroDex.tabCurrentAccountingExportFormatsDataTable
		Dim tabCurrentAccountingExportFormats As New NorroDex.tabCurrentAccountingExportFormatsDataTable
		Select Case AccountingSystemID
			Case AccountingSystemIDs.AccSystemDatev
				Dim tabCurrentAccountingExportFormatsRow As NorroDex.tabCurrentAccountingExportFormatsRow = tabCurrentAccountingExportFormats.NewtabCurrentAccountingExportFormatsRow
				tabCurrentAccountingExportFormatsRow.AccountingExportFormatID = AccountingExportFormatIDs.DatevCSV
				tabCurrentAccountingExportFormatsRow.AccountingExportFormatDescription = "Datev-Format (CSV)"
				tabCurrentAccountingExportFormats.AddtabCurrentAccountingExportFormatsRow(tabCurrentAccountingExportFormatsRow)

				Dim tabCurrentAccountingExportFormatsRow2 As NorroDex.tabCurrentAccountingExportFormatsRow = tabCurrentAccountingExportFormats.NewtabCurrentAccountingExportFormatsRow
				tabCurrentAccountingExportFormatsRow2.AccountingExportFormatID = AccountingExportFormatIDs.DatevPV
				tabCurrentAccountingExportFormatsRow2.AccountingExportFormatDescription = "Datev Postversand"
				tabCurrentAccountingExportFormats.AddtabCurrentAccountingExportFormatsRow(tabCurrentAccountingExportFormatsRow2)
			Case AccountingSystemIDs.AccSystemSBS
				Dim tabCurrentAccountingExportFormatsRow As NorroDex.tabCurrentAccountingExportFormatsRow = tabCurrentAccountingExportFormats.NewtabCurrentAccountingExportFormatsRow
				tabCurrentAccountingExportFormatsRow.AccountingExportFormatID = AccountingExportFormatIDs.SBSRewe
				tabCurrentAccountingExportFormatsRow.AccountingExportFormatDescription = "SBS-Meta-Format"
				tabCurrentAccountingExportFormats.AddtabCurrentAccountingExportFormatsRow(tabCurrentAccountingExportFormatsRow)
			Case AccountingSystemIDs.AccSystemSageOfficeLine
				Dim tabCurrentAccountingExportFormatsRow2 As NorroDex.tabCurrentAccountingExportFormatsRow = tabCurrentAccountingExportFormats.NewtabCurrentAccountingExportFormatsRow
				tabCurrentAccountingExportFormatsRow2.AccountingExportFormatID = AccountingExportFormatIDs.SageOfficeLine
				tabCurrentAccountingExportFormatsRow2.AccountingExportFormatDescription = "Sage-Office-Line-CSV-Format"
				tabCurrentAccountingExportFormats.AddtabCurrentAccountingExportFormatsRow(tabCurrentAccountingExportFormatsRow2)
			Case AccountingSystemIDs.None
				Dim tabCurrentAccountingExportFormatsRow As NorroDex.tabCurrentAccountingExportFormatsRow = tabCurrentAccountingExportFormats.NewtabCurrentAccountingExportFormatsRow
				tabCurrentAccountingExportFormatsRow.AccountingExportFormatID = AccountingExportFormatIDs.None
				tabCurrentAccountingExportFormatsRow.AccountingExportFormatDescription = AccSystemNone
				tabCurrentAccountingExportFormats.AddtabCurrentAccountingExportFormatsRow(tabCurrentAccountingExportFormatsRow)
			Case Else
				' The message shows the accounting system name stored in the general options,
				' which is looked up again here.
				Throw New ApplicationException("Unbekanntes Finanzbuchhaltungssystem. '" & Me.AccountingSystem & "' - Exportformat kann nicht ermittelt werden!")
		End Select
		tabCurrentAccountingExportFormats.AcceptChanges()
		Return tabCurrentAccountingExportFormats
	End Function

	Friend ReadOnly Property StoresToshibaTecImportLogs() As NorroDex.tabStoreToshibaTecImportLogDataTable
		Get
			Return MyNorroDex.tabStoreToshibaTecImportLog
		End Get
	End Property

	Friend ReadOnly Property CashAccountingDataSet() As CashAccountingDataSet
		Get
			Return MyCashAccountingDataSet
		End Get
	End Property

	Friend ReadOnly Property Stores_D_T_Files() As NorroDex.tabStore_D_T_FileDataTable
		Get
			Return MyNorroDex.tabStore_D_T_File
		End Get
	End Property

	Friend ReadOnly Property D_T_FileFields() As NorroDex.tab_D_T_FileFieldsDataTable
		Get
			Return MyNorroDex.tab_D_T_FileFields
		End Get
	End Property

	Friend ReadOnly Property A_FileRecordTypes() As NorroDex.tab_A_FileRecordTypesDataTable
		Get
			Return MyNorroDex.tab_A_FileRecordTypes
		End Get
	End Property

	Friend ReadOnly Property StoresMissingFiles() As NorroDex.tabStoreMissingFilesDataTable
		Get
			Return MyNorroDex.tabStoreMissingFiles
		End Get
	End Property

	Friend ReadOnly Property Stores_A_Files() As NorroDex.tabStore_A_FileDataTable
		Get
			Return MyNorroDex.tabStore_A_File
		End Get
	End Property

	Friend ReadOnly Property Stores_R_Files() As NorroDex.tabStore_R_FileDataTable
		Get
			Return MyNorroDex.tabStore_R_File
		End Get
	End Property

	Friend ReadOnly Property Stores_R_FilesPaymentTypes() As NorroDex.tabStore_R_FilePaymentTypesDataTable
		Get
			Return MyNorroDex.tabStore_R_FilePaymentTypes
		End Get
	End Property

	Friend ReadOnly Property Stores_K_Files() As NorroDex.tabStore_K_FileDataTable
		Get
			Return MyNorroDex.tabStore_K_File
		End Get
	End Property

	Friend ReadOnly Property Stores_L_Files() As NorroDex.tabStore_L_FileDataTable
		Get
			Return MyNorroDex.tabStore_L_File
		End Get
	End Property

	Friend ReadOnly Property Stores_L_FilesPaymentTypes() As NorroDex.tabStore_L_FilePaymentTypesDataTable
		Get
			Return MyNorroDex.tabStore_L_FilePaymentTypes
		End Get
	End Property

	Friend ReadOnly Property StoresCashAccountingFields() As NorroDex.tabStoreCashAccountingFieldsDataTable
		Get
			Return MyNorroDex.tabStoreCashAccountingFields
		End Get
	End Property

	Friend ReadOnly Property StoresCashAccountingProperties() As NorroDex.tabStoreCashAccountingPropertiesDataTable
		Get
			Return MyNorroDex.tabStoreCashAccountingProperties
		End Get
	End Property

	Friend ReadOnly Property StoresCashAccountingKeyCodes() As NorroDex.tabStoreCashAccountingKeyCodesDataTable
		Get
			Return MyNorroDex.tabStoreCashAccountingKeyCodes
		End Get
	End Property

	Friend ReadOnly Property StoresCashAccountingTemplates() As NorroDex.tabStoreCashAccountingTemplatesDataTable
		Get
			Return MyNorroDex.tabStoreCashAccountingTemplates
		End Get
	End Property

	Friend ReadOnly Property StoresCashAccountingExportLogs() As NorroDex.tabStoreCashAccountingExportLogDataTable
		Get
			Return MyNorroDex.tabStoreCashAccountingExportLog
		End Get
	End Property

	Friend ReadOnly Property Stores_D_T_Files_ConversionProtocols() As NorroDex.tabStore_D_T_File_ConversionProtocolDataTable
		Get
			Return MyNorroDex.tabStore_D_T_File_ConversionProtocol
		End Get
	End Property

	Friend ReadOnly Property WageDataSet() As WageDataSet
		Get
			Return MyWageDataSet
		End Get
	End Property

	Friend ReadOnly Property StoresPersonalMappings() As NorroDex.tabStorePersNoMappingDataTable
		Get
			Return MyNorroDex.tabStorePersNoMapping
		End Get
	End Property

	Friend ReadOnly Property Stores_P_Files() As NorroDex.tabStore_P_FileDataTable
		Get
			Return MyNorroDex.tabStore_P_File
		End Get
	End Property

	Friend ReadOnly Property Stores_N_Files() As NorroDex.tabStore_N_FileDataTable
		Get
			Return MyNorroDex.tabStore_N_File
		End Get
	End Property

	Friend ReadOnly Property StoresWageTemplates() As NorroDex.tabStoreWageTemplatesDataTable
		Get
			Return MyNorroDex.tabStoreWageTemplates
		End Get
	End Property

	Friend ReadOnly Property StoresWagePettyMappings() As NorroDex.tabStoreWagePettyMappingDataTable
		Get
			Return MyNorroDex.tabStoreWagePettyMapping
		End Get
	End Property

	Friend ReadOnly Property StoresWageProperties() As NorroDex.tabStoreWagePropertiesDataTable
		Get
			Return MyNorroDex.tabStoreWageProperties
		End Get
	End Property

	Friend ReadOnly Property StoresWageTemplate_P_FileFieldMappings() As NorroDex.tabStoreWageTemplate_P_FileFieldsMappingDataTable
		Get
			Return MyNorroDex.tabStoreWageTemplate_P_FileFieldsMapping
		End Get
	End Property

	Friend ReadOnly Property StoresWageTemplateModeOfEmploymentMappings() As NorroDex.tabStoreWageTemplatesModeOfEmploymentMappingDataTable
		Get
			Return MyNorroDex.tabStoreWageTemplatesModeOfEmploymentMapping
		End Get
	End Property

	Friend ReadOnly Property StoresWageDataTemplateColumnMappings() As NorroDex.tabStoreWageDataTemplateColumnMappingDataTable
		Get
			Return MyNorroDex.tabStoreWageDataTemplateColumnMapping
		End Get
	End Property

	Friend ReadOnly Property StoresWageExportLogs() As NorroDex.tabStoreWageExportLogDataTable
		Get
			Return MyNorroDex.tabStoreWageExportLog
		End Get
	End Property

	Friend ReadOnly Property Stores_P_Files_ConversionProtcols() As NorroDex.tabStore_P_File_ConversionProtocolDataTable
		Get
			Return MyNorroDex.tabStore_P_File_ConversionProtocol
		End Get
	End Property

	Friend ReadOnly Property P_FileFields() As NorroDex.tab_P_FileFieldsDataTable
		Get
			Return MyNorroDex.tab_P_FileFields
		End Get
	End Property

	Friend ReadOnly Property WageSecondFactorFields() As NorroDex.tabWageSecondFactorFieldsDataTable
		Get
			Return MyNorroDex.tabWageSecondFactorFields
		End Get
	End Property

#Region " ZalbeVia-Quadato Schlachterei Select Properties. "
	Friend ReadOnly Property StoresZalbeViaAccountingProperties() As NorroDex.tabStoreZalbeViaAccountingPropertiesDataTable
		Get
			Return MyNorroDex.tabStoreZalbeViaAccountingProperties
		End Get
	End Property
#End Region

#Region " ZalbeVia-Transcodes. "

	Friend ReadOnly Property StoresZalbeViaAccountingTranscodes() As NorroDex.tabStoreZalbeViaAccountingTranscodesDataTable
		Get
			Return MyNorroDex.tabStoreZalbeViaAccountingTranscodes
		End Get
	End Property
#End Region

	' do not change ValueTypeIDs! They must be the same for all accounting systems (not brand specific)!
	Friend ReadOnly Property AccountingValueTypes() As NorroDex.tabAccountingValueTypesDataTable
		Get
			Return MyNorroDex.tabAccountingValueTypes
		End Get
	End Property

#Region " Quadato Schlachterei QS-Loggings. "
	Friend ReadOnly Property StoresZalbeViaImportLogs() As NorroDex.tabStoreZalbeViaImportLogDataTable
		Get
			Return MyNorroDex.tabStoreZalbeViaImportLog
		End Get
	End Property

	Friend ReadOnly Property StoresZalbeViaExportLogs() As NorroDex.tabStoreZalbeViaExportLogDataTable
		Get
			Return MyNorroDex.tabStoreZalbeViaExportLog
		End Get
	End Property

	Friend ReadOnly Property StoresZalbeViaInvoiceConversionProtocols() As NorroDex.tabStoreZalbeViaInvoiceConversionProtocolDataTable
		Get
			Return MyNorroDex.tabStoreZalbeViaInvoiceConversionProtocol
		End Get
	End Property

	Friend ReadOnly Property StoresZalbeViaInvoiceImportProtocols() As NorroDex.tabStoreZalbeViaInvoiceImportProtocolDataTable
		Get
			Return MyNorroDex.tabStoreZalbeViaInvoiceImportProtocol
		End Get
	End Property

#End Region

	Friend ReadOnly Property ZalbeViaAccountingDataSet() As ZalbeViaAccountingDataSet
		Get
			Return MyZalbeViaAccountingDataSet
		End Get
	End Property

	Friend ReadOnly Property GridMarkupColor() As System.Drawing.Color
		Get
			Return Color.FromArgb(255, 249, 189)
		End Get
	End Property

#Region " Stores Dynamic Keys (Dynamic: Are inserted into the tabStorePropertiesRow after loaded. ) "
	Friend ReadOnly Property ImperatorPasssword() As String
		Get
			ImperatorPasssword = MyImperatorPassword
		End Get
	End Property

	''' <summary>
	''' Reads the ID from the general options and returns the matching name; if no row has that ID,
	''' indexing the empty view throws. The column name is looked up without regard to case.
	''' </summary>
	Friend ReadOnly Property AccountingSystem() As String
		Get
			Dim iAccountingSystemID As Integer
			iAccountingSystemID = Convert.ToInt32(MyNorroDex.tabGeneralOptions.Rows(0).Item("AccountingSystemID"))

			Dim ionenview As New DataView(MyNorroDex.tabAccountingSystems, "AccountingSystemID=" & iAccountingSystemID.ToString, "", DataViewRowState.CurrentRows)

			Return ionenview(0).Item("Accountingsystemname").ToString
		End Get
	End Property

	Friend ReadOnly Property WageSystem() As String
		Get
			Dim iWageSystemID As Integer
			iWageSystemID = Convert.ToInt32(MyNorroDex.tabGeneralOptions.Rows(0).Item("WageSystemID"))

			Dim ionenview As New DataView(MyNorroDex.tabWageSystems, "WageSystemID=" & iWageSystemID.ToString, "", DataViewRowState.CurrentRows)

			Return ionenview(0).Item("WageSystemName").ToString
		End Get
	End Property


	''' <summary>
	''' Returns 1 for each of the five wage system names handled; any other name, including
	''' "&lt;Kein&gt;", throws.
	''' </summary>
	Friend Function WageSystemNoCircleLowerBound() As Integer
		Dim LowerBound As Integer = 0

		Select Case Me.WageSystem
			Case WageSystemDatevLodas, WageSystemDatevLG
				LowerBound = 1
			Case WageSystemSBS
				LowerBound = 1
			Case WageSystemAddison
				LowerBound = 1
			Case WageSystemSageOfficeLine
				LowerBound = 1
			Case Else
				Throw New ApplicationException("Nicht unterstütztes Lohnsystem! " & WageSystem.ToString)
		End Select

		Return LowerBound
	End Function
	''' <summary>
	''' The upper bound depends on the wage system: the two systems in the first Case allow 99999,
	''' the next and the last allow 9999999, and the fourth allows 99999999. Unknown names throw.
	''' </summary>
	Friend Function WageSystemNoCircleUpperBound() As Integer
		Dim UpperBound As Integer = 0

		Select Case Me.WageSystem
			Case WageSystemDatevLodas, WageSystemDatevLG
				UpperBound = 99999
			Case WageSystemSBS
				UpperBound = 9999999
			Case WageSystemAddison
				UpperBound = 99999999
			Case WageSystemSageOfficeLine
				UpperBound = 9999999
			Case Else
				Throw New ApplicationException("Nicht unterstütztes Lohnsystem! " & WageSystem.ToString)
		End Select

		Return UpperBound
	End Function
#End Region

	''' <summary>
	''' Zero is never reported as a VAT percentage, even though the seeded type 0 has 0 percent.
	''' </summary>
	Friend Function IsVATPercent(ByVal Value As Double) As Boolean
		Dim fRet As Boolean = False
		If (Value <> 0) AndAlso (GetVATTypeID(Value) <> -1) Then
			fRet = True
		End If
		Return fRet
	End Function
	''' <summary>
	''' Returns -1 when no VAT type has this percentage. The two replacements turn a comma decimal
	''' separator, as in "7,5", into the point the DataView filter needs, giving "VATPercent=7.5".
	''' Worked case with the seeded rows: 19 gives "19" and type 2.
	''' </summary>
	Friend Function GetVATTypeID(ByVal VATPercent As Double) As Integer
		Dim iRetValue As Integer = -1

		Dim sVATPercent As String = VATPercent.ToString.Replace(".", "")
		sVATPercent = sVATPercent.Replace(",", ".")
		Using View As New DataView(Me.VATTypes.Table, "VATPercent=" & sVATPercent, "", DataViewRowState.CurrentRows)
			If View.Count > 0 Then
				iRetValue = CType(View(0).Row, NorroDex.tabVATTypesRow).VATTypeID
			End If
		End Using

		Return iRetValue
	End Function

	''' <summary>
	''' Rows.Find searches the table's primary key; an unknown type gives -1.
	''' </summary>
	Friend Function GetVATPercent(ByVal VATTypeID As Integer) As Double
		Dim VATPercent As Double = -1.0#

		Dim VATTypesRow As NorroDex.tabVATTypesRow = CType(Me.VATTypes.Table.Rows.Find(VATTypeID), NorroDex.tabVATTypesRow)
		If VATTypesRow IsNot Nothing Then
			VATPercent = VATTypesRow.VATPercent
		End If
		Return VATPercent
	End Function

#Region " ChangeAccountingSytem() "

	''' <summary>
	''' Clears the general options number unless either system is one of the three the condition
	''' tests, then resets each store's cost center and lets the Store object clear its accounting
	''' data. The store that was shown before is selected again at the end.
	''' </summary>
	Friend Sub ChangeAccountingSytem()
		' And does not short-circuit, so both name lookups run, and either one throws if its
		' stored ID is missing from its table.
		If Me.AccountingSystem <> AccSystemDatev And Me.WageSystem <> WageSystemDatevLG And Me.WageSystem <> WageSystemDatevLodas Then
			Me.GeneralProperties.DatevBeraterNo = 0
			Me.GeneralProperties.AcceptChanges()
			Me.GeneralProperties.Table.AcceptChanges()
		End If
		' Store events are off while the stores are walked, as in the import's global call: each commit
		' would have Main reselect the shown store. That store is selected again afterwards.
		Dim ShownStoreNo As Integer = Me.Store.StoreNo
		Me.Store.DoEvents = False
		For Each tabStorePropertiesRow As NorroDex.tabStorePropertiesRow In Me.StoresProperties
			Me.Store.SelectStore(tabStorePropertiesRow.StoreNo)

			tabStorePropertiesRow.StoreCostCenter = ""
			tabStorePropertiesRow.CostCenterCircleNo = 0
			tabStorePropertiesRow.AcceptChanges()

			Me.Store.ClearForAccountingSystemChange()
		Next
		Me.Store.DoEvents = True
		Me.Store.SelectStore(ShownStoreNo)

	End Sub

	''' <summary>
	''' Resets cost centers, empties all wage template tables for every store, then selects each
	''' store and calls ClearData(True). Store events stay on here, and the last store in table
	''' order is left selected.
	''' </summary>
	Friend Sub ChangeWageSystem()

		If Me.AccountingSystem <> AccSystemDatev And Me.WageSystem <> WageSystemDatevLG And Me.WageSystem <> WageSystemDatevLodas Then
			Me.GeneralProperties.DatevBeraterNo = 0
			Me.GeneralProperties.AcceptChanges()
			Me.GeneralProperties.Table.AcceptChanges()
		End If

		For Each tabStorePropertiesRow As NorroDex.tabStorePropertiesRow In Me.StoresProperties
			tabStorePropertiesRow.StoreCostCenter = ""
			tabStorePropertiesRow.CostCenterCircleNo = 0
			tabStorePropertiesRow.AcceptChanges()
		Next
		StoresProperties.AcceptChanges()

		Me.StoresWageDataTemplateColumnMappings.Clear()
		Me.StoresWageDataTemplateColumnMappings.AcceptChanges()

		Me.StoresWageDataTemplateColumnMappings.Clear()
		Me.StoresWageDataTemplateColumnMappings.AcceptChanges()

		Me.StoresWageTemplateModeOfEmploymentMappings.Clear()
		Me.StoresWageTemplateModeOfEmploymentMappings.AcceptChanges()

		Me.StoresWageTemplate_P_FileFieldMappings.Clear()
		Me.StoresWageTemplate_P_FileFieldMappings.AcceptChanges()

		Me.StoresWageTemplates.Clear()
		Me.StoresWageTemplates.AcceptChanges()

		Me.StoresZalbeViaAccountingTranscodes.AcceptChanges()

		For Each tabStorePropertiesRow As NorroDex.tabStorePropertiesRow In MyNorroDex.tabStoreProperties
			Me.Store.SelectStore(tabStorePropertiesRow.StoreNo)
			Me.Store.ClearData(True)
		Next
	End Sub

#End Region

#Region " ParentForm() "
	Friend Property Parentform() As Form
		Set(ByVal Value As Form)
			MyParentForm = Value
		End Set
		Get
			Return MyParentForm
		End Get
	End Property

#End Region


	''' <summary>
	''' Default property, so it can be called as Me(id). A field that is excluded but not visible
	''' returns False.
	''' </summary>
	Default Friend ReadOnly Property Is_P_FileFieldExcluded(ByVal P_FileFieldID As Integer) As Boolean
		Get
			Dim fFileFieldExcluded As Boolean = False
			Dim P_FileFieldsView As DataView
			P_FileFieldsView = New DataView(Me.P_FileFields, "IsVisible=True And Exclude=True And P_FileFieldID=" & P_FileFieldID.ToString, "", DataViewRowState.CurrentRows)
			If P_FileFieldsView.Count > 0 Then
				fFileFieldExcluded = True
			End If
			P_FileFieldsView.Dispose()
			Is_P_FileFieldExcluded = fFileFieldExcluded
		End Get
	End Property

	''' <summary>
	''' Builds the text of a store entry: its number, then optionally the name and mandate numbers
	''' in brackets. With a wage licence and both mandate numbers equal to 5: "123 (Mitte, Mdt.-Nr.
	''' 5)". With 5 and 7: "123 (Mitte, Mdt.-Nr. Fibu 5, Mdt.-Nr. Lohn 7)". With no name and no
	''' numbers: "123". A store number that does not exist throws when view item 0 is read.
	''' </summary>
	Friend Function GetStoreInfo(ByVal StoreNo As Integer) As String
		Dim tmpStoreID As Integer
		Dim StoreInfo As String = ""
		Dim tmpDatevBeraterNo As Integer

		Dim tmpWageMandateNo As Integer

		Dim tmpStoresPropertiesView As DataView
		Dim tmpStoresAccountingPropertiesView As DataView
		Dim tmpStoresWagePropertiesView As DataView
		Dim tabStorePropertiesRow As NorroDex.tabStorePropertiesRow
		Dim tabStoreAccountingPropertiesRow As NorroDex.tabStoreAccountingPropertiesRow
		Dim tabStoreWagePropertiesRow As NorroDex.tabStoreWagePropertiesRow
		Dim StoreMandateInfo As String

		tmpStoresPropertiesView = New DataView(MyNorroDex.tabStoreProperties, "StoreNo=" & StoreNo.ToString, "", DataViewRowState.CurrentRows)
		tabStorePropertiesRow = CType(tmpStoresPropertiesView(0).Row, NorroDex.tabStorePropertiesRow)
		tmpStoreID = tabStorePropertiesRow.StoreID
		tmpStoresAccountingPropertiesView = New DataView(MyNorroDex.tabStoreAccountingProperties, "StoreID=" & tmpStoreID.ToString, "", DataViewRowState.CurrentRows)
		tabStoreAccountingPropertiesRow = CType(tmpStoresAccountingPropertiesView(0).Row, NorroDex.tabStoreAccountingPropertiesRow)

		' Without a wage licence tmpWageMandateNo keeps its default of 0, so only the accounting
		' number can appear.
		If Me.Licence.WageLicence Then
			tmpStoresWagePropertiesView = New DataView(MyNorroDex.tabStoreWageProperties, "StoreID=" & tmpStoreID.ToString, "", DataViewRowState.CurrentRows)
			tabStoreWagePropertiesRow = CType(tmpStoresWagePropertiesView(0).Row, NorroDex.tabStoreWagePropertiesRow)
			tmpWageMandateNo = tabStoreWagePropertiesRow.MandateNo
		End If

		tmpDatevBeraterNo = tabStoreAccountingPropertiesRow.MandateNo
		StoreMandateInfo = ""
		If tmpDatevBeraterNo <> 0 And tmpWageMandateNo <> 0 Then
			If tmpDatevBeraterNo = tmpWageMandateNo Then
				StoreMandateInfo = "Mdt.-Nr. " & tmpDatevBeraterNo.ToString
			End If
		End If

		If StoreMandateInfo = "" Then
			If tmpDatevBeraterNo > 0 Then
				StoreMandateInfo = "Mdt.-Nr. Fibu " & tmpDatevBeraterNo.ToString
			End If
			If tmpWageMandateNo > 0 Then
				If StoreMandateInfo <> "" Then
					StoreMandateInfo += ", "
				End If
				StoreMandateInfo += "Mdt.-Nr. Lohn " & tmpWageMandateNo.ToString
			End If
		End If

		StoreInfo = tabStorePropertiesRow.StoreNo.ToString

		If (tabStorePropertiesRow.StoreName.Length > 0) Or (StoreMandateInfo.Length > 0) Then
			StoreInfo += " ("
			If tabStorePropertiesRow.StoreName.Length > 0 Then
				StoreInfo += tabStorePropertiesRow.StoreName
			End If

			If StoreMandateInfo.Length > 0 Then
				If tabStorePropertiesRow.StoreName.Length > 0 Then
					StoreInfo += ", "
				End If
				StoreInfo += StoreMandateInfo
			End If
			StoreInfo += ")"
		End If
		Return StoreInfo
	End Function

	''' <summary>
	''' One entry per store in ascending StoreNo order; each entry begins with the store number,
	''' which GetStoreNoFromStoreInfo reads back.
	''' </summary>
	Friend Function GetStoreInfos() As System.Collections.Generic.List(Of String)
		Dim StoreNos() As Integer = Stores
		Dim StoreInfoList As New System.Collections.Generic.List(Of String)

		For Index As Integer = 0 To StoreNos.Length - 1
			StoreInfoList.Add(GetStoreInfo(StoreNos(Index)))
		Next
		Return StoreInfoList
	End Function


	''' <summary>
	''' Reads the leading digits of the trimmed text: "123 (Mitte)" gives 123, while "" and "abc"
	''' give -1. Nothing stored is checked, and a digit run too large for Integer makes
	''' Convert.ToInt32 throw.
	''' </summary>
	Friend Function GetStoreNoFromStoreInfo(ByVal StoreInfo As String) As Integer
		Dim StoreNoStr As String = ""
		Dim StoreNo As Integer = -1

		If (StoreInfo.Length > 0) Then
			StoreInfo = StoreInfo.Trim
			For StoreInfoCharCounter As Integer = 0 To StoreInfo.Length - 1
				Dim StoreNoChar As Char = Convert.ToChar(StoreInfo.Substring(StoreInfoCharCounter, 1))
				If StoreNoChar >= "0" And StoreNoChar <= "9" Then
					StoreNoStr &= StoreNoChar
				Else
					Exit For
				End If
			Next
		End If

		If (StoreNoStr.Length > 0) Then
			StoreNo = Convert.ToInt32(StoreNoStr)
		End If
		Return StoreNo
	End Function

	''' <summary>
	''' Unlike Is_P_FileFieldExcluded, this view also includes excluded fields that are not visible.
	''' </summary>
	Friend Function Excluded_P_FileFields() As DataView
		Return New System.Data.DataView(P_FileFields, "Exclude=True", "", System.Data.DataViewRowState.CurrentRows)
	End Function
#End Region

#Region " General Properties. "
	''' <summary>
	''' Only in memory; see LastImportMode for the value kept in the general options.
	''' </summary>
	Friend Property ImportMode() As ImportModes
		Set(ByVal value As ImportModes)
			MyCurrentImportMode = value
		End Set
		Get
			Return MyCurrentImportMode
		End Get
	End Property

	''' <summary>
	''' Writes straight into the general options row and commits it, so the value is kept when the
	''' database is next saved.
	''' </summary>
	Friend Property LastImportMode() As ImportModes
		Set(ByVal value As ImportModes)
			With Me.GeneralProperties
				.BeginEdit()
				.LastImportMode = value
				.EndEdit()
				.AcceptChanges()
			End With
		End Set
		Get
			Return CType(Me.GeneralProperties.LastImportMode, ImportModes)
		End Get
	End Property

	Friend ReadOnly Property ProductName() As String
		Get
			Return "Antara-Konverter für Ixtenix-Daten"
		End Get
	End Property

	Friend ReadOnly Property SerialNo() As String
		Get
			Return "050010"
		End Get
	End Property

	Friend ReadOnly Property ProgrammVersion() As String

		Get
			Dim AppInfo As System.Version = My.Application.Info.Version
			Dim VersionString As String
			VersionString = AppInfo.Major.ToString & "." & AppInfo.Minor.ToString & "." & AppInfo.Build.ToString

			AppInfo = Nothing
			Return VersionString
		End Get
	End Property

	''' <summary>
	''' Returns the required constant, not the version read from the file; after a successful load
	''' the two are the same.
	''' </summary>
	Friend ReadOnly Property DataBaseVersion() As String
		Get
			Return BKDataBaseVersionRequired
		End Get
	End Property

	''' <summary>
	''' The manager exists only after the first LoadDataBase; reading this property earlier throws
	''' NullReferenceException.
	''' </summary>
	Friend ReadOnly Property DataBasePath() As String
		Get
			Return MyXmlManager.DataPath
		End Get
	End Property

#End Region

End Class
