' Moves the store's Toshiba TEC data to a new FFWIN version and tells listeners about it.
' UpdateFFWIN runs the file-structure conversion when VersionCompare returns -1 for the old
' version against 2.8.1 and 0 or more for the new one. It then returns early if the version is
' unchanged. Otherwise it stores the new version, may flag a main cash register, and raises
' FFWINVersionChanged.
Option Explicit On
Option Strict On

Imports System.ApplicationException
Imports System.Convert
Imports System.Decimal
Imports System.Math
Imports dekodiUniversal.Tools.DirectoryTools
Imports dekodiUniversal.Tools.FileTools
Imports dekodiUniversal.Tools.Strings
Imports GarriZa.Tools

Public Class FFWINUpdate
    Private MyConverter As Converter = Nothing
    Private MyStore As Store = Nothing

    ''' <summary>
    ''' ModesOfEmploymentChanged is always False in the code shown, because UpdateFFWIN never
    ''' changes it after setting it.
    ''' </summary>
    Public Event FFWINVersionChanged(ByVal OldVersion As String, ByVal NewVersion As String, ByVal ModesOfEmploymentChanged As Boolean)

    Friend Sub New(ByVal Converter As Converter)
        MyConverter = Converter
        MyStore = Converter.Store
    End Sub 'New

    Friend Sub UpdateFFWIN(ByVal NewVersion As String)
        Dim ModesOfEmploymentChanged As Boolean = False
        Dim MyOldVersion As String = MyConverter.Store.ToshibaTec.FFWINVersion

        Dim SSS As Integer = VersionCompare(MyOldVersion, "2.8.1")
        Dim NNN As Integer = VersionCompare(NewVersion, "2.8.1")

        If SSS = -1 And NNN >= 0 Then
            ChangeToshibaFileStructureSystemTo_L_R_T_Files()
            MyStore.ToshibaTec.DataProvider.SetGlobalCallLogEntry(MyConverter.Messenger.Message(502542).Text(MyStore.StoreNo.ToString))
        End If

        If MyOldVersion = NewVersion Then Exit Sub

        Dim OldVersion As String = MyStore.ToshibaTec.FFWINVersion
        MyStore.ToshibaTec.FFWINVersion = NewVersion

        '--- Kasse als Hauttablet festlegen, wenn eine Kasse oben links im Storelayout (im Designmodus) unter storeeinstellungen angezickt ist. 2020-02 ---
        If MyStore.ToshibaTec.FFWINVersion.Trim.Length > 0 Then
            ' MainCashRegister holds a 1-based position into AllToshibaTecs, read from the first
            ' register's settings. A value of 3 flags AllToshibaTecs(2), while 0 or less leaves
            ' every flag as it is.
            If MyStore.AllToshibaTecs(0).Properties.IsMainCashRegister = False Then
                Dim MainTecPos As Integer = -1
                With MyStore.AllToshibaTecs(0).FFWINSystemSettings
                    MainTecPos = .GetValue(BKData.FFWINSystemSetting.SystemSetting.MainCashRegister)
                End With
                If MainTecPos > 0 Then
                    MyStore.AllToshibaTecs(MainTecPos - 1).Properties.IsMainCashRegister = True
                End If
            End If
        End If
        '--- E.N.D. ---

        RaiseEvent FFWINVersionChanged(OldVersion, NewVersion, ModesOfEmploymentChanged)
    End Sub 'UpdateFFWIN 

    ''' <summary>
    ''' Development stuff.
    ''' WARNING: Target system should get "L. R. T. System" and not the "D + T System"
    ''' </summary>
    Private Sub ChangeToshibaFileStructureSystemTo_L_R_T_Files()
        For Each D_T_Field As NorroDex.tab_D_T_FileFieldsRow In MyConverter.D_T_FileFields.Rows
            ' Only fields present in the D file but not in the T file (DFileFieldNo >= 0,
            ' TFileFieldNo < 0) lose their cash accounting row for this store. Two or more
            ' matching rows abort with an exception.
            If D_T_Field.DFileFieldNo >= 0 And D_T_Field.TFileFieldNo < 0 Then
                Dim FilterExpression As String = "StoreID=" & MyStore.StoreID.ToString & " AND D_T_FileFieldID=" & D_T_Field.D_T_FileFieldID.ToString
                Dim FoundFields() As NorroDex.tabStoreCashAccountingFieldsRow = CType(MyConverter.StoresCashAccountingFields.Select(FilterExpression), NorroDex.tabStoreCashAccountingFieldsRow())
                If FoundFields.Length = 1 Then FoundFields(0).Delete()
                If FoundFields.Length > 1 Then Throw New System.ApplicationException("Fehler: Mehrfach in CashAccountingFields vorhandenes D/T-FileField!")
            End If
        Next
        ' AcceptChanges commits the deletions, so the deleted rows leave the table instead of
        ' staying as pending deletes.
        MyConverter.StoresCashAccountingFields.AcceptChanges()

        ' Marks every wage/petty mapping row of this store as deleted. Leaving through Exit Sub
        ' still disposes the view.
        Using WagePettyView As New DataView(MyConverter.StoresWagePettyMappings, "StoreID=" & MyStore.StoreID.ToString, "", DataViewRowState.CurrentRows)
            If WagePettyView.Count > 0 Then
                For Each DaRo As DataRowView In WagePettyView
                    CType(DaRo.Row, NorroDex.tabStoreWagePettyMappingRow).Delete()
                Next
                Exit Sub
            End If
        End Using
    End Sub 'ChangeToshibaFileStructureSystemTo_L_R_T_Files 

End Class
