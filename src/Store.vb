' Represents one selected store. SelectStore turns a store number into its StoreID, loads that
' store's properties row and accounting-properties row from the converter's tables, and links the
' store's ToshibaTec part (and the ZalbeVia part, when licensed) back to this object. The other
' members read and check those two rows against the converter's configured accounting or wage
' system, and show numbered messages on request. Clearing and delete methods reset or remove the
' rows and pass the work on to the two parts. Change events are raised only while fDoStoreEvents
' is set, and the converter's initialized and closing events switch that flag.
Option Explicit On
Option Strict On

Friend Class Store

  ''' <summary>
  ''' Declared WithEvents so that ConverterInitialized and ConverterClosing switch fDoStoreEvents.
  ''' Assigning a new converter through the Converter property moves these handlers to the new
  ''' instance.
  ''' </summary>
  Private WithEvents MyConverter As Converter

  Private MyZalbeVia As New ZalbeVia
  Private MyToshTec As New ToshibaTec

  ' Store Properties
  Private MyStoreNo As Integer = 0
  ''' <summary>
  ''' Stays -1 until SelectStore runs, and also when GetStoreID finds no row for the number.
  ''' </summary>
  Private MyStoreID As Integer = -1

  Private MyProperties As NorroDex.tabStorePropertiesRow = Nothing
  ''' <summary>
  ''' Assigned in SelectStore to the whole table. RowChanged therefore fires for a commit on any row
  ''' in it, not only on the selected store's row.
  ''' </summary>
  Private WithEvents MyPropertiesTable As NorroDex.tabStorePropertiesDataTable = Nothing

  Private WithEvents MyAccountingProperties As NorroDex.tabStoreAccountingPropertiesRow = Nothing
  Private WithEvents MyAccountingPropertiesTable As NorroDex.tabStoreAccountingPropertiesDataTable

  ''' <summary>
  ''' Gates every event raised here. It starts False, so nothing is raised until the converter
  ''' reports it is initialized or DoEvents is set.
  ''' </summary>
  Private fDoStoreEvents As Boolean = False

  ' Store events
  Friend Event SelectedStoreChanged(StorStoreNo As Integer)
  Friend Event StorePropertiesChanged(StorStoreNo As Integer)

#Region "GetCostCenter/Unit-Result"
  ''' <summary>
  ''' Result of GetCostCenter. When IsValid is False, CostCenter is empty and CostCenterCircle is 0.
  ''' </summary>
  Friend Structure GetCostCenterResult
    Dim IsValid As Boolean
    Dim CostCenterCircle As Integer
    Dim CostCenter As String
  End Structure

  ''' <summary>
  ''' Result of GetCostUnit. When IsValid is False, CostUnit is empty.
  ''' </summary>
  Friend Structure GetCostUnitResult
    Dim IsValid As Boolean
    Dim CostUnit As String
  End Structure
#End Region

