' Ties one store to its cash, wage, petty-cash and data-provider helpers, exposes them to callers,
' and holds the "none" constants for the file and record kinds. The Store setter must run before
' any other member: it caches the store's Converter and hands the store to every helper.
' GetImportPath, FFWINVersion, Delete and ClearData all dereference that store or converter.
' GetImportPath checks the configured import directory and reports problems through the
' converter's messenger and the data provider's log. Delete and ClearData pass the removal on to
' each helper.
Option Explicit On

Friend Class ToshibaTec

    ''' <summary>
    ''' Each -1 constant is the "none" value of its kind; record A also tells two kinds apart, 0 and
    ''' 1.
    ''' </summary>
    Friend Const D_T_FielFieldNone_ID As Int32 = -1
    '
    ' File L: Header:
    ' --------------------------------------------
    Friend Const L_FilePaymentTypeNone_ID As Int32 = -1
    '
    ' File R:
    ' --------------------------------------------
    Friend Const R_FilePaymentTypeNone_ID As Int32 = -1
    '
    ' Record A (for Wages or Wagesadvanced):
    ' -----------------------------------
    Friend Const A_FileRecordTypeNoneID As Int32 = -1
    Friend Const A_FileRecordTypeWageID As Int32 = 0
    Friend Const A_FileRecordTypeWageAdvancedID As Int32 = 1

    Private MyConverter As Converter
    Private MyStore As Store
    ''' <summary>
    ''' The helpers exist from construction but hold no store until the Store setter has run.
    ''' </summary>
    Private MyCash As New ToshibaTecCash
    Private MyWage As New ToshibaTecWage
    Private MyDataProvider As New ToshibaTecDataProvider
    Private MyPettyCash As New ToshibaTecPettyCash

    Friend Const ToshibaTecFFWIN_2_8_0 As String = "2.8.0"
    Friend Const ToshibaTecFFWIN_2_8_1 As String = "2.8.1"

    Friend WriteOnly Property Store() As Store
        Set(ByVal Value As Store)
            MyStore = Value
            MyConverter = MyStore.Converter

            MyDataProvider.Store = MyStore
            MyWage.Store = MyStore
            MyCash.Store = MyStore
            MyPettyCash.Store = MyStore

            Dim StoreID As String = MyStore.StoreID.ToString.Trim
        End Set
    End Property
    Friend Property FFWINVersion() As String
        Get
            Return MyStore.Properties.FFWINVersion

        End Get
        Set(ByVal Value As String)
            ' AcceptChanges commits the new version at once, so it does not remain a pending
            ' change in the store's properties.
            MyStore.Properties.FFWINVersion = Value
            MyStore.Properties.AcceptChanges()
        End Set
    End Property

    Friend ReadOnly Property PettyCash() As ToshibaTecPettyCash
        Get
            Return MyPettyCash
        End Get
    End Property

    ''' <summary>
    ''' A store keeps this one register only, so it is the main register.
    ''' </summary>
    Friend Class RegisterProperties
        Friend Property IsMainCashRegister As Boolean = True
    End Class
    Private MyProperties As New RegisterProperties
    Friend ReadOnly Property Properties() As RegisterProperties
        Get
            Return MyProperties
        End Get
    End Property

    Friend ReadOnly Property FFWINSystemSettings() As BKData.FFWINSystemSetting
        Get
            ' A new settings object is built on every read, so changes made to one returned
            ' instance are not seen on the next read.
            Return New BKData.FFWINSystemSetting
        End Get
    End Property

    Friend ReadOnly Property DataProvider() As ToshibaTecDataProvider

        Get
            Return MyDataProvider

        End Get

    End Property
    Friend ReadOnly Property Cash() As ToshibaTecCash
        Get
            Return MyCash

        End Get
    End Property
    Friend ReadOnly Property Wage() As ToshibaTecWage
        Get
            Return MyWage

        End Get
    End Property

    ''' <summary>
    ''' Returns the converter's import path as adjusted by PathAdjust, or "" when no path is set or
    ''' the directory does not exist. With fShowErrorMsg, message 103 (no path) or 104 (missing
    ''' directory) is written to the global call log, and shown as well only in SingleCall import
    ''' mode. Without fShowErrorMsg the failure is silent.
    ''' </summary>
    Friend Function GetImportPath(ByVal fShowErrorMsg As Boolean) As String

        Dim ImportPath As String = ""

        ImportPath = MyStore.Converter.GeneralProperties.GeneralStoreDataImportPath

        ' Sicher stellen, dass das Verzeichnis mit "\" abschließt.
        ImportPath = dekodiUniversal.Files.PathAdjust(ImportPath)

        If ImportPath.Length = 0 Then

            ' Pfad für Import nicht definiert.
            If fShowErrorMsg Then
                If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                    MyStore.Converter.Messenger.Message(103).Show()
                End If
                MyDataProvider.SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(103).Text)
            End If

            ImportPath = ""

        ElseIf Not System.IO.Directory.Exists(ImportPath) Then
            ' Verzeichnis nicht vorhanden!

            If fShowErrorMsg Then
                If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                    MyStore.Converter.Messenger.Message(104).Show(ImportPath)
                End If
                MyDataProvider.SetGlobalCallLogEntry(MyStore.Converter.Messenger.Message(104).Text(ImportPath))
            End If

            ImportPath = ""

        End If


        Return ImportPath

    End Function

    Friend Sub Delete()
        If Not MyDataProvider Is Nothing AndAlso
                                Not MyDataProvider.ImportLog Is Nothing Then

            ' The table name is read before the row is deleted; AcceptChanges on that table of the
            ' converter's dataset then commits the deletion.
            Dim TableName As String = (MyDataProvider.ImportLog.Table.TableName)
            MyDataProvider.ImportLog.Delete()
            MyConverter.Dataset.Tables(TableName).AcceptChanges()
        End If

        PettyCash.Delete()
        Cash.Delete()
        Wage.Delete()

    End Sub

    Friend Sub ClearData(ByVal ClearLog As Boolean)
        ' Petty cash is removed with Delete, while cash and wage are cleared with
        ' ClearData(False). The global call log is kept unless ClearLog is True, and the store is
        ' notified last through StorePropertiesChanging.
        PettyCash.Delete()
        MyCash.ClearData(False)
        MyWage.ClearData(False)
        MyDataProvider.ClearImportLog()
        If ClearLog Then
            MyDataProvider.ClearGlobalCallLog()
        End If
        MyStore.StorePropertiesChanging()
    End Sub

End Class