#Region "Properties"
  Friend Property Converter() As GarriZa.Converter
    Get
      Return Me.MyConverter
    End Get
    Set(ByVal value As GarriZa.Converter)
      Me.MyConverter = value
    End Set
  End Property

  Friend Property DoEvents() As Boolean
    Get
      Return Me.fDoStoreEvents
    End Get
    Set(ByVal value As Boolean)
      Me.fDoStoreEvents = value
    End Set
  End Property

  Friend ReadOnly Property Properties() As NorroDex.tabStorePropertiesRow
    Get
      Return MyProperties
    End Get
  End Property

  ''' <summary>
  ''' Scans the converter's store rows in order and takes the first row whose StoreNo matches. It
  ''' returns -1 when no row matches.
  ''' </summary>
  Friend Function GetStoreID(StoreNo As Integer) As Integer
    Dim StoreID As Integer = -1
    For Each Row As NorroDex.tabStorePropertiesRow In MyConverter.StoresProperties
      If Row.StoreNo = StoreNo Then
        StoreID = Row.StoreID
        Exit For
      End If
    Next
    Return StoreID
  End Function

  ''' <summary>
  ''' Numbers of zero or less are ignored and leave the current selection as it was. For any other
  ''' number, a properties row and an accounting row with the resolved StoreID must exist, because
  ''' row 0 of each filtered view is read without a count check.
  ''' </summary>
  Friend Sub SelectStore(StoreNo As Integer)
    If StoreNo <= 0 Then Exit Sub

    Me.MyStoreNo = StoreNo
    Me.MyStoreID = GetStoreID(StoreNo)

    Dim StoreID As String = Me.MyStoreID.ToString.Trim
    ' The StoreID is placed straight into the RowFilter expression. It is an integer, so the
    ' filter reads like "StoreID=5".
    Using PropertiesView As New DataView(MyConverter.StoresProperties, "StoreID=" & StoreID, "", DataViewRowState.CurrentRows)
      MyProperties = CType(PropertiesView(0).Row, NorroDex.tabStorePropertiesRow)
      MyPropertiesTable = MyConverter.StoresProperties
    End Using
    Using AccountingView As New DataView(MyConverter.StoresAccountingProperties, "StoreID=" & StoreID, "", DataViewRowState.CurrentRows)
      MyAccountingProperties = CType(AccountingView(0).Row, NorroDex.tabStoreAccountingPropertiesRow)
      MyAccountingPropertiesTable = MyConverter.StoresAccountingProperties
    End Using

    ' The ToshibaTec part is always relinked, unlike ZalbeVia below.
    MyToshTec.Store = Me
    ' The ZalbeVia part is linked to this store only when the licence allows it; otherwise it keeps
    ' its earlier store reference.
    If MyConverter.Licence.ZalbeViaLicence Then MyZalbeVia.Store = Me

    If Me.fDoStoreEvents Then
      RaiseEvent SelectedStoreChanged(StoreNo)
    End If
  End Sub

  ''' <summary>
  ''' Lets the converter parse the free-form store info into a number. Results of zero or less end
  ''' the call quietly, without changing the selection.
  ''' </summary>
  Friend Sub SelectStore(StoreInfo As String)
    Dim StoreNo As Integer = 0
    StoreNo = Me.MyConverter.GetStoreNoFromStoreInfo(StoreInfo)
    If StoreNo <= 0 Then Exit Sub

    Me.SelectStore(StoreNo)
  End Sub

  Friend ReadOnly Property StoreNo() As Integer
    Get
      Return Me.MyStoreNo
    End Get
  End Property

  Friend ReadOnly Property StoreID() As Integer
    Get
      Return Me.MyStoreID
    End Get
  End Property

  Friend ReadOnly Property CurrentPeriodYear() As Integer
    Get
      Return Properties.PeriodYear
    End Get
  End Property

  Friend ReadOnly Property CurrentPeriodMonth() As Integer
    Get
      Return Properties.PeriodMonth
    End Get
  End Property

  ''' <summary>
  ''' Year 0 means no period is set and gives an empty string. Otherwise month and year are joined
  ''' with a slash and no zero padding, so month 3 gives "3/" followed by the year.
  ''' </summary>
  Friend ReadOnly Property CurrentPeriodText() As String
    Get
      Dim res As String
      Dim Undefined As String = ""
      If Me.CurrentPeriodYear <> 0 Then
        res = Me.CurrentPeriodMonth.ToString.Trim & "/" & Me.CurrentPeriodYear.ToString.Trim
      Else
        res = Undefined
      End If
      Return res
    End Get
  End Property

  Friend Sub ClearData(ClearLogs As Boolean)

    ' ZalbeVia is always called with False as its first argument. Only the log flag is passed
    ' through.
    MyToshTec.ClearData(ClearLogs)

    MyZalbeVia.ClearData(False, ClearLogs)

  End Sub

  ''' <summary>
  ''' AcceptChanges commits each row at once. That commit reaches the RowChanged and RowChanging
  ''' handlers below, so StorePropertiesChanged can fire twice when events are on.
  ''' </summary>
  Friend Sub ClearForWageSystemChange()
    With Properties
      .StoreCostCenter = ""
      .CostCenterCircleNo = 0
      .AcceptChanges()
    End With
    With AccountingProperties
      .ImpersonalAccountsLength = 0
      .AcceptChanges()
    End With

    Me.ToshibaTec.Wage.ClearForSystemChange()

  End Sub

  ''' <summary>
  ''' Resets the same two rows as ClearForWageSystemChange. It then clears the cash side of
  ''' ToshibaTec and the ZalbeVia part instead of the wage side.
  ''' </summary>
  Friend Sub ClearForAccountingSystemChange()
    With Properties
      .StoreCostCenter = ""
      .CostCenterCircleNo = 0
      .AcceptChanges()
    End With
    With AccountingProperties
      .ImpersonalAccountsLength = 0
      .AcceptChanges()
    End With

    Me.ToshibaTec.Cash.ClearForSystemChange()
    Me.ZalbeVia.ClearForSystemChange()
  End Sub

  ''' <summary>
  ''' The parts are deleted first, then the store row. The table name is read while the row is still
  ''' attached to its table. The table is committed on its own, then the whole dataset is committed.
  ''' </summary>
  Friend Sub Delete()
    Me.ToshibaTec.Delete()
    Me.ZalbeVia.Delete()

    ' Store-Row loeschen
    Dim TableName As String = Me.Properties.Table.TableName
    Me.Properties.Delete()
    MyConverter.Dataset.Tables(TableName).AcceptChanges()

    MyConverter.Dataset.AcceptChanges()

  End Sub

  Friend ReadOnly Property AccountingProperties() As NorroDex.tabStoreAccountingPropertiesRow
    Get
      Return MyAccountingProperties
    End Get
  End Property

  ''' <summary>
  ''' Only lengths 4 through 7 are accepted. A stored value of 8, for example, returns -1 and can
  ''' show message 395.
  ''' </summary>
  Friend Function GetImpersonalAccountLength(fShowErrorMsg As Boolean) As Integer
    Dim Res As Integer = AccountingProperties.ImpersonalAccountsLength
    If Res < 4 Or Res > 7 Then
      Res = -1
      If fShowErrorMsg Then MyConverter.Messenger.Message(395).Show()
    End If
    Return Res
  End Function

  ''' <summary>
  ''' Returns 0 for a failed check. The first listed accounting system accepts 1 to 99999, and the
  ''' next two accept 1 to 999999. Any other configured system always returns 0 and can show message
  ''' 379 instead.
  ''' </summary>
  Friend Function GetMandateNo(fShowErrMsg As Boolean) As Integer
    Dim Res As Integer = 0
    Dim MandatNoundMAccNumLen As Integer = 0

    MandatNoundMAccNumLen = AccountingProperties.MandateNo
    Select Case MyConverter.AccountingSystem
      Case "Datev Kanzlei-Rewe"
        If MandatNoundMAccNumLen <= 0 Or MandatNoundMAccNumLen > 99999 Then
          If fShowErrMsg Then MyConverter.Messenger.Message(378).Show()
        Else
          Res = MandatNoundMAccNumLen
        End If
      Case "SBW-Rewe 32"
        If MandatNoundMAccNumLen <= 0 Or MandatNoundMAccNumLen > 999999 Then
          If fShowErrMsg Then MyConverter.Messenger.Message(378).Show()
        Else
          Res = MandatNoundMAccNumLen
        End If
      Case "Sage Office Line"
        If MandatNoundMAccNumLen <= 0 Or MandatNoundMAccNumLen > 999999 Then
          If fShowErrMsg Then MyConverter.Messenger.Message(378).Show()
        Else
          Res = MandatNoundMAccNumLen
        End If
      Case Else
        If fShowErrMsg Then MyConverter.Messenger.Message(379).Show()
    End Select

    Return Res
  End Function

  Friend ReadOnly Property ToshibaTec() As ToshibaTec
    Get
      Return MyToshTec
    End Get
  End Property

  ''' <summary>
  ''' A store keeps one cash register, so the list holds ToshibaTec only.
  ''' </summary>
  Friend ReadOnly Property AllToshibaTecs() As ToshibaTec()
    Get
      Return New ToshibaTec() {MyToshTec}
    End Get
  End Property

  Friend ReadOnly Property ZalbeVia() As ZalbeVia
    Get
      Return MyZalbeVia
    End Get
  End Property

  ''' <summary>
  ''' True when either the cost center or the cost unit has non-blank text, whether or not that text
  ''' would pass GetCostCenter or GetCostUnit.
  ''' </summary>
  Friend ReadOnly Property HasCostCenter() As Boolean
    Get
      Dim res As Boolean = False
      If Properties.StoreCostCenter.Trim.Length > 0 OrElse Properties.StoreCostUnit.Trim.Length <> 0 Then
        res = True
      End If
      Return res
    End Get
  End Property

  Friend Function GetAccountProlongation() As String
    Dim StoreProlongation As String

    StoreProlongation = AccountingProperties.AccountProlongation.Trim

    Return StoreProlongation
  End Function

  ''' <summary>
  ''' Each matching system block below runs on its own. The blocks only ever set IsValid to True, so
  ''' when several match, one passing block makes the result valid. A blank cost center is valid in
  ''' every block. If no block matches, an exception is thrown.
  ''' </summary>
  Friend Function GetCostCenter(fShowErrorMsg As Boolean) As GetCostCenterResult
    Dim Res As New GetCostCenterResult With {.CostCenter = "", .CostCenterCircle = 0, .IsValid = False}

    Dim SingleStoreProperties As NorroDex.tabStorePropertiesRow = Properties
    Dim StoreCostCenter As String = SingleStoreProperties.StoreCostCenter.Trim
    Dim CostCenterCircle As Integer = SingleStoreProperties.CostCenterCircleNo

    Dim DataSystemFound As Boolean = False

    ' Up to 8 characters. A numeric value must not be 0, so "00" fails with message 227 while
    ' "12345678" passes. Text that cannot be converted, such as "A12", is accepted unchanged
    ' through the Catch.
    If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Or MyConverter.WageSystem = "Datev Lohn & Gehalt" Or MyConverter.WageSystem = "Datev Lodas" Then
      DataSystemFound = True
      If StoreCostCenter.Length > 0 Then
        If StoreCostCenter.Length > 8 Then
          If fShowErrorMsg Then MyConverter.Messenger.Message(226).Show()
        Else
          Try
            Dim KoSt As Integer = Convert.ToInt32(StoreCostCenter)
            If KoSt = 0 Then
              If fShowErrorMsg Then MyConverter.Messenger.Message(227).Show()
            Else
              Res.IsValid = True
              Res.CostCenter = StoreCostCenter
            End If
          Catch Ex As Exception
            'Kostenstelle kann string enthalten
            Res.IsValid = True
            Res.CostCenter = StoreCostCenter
          End Try
        End If
      Else
        Res.IsValid = True
      End If
    End If

    ' Must convert to a Long between 1 and 999999999999. Only this block copies CostCenterCircle
    ' into the result.
    If MyConverter.AccountingSystem = "SBW-Rewe 32" Or MyConverter.WageSystem = "SBS-Windows-Lohn" Then
      DataSystemFound = True
      If StoreCostCenter.Length > 0 Then
        Try
          Dim KoSt As Long = Convert.ToInt64(StoreCostCenter)
          If KoSt < 1 Or KoSt > 999999999999 Then
            If fShowErrorMsg Then MyConverter.Messenger.Message(228).Show()
          Else
            Res.IsValid = True
            Res.CostCenter = StoreCostCenter
            Res.CostCenterCircle = CostCenterCircle
          End If
        Catch ex As Exception
          If fShowErrorMsg Then MyConverter.Messenger.Message(229).Show()
        End Try
      Else
        Res.IsValid = True
      End If
    End If

    ' Must convert to an Integer between 1 and 99999999. For example, "123456789" fails with
    ' message 502641, and non-numeric text fails with message 502642.
    If MyConverter.AccountingSystem = "Addison" Then
      DataSystemFound = True
      If StoreCostCenter.Length > 0 Then
        Try
          Dim KoSt As Integer = Convert.ToInt32(StoreCostCenter)
          If KoSt < 1 Or KoSt > 99999999 Then
            If fShowErrorMsg Then MyConverter.Messenger.Message(502641).Show()
          Else
            Res.IsValid = True
            Res.CostCenter = StoreCostCenter
          End If
        Catch ex As Exception
          If fShowErrorMsg Then MyConverter.Messenger.Message(502642).Show()
        End Try
      Else
        Res.IsValid = True
      End If
    End If

    If MyConverter.AccountingSystem = "Sage Office Line" Or MyConverter.AccountingSystem = "Sage Office Line" Then
      DataSystemFound = True
      If StoreCostCenter.Length > 0 Then
        ' Validity is decided by Tools.IsSageCostCenter_Or_Unit_Valid. A failing value can show
        ' message 502643 and then also message 502642 from the check below.
        If Tools.IsSageCostCenter_Or_Unit_Valid(StoreCostCenter) <> Tools.IsCostCenterOrUnitValidResult.Ok Then
          If fShowErrorMsg Then MyConverter.Messenger.Message(502643).Show()
        Else
          Res.IsValid = True
          Res.CostCenter = StoreCostCenter
        End If
        If Not Res.IsValid Then
          If fShowErrorMsg Then MyConverter.Messenger.Message(502642).Show()
        End If
      Else
        Res.IsValid = True
      End If
    End If

    If DataSystemFound = False Then
      Throw New ApplicationException("Kostenstelle kann nicht ermittelt werden, Lohnsystem wird nicht unterstützt!")
    End If

    ' Clears any partially filled fields, so callers see a failed result as empty values.
    If Not Res.IsValid Then
      Res.CostCenter = ""
      Res.CostCenterCircle = 0
    End If

    Return Res
  End Function

  ''' <summary>
  ''' A blank cost unit is valid and returns an empty string. Non-blank text must be under 12
  ''' characters, must not be exactly "0" and must contain no space. For example, "AB 12" fails, is
  ''' cleared, and can show message 502649.
  ''' </summary>
  Friend Function GetCostUnit(fShowErrorMsg As Boolean) As GetCostUnitResult

    Dim CostUnit As String = ""
    Dim IsValid As Boolean = True

    CostUnit = Properties.StoreCostUnit.Trim
    If CostUnit.Length > 0 Then
      IsValid = False
      If CostUnit.Length < 12 AndAlso
         CostUnit <> "0" AndAlso
         Not CostUnit.Contains(" ") Then
        IsValid = True
      End If
    End If

    If Not IsValid Then
      CostUnit = ""
      If fShowErrorMsg Then MyConverter.Messenger.Message(502649).Show()
    End If

    Return New GetCostUnitResult With {.IsValid = IsValid, .CostUnit = CostUnit}
  End Function

  Private Sub MyConverter_ConverterClosing() Handles MyConverter.ConverterClosing
    fDoStoreEvents = False
  End Sub

  Private Sub MyConverter_ConverterInitialized() Handles MyConverter.ConverterInitialized
    fDoStoreEvents = True
  End Sub

  ''' <summary>
  ''' Lets callers announce a property change by hand. It uses the same event flag and the current
  ''' store number.
  ''' </summary>
  Friend Sub StorePropertiesChanging()
    If fDoStoreEvents = True Then
      RaiseEvent StorePropertiesChanged(MyStoreNo)

    End If
  End Sub

  ''' <summary>
  ''' Reacts only to DataRowAction.Commit, which AcceptChanges produces. Ordinary edits therefore
  ''' raise nothing until they are committed.
  ''' </summary>
  Friend Sub MyCurrentStorePropertiesTable_RowChanged(sender As Object, e As System.Data.DataRowChangeEventArgs) Handles MyPropertiesTable.RowChanged
    If fDoStoreEvents = True AndAlso Not e Is Nothing Then
      If e.Action = DataRowAction.Commit Then
        RaiseEvent StorePropertiesChanged(MyStoreNo)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Hooks RowChanging rather than RowChanged, so here the event fires before the accounting row's
  ''' commit completes.
  ''' </summary>
  Private Sub MyAccountingPropertiesTable_RowChanging(sender As Object, e As System.Data.DataRowChangeEventArgs) Handles MyAccountingPropertiesTable.RowChanging
    If fDoStoreEvents = True AndAlso Not e Is Nothing Then
      If e.Action = DataRowAction.Commit Then
        RaiseEvent StorePropertiesChanged(MyStoreNo)
      End If
    End If
  End Sub

#End Region

End Class
