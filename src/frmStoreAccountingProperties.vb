' Embeds a borderless editor for one store's general accounting settings, binding four controls to
' that store's accounting-properties row and checking them with one shared validator. The
' Converter property must be set first: on each show or store change, the Shown handler takes the
' current store from it, rebinds the fields, builds the month list and marks every field's errors
' without pop-ups. Each field's Validating event runs IsFormValid for that control alone, which
' shows pop-ups and keeps focus while a code is returned. The converter's saving events and the
' closing flag suspend rebinding, and the first show may lock fields until existing accounting
' data is cleared.
Imports ixnoviaUniversal

Friend Class frmStoreAccountingProperties

    ''' <summary>
    ''' Supplies the store, the accounting system name and the numbered messages, and its saving
    ''' events toggle IsSaving.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' Reassigned on every rebind, so WithEvents moves the SelectedStoreChanged handler to
    ''' whichever store the converter currently returns.
    ''' </summary>
    Private WithEvents MyStore As Store
    ''' <summary>
    ''' Target of all four data bindings; its whole table gets AcceptChanges when the form closes.
    ''' </summary>
    Private MyAccountingProperties As NorroDex.tabStoreAccountingPropertiesRow
    ''' <summary>
    ''' One provider serves all four controls; each validator section clears its control's error
    ''' before rechecking, so stale icons vanish once a value passes.
    ''' </summary>
    Private MyErrorProviderHeader As New System.Windows.Forms.ErrorProvider
    Private MyTooltips As New System.Windows.Forms.ToolTip
    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved; while set, the Shown handler skips
    ''' rebinding but still refreshes error icons.
    ''' </summary>
    Private IsSaving As Boolean = False
    ''' <summary>
    ''' Set once closing starts and never reset, so later store changes no longer rebind the
    ''' controls.
    ''' </summary>
    Private FormIsClosing As Boolean = False
    ''' <summary>
    ''' Limits the existing-data prompt and the initial focus to the first show.
    ''' </summary>
    Private fShown As Boolean = False

    ''' <summary>
    ''' TopLevel False lets the form be added to another container's controls, where Dock Fill and
    ''' no border make it fill the host.
    ''' </summary>
    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        Me.InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.CausesValidation = True
    End Sub
    ''' <summary>
    ''' Must be assigned before the form is shown, because the Shown handler and every validator
    ''' section dereference MyConverter.
    ''' </summary>
    Friend WriteOnly Property Converter As Converter
        Set(ByVal value As Converter)
            MyConverter = value
        End Set
    End Property

    ''' <summary>
    ''' Replays the Shown handler with no arguments; once fShown is set, only the rebinding and the
    ''' silent full check run again.
    ''' </summary>
    Private Sub MyStore_SelectedStoreChanged(ByVal StorStoreNo As Integer) Handles MyStore.SelectedStoreChanged
        frmStoreAccountingProperties_Shown(Nothing, Nothing)
    End Sub

    Private Sub txtAccountProlongation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAccountProlongation.Validating
        ' A nonzero message code cancels validation, so focus stays in the field until it passes;
        ' the four handlers differ only in the control they pass.
        If IsFormValid(CType(sender, System.Windows.Forms.Control)) > 0 Then e.Cancel = True
    End Sub

    Private Sub txtImpersonalAccountsLength_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImpersonalAccountsLength.Validating
        If IsFormValid(CType(sender, System.Windows.Forms.Control)) > 0 Then e.Cancel = True
    End Sub

    Private Sub txtMandantenNr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMandantenNr.Validating
        If IsFormValid(CType(sender, System.Windows.Forms.Control)) > 0 Then e.Cancel = True
    End Sub

    Private Sub cbxFinancialYearBeginMonth_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxFinancialYearBeginMonth.Validating
        If IsFormValid(CType(sender, System.Windows.Forms.Control)) > 0 Then e.Cancel = True
    End Sub

    Private Sub frmStoreAccountingProperties_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Rebinding during a save or while closing would swap the row under the bindings, so only
        ' the error refresh below runs then.
        If (Not IsSaving) And (Not FormIsClosing) Then
            ' Taking the store again here is what makes a store change show the newly selected
            ' store's row.
            MyStore = MyConverter.Store
            Me.Text = "Allgemeine Buchhaltungseinstellungen Store " & MyStore.StoreNo.ToString

            MyAccountingProperties = MyStore.AccountingProperties

            With txtMandantenNr
                ' WinForms refuses a second binding to the same property, so old bindings go
                ' before binding the newly selected store's row. Mono's Clear leaves them attached, so
                ' they are told to write nothing more to the store left.
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Text", MyAccountingProperties, "MandateNo")
                CheckAfterBinding(txtMandantenNr, AddressOf txtMandantenNr_Validating)
            End With

            With txtImpersonalAccountsLength
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Text", MyAccountingProperties, "ImpersonalAccountsLength")
                CheckAfterBinding(txtImpersonalAccountsLength, AddressOf txtImpersonalAccountsLength_Validating)
            End With

            With txtAccountProlongation
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                .DataBindings.Clear()
                .DataBindings.Add("Text", MyAccountingProperties, "AccountProlongation")
                CheckAfterBinding(txtAccountProlongation, AddressOf txtAccountProlongation_Validating)
            End With
            'Z.B. Lohnkosten unterscheiden sich je Store. Andererseits 
            'bekommen Eigenentnahmen, Privat & Fremdkosten meist je Store 
            'dasselbe Konto.
            MyTooltips.SetToolTip(txtAccountProlongation, "Erweitert jedes Konto automatisch um die eingegebene Zahl." & vbNewLine & _
                                           "Verwenden Sie diese Funktion, wenn Sie die bebuchten je Store unterscheiden möchten.")

            ' Both fields start disabled and only Datev Kanzlei-Rewe enables them; SBW-Rewe 32
            ' also forces the length text to 0, and any other system leaves both disabled with
            ' their bound values.
            txtImpersonalAccountsLength.Enabled = False
            txtAccountProlongation.Enabled = False
            ' Unterscheidung nach Buchhaltungssystem.
            Select Case MyConverter.AccountingSystem
                Case "Datev Kanzlei-Rewe"
                    txtImpersonalAccountsLength.Enabled = True
                    txtAccountProlongation.Enabled = True
                Case "SBW-Rewe 32"
                    txtImpersonalAccountsLength.Text = "0"
            End Select

            'Monatsauswahlliste erzeugen
            Dim MonthList As New DataTable
            With MonthList
                .Columns.Add("Month", GetType(Integer))
                .Columns.Add("MonthName", GetType(String))
                .AcceptChanges()
                Dim i As Integer = 0
                ' The returned names are indexed from zero, so month i takes entry i - 1; for
                ' example, month 1 shows sMonth(0). The array needs at least twelve entries.
                Dim sMonth As String() = ixnoviaUniversal.DateTime.MonthList()
                For i = 1 To 12
                    .Rows.Add(i, sMonth(i - 1))
                Next
                .AcceptChanges()
            End With

            With cbxFinancialYearBeginMonth
                For Each OldBinding As Binding In .DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
                ' DataSource, DisplayMember and ValueMember are set before SelectedValue is bound,
                ' so the stored month number can be matched to a row of the list.
                .DataSource = MonthList
                .DisplayMember = "MonthName"
                .ValueMember = "Month"
                .DataBindings.Clear()
                .DataBindings.Add("SelectedValue", MyAccountingProperties, "FinancialYearBeginMonth")
                CheckAfterBinding(cbxFinancialYearBeginMonth, AddressOf cbxFinancialYearBeginMonth_Validating)
            End With


        End If
        ' With Nothing, every section runs and only error icons are set, so a freshly bound store
        ' shows its invalid fields without any pop-up.
        IsFormValid(Nothing)
        If Not fShown Then
            fShown = True
            ' If cash or ZalbeVia accounting data already exists, the fields are locked and the
            ' user is asked first; any answer other than Ok leaves them locked.
            If (Not IsNothing(MyStore.ToshibaTec.Cash.CashAccountingData)) Or (Not IsNothing(MyStore.ZalbeVia.AccountingData)) Then
                LockUnLock(True)
                Dim Result As MsgBoxResult = MsgBoxResult.Ignore
                ' Exactly one of the three messages applies: 498 when only cash data exists, 499
                ' when only ZalbeVia data exists, and 500 when both exist.
                If (Not IsNothing(MyStore.ToshibaTec.Cash.CashAccountingData)) And IsNothing(MyStore.ZalbeVia.AccountingData) Then Result = MyConverter.Messenger.Message(498).Show
                If IsNothing(MyStore.ToshibaTec.Cash.CashAccountingData) And (Not IsNothing(MyStore.ZalbeVia.AccountingData)) Then Result = MyConverter.Messenger.Message(499).Show
                If (Not IsNothing(MyStore.ToshibaTec.Cash.CashAccountingData)) And (Not IsNothing(MyStore.ZalbeVia.AccountingData)) Then Result = MyConverter.Messenger.Message(500).Show
                If Result = MsgBoxResult.Ok Then
                    ' Both data sets are cleared before unlocking, so the fields become editable
                    ' only once no accounting data remains.
                    MyStore.ZalbeVia.ClearData(True, False)
                    MyStore.ToshibaTec.Cash.ClearData(False)
                    LockUnLock(False)
                End If
            Else
                LockUnLock(False)
            End If
            txtMandantenNr.Focus()
        End If
    End Sub

    Private Sub frmStoreAccountingProperties_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Set before AcceptChanges, so a store change raised while closing no longer rebinds the
        ' controls.
        FormIsClosing = True
        ' Commits every pending change in the table and marks its rows unchanged, which covers all
        ' rows and not just this store's.
        MyAccountingProperties.Table.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Closing validates on .NET only the focused control not yet validated: none once the focus has gone to Main's
    ''' lists or buttons, which validated the field left. Mono validates every field here, untouched ones too.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        ' When focus is outside the form, OrElse returns True and the base validation never runs.
        Return Not ContainsFocus OrElse MyBase.ValidateChildren()
    End Function

#Region "Functions"

    ''' <summary>
    ''' Lock True disables and False enables; the client number is never touched, and the length and
    ''' extension fields change only under Datev Kanzlei-Rewe.
    ''' </summary>
    Friend Sub LockUnLock(ByVal Lock As Boolean)
        ' Unterscheidung nach Buchhaltungssystem.
        Select Case MyConverter.AccountingSystem
            Case "Datev Kanzlei-Rewe"
                txtAccountProlongation.Enabled = (Not Lock)
                txtImpersonalAccountsLength.Enabled = (Not Lock)
        End Select
        cbxFinancialYearBeginMonth.Enabled = (Not Lock)
    End Sub

#End Region

    ''' <summary>
    ''' Returns a message number, 0 meaning the field passed. With Nothing, every section runs
    ''' silently. With a control, only that control's section runs, showing pop-ups if the form is
    ''' visible. Each later section restarts at 0, so a full check returns the code of the month
    ''' section.
    ''' </summary>
    Friend Function IsFormValid(Control As System.Windows.Forms.Control) As Integer
        IsFormValid = 0
        Dim sErrorMessages(1) As String
        Dim fEval As Boolean = False
        Dim fShowMessage As Boolean = False
        Dim ControlName As String = ""

        MyErrorProviderHeader.BlinkStyle = ErrorBlinkStyle.NeverBlink 'immer sichtbar
        If (Control Is Nothing) Then
            fShowMessage = True
        Else
            fShowMessage = False
            fEval = False
            ControlName = Control.Name
        End If
        ' Pop-ups appear only for a single-control check on a visible form; hidden forms and full
        ' checks set error icons alone.
        If Me.Visible And (Not fShowMessage) Then fEval = True

        'Mandanten-Nr
        If fShowMessage Or (ControlName = txtMandantenNr.Name) Then
            MyErrorProviderHeader.SetError(txtMandantenNr, "")
            MyErrorProviderHeader.SetIconAlignment(txtMandantenNr, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            ' Accepts whole numbers from 1 to 99999: empty gives 363, while "0", "123456" or "12a"
            ' all give 362.
            Select Case Tools.IsNumericValueValid(txtMandantenNr.Text, GetType(Integer), 1, 99999)
                Case Tools.IsNumericValueValidResult.IsEmpty
                    IsFormValid = 363
                Case Tools.IsNumericValueValidResult.IsZero
                    IsFormValid = 362
                Case Tools.IsNumericValueValidResult.OutOfRange
                    IsFormValid = 362
                Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                    IsFormValid = 362
            End Select
            If IsFormValid <> 0 Then
                MyErrorProviderHeader.SetError(txtMandantenNr, MyConverter.Messenger.Message(IsFormValid).Text)
                If fEval Then
                    MyConverter.Messenger.Message(IsFormValid).Show()
                End If
            End If
        End If

        'Priorität: Konten-Nr. auf Länge von 4-7 prüfen bzw. überprüfen ob dieizierten Konten bebuchbar sind.
        If fShowMessage Or (ControlName = txtImpersonalAccountsLength.Name) Then
            IsFormValid = 0
            ' Other systems skip the length check entirely, so this section returns 0 and leaves
            ' any earlier icon untouched.
            If MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then
                MyErrorProviderHeader.SetError(txtImpersonalAccountsLength, "")
                MyErrorProviderHeader.SetIconAlignment(txtImpersonalAccountsLength, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                ' Accepts lengths from 4 to 7: empty gives 364, letters give 365, and "0" or "8"
                ' give 366.
                Select Case Tools.IsNumericValueValid(txtImpersonalAccountsLength.Text, GetType(Integer), 4, 7)
                    Case Tools.IsNumericValueValidResult.IsEmpty
                        IsFormValid = 364
                    Case Tools.IsNumericValueValidResult.IsZero
                        IsFormValid = 366
                    Case Tools.IsNumericValueValidResult.OutOfRange
                        IsFormValid = 366
                    Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                        IsFormValid = 365
                End Select
                If IsFormValid <> 0 Then
                    MyErrorProviderHeader.SetError(txtImpersonalAccountsLength, MyConverter.Messenger.Message(IsFormValid).Text)
                    If fEval Then
                        MyConverter.Messenger.Message(IsFormValid).Show()
                    End If
                End If
                'Priorität: Werden die geforderten personenbez. Konten im Positiv-Konten-Plänchen bereitgestellt?
                If IsFormValid = 0 Then
                    Try
                        Dim iLen As Integer = 0
                        If txtImpersonalAccountsLength.Text.Trim.Length > 0 Then iLen = Convert.ToInt32(txtImpersonalAccountsLength.Text)
                        ' Account-range problems are shown as a warning and then reset to 0, so
                        ' the field can still be left; exceptions, such as a failed conversion,
                        ' are ignored.
                        IsFormValid = MyStore.ToshibaTec.Cash.AreCashAccountsInRange("-1", iLen)
                        If IsFormValid <> 0 Then
                            MyErrorProviderHeader.SetError(txtImpersonalAccountsLength, MyConverter.Messenger.Message(IsFormValid).Text)
                            If fEval Then
                                MyConverter.Messenger.Message(IsFormValid).Show()
                            End If
                            IsFormValid = 0
                        End If
                    Catch ex As Exception
                        'Dann eben nicht
                    End Try
                End If
            End If
        End If

        'Erweiterung der Konten-Nr. auf Bebuchbarkeit prüfen
        If fShowMessage Or (ControlName = txtAccountProlongation.Name) Then
            IsFormValid = 0
            MyErrorProviderHeader.SetError(txtAccountProlongation, "")
            MyErrorProviderHeader.SetIconAlignment(txtAccountProlongation, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            ' Accepts 0 to 999, and empty or zero means no extension and skips the later account
            ' check; "1000" gives 367 and letters give 368.
            Select Case Tools.IsNumericValueValid(txtAccountProlongation.Text, GetType(Integer), 0, 999)
                Case Tools.IsNumericValueValidResult.IsEmpty
                    'Keine weitere Prüfung
                Case Tools.IsNumericValueValidResult.IsZero
                    'Keine weitere Prüfung
                Case Tools.IsNumericValueValidResult.OutOfRange
                    IsFormValid = 367
                Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                    IsFormValid = 368
            End Select
            If IsFormValid <> 0 Then
                MyErrorProviderHeader.SetError(txtAccountProlongation, MyConverter.Messenger.Message(IsFormValid).Text)
                If fEval Then Call MyConverter.Messenger.Message(IsFormValid).Show()
            End If
            'Priorität: Sind die jeweils erweiterten personenbez. Konten auch bebuchbar?
            If IsFormValid = 0 Then
                Try
                    Dim iLen As Integer = 0
                    If txtImpersonalAccountsLength.Text.Trim.Length > 0 Then iLen = Convert.ToInt32(txtImpersonalAccountsLength.Text)
                    ' Checks the accounts as extended by this value at the entered length, and
                    ' reports problems on the length box rather than the extension box; like the
                    ' length check, it only warns.
                    IsFormValid = MyStore.ToshibaTec.Cash.AreCashAccountsInRange(txtAccountProlongation.Text, iLen)
                    If IsFormValid <> 0 Then
                        MyErrorProviderHeader.SetError(txtImpersonalAccountsLength, MyConverter.Messenger.Message(IsFormValid).Text)
                        If fEval Then Call MyConverter.Messenger.Message(IsFormValid).Show()
                        IsFormValid = 0
                    End If
                Catch ex As Exception
                    'Dann eben nicht
                End Try
            End If
        End If

        'Unsachlich zugeordnet, aber in der Reihenfolge in der sie angezeigt werden, sollen diese hier stehen.
        If fShowMessage Or (ControlName = cbxFinancialYearBeginMonth.Name) Then
            IsFormValid = 0
            MyErrorProviderHeader.SetError(cbxFinancialYearBeginMonth, "")
            MyErrorProviderHeader.SetIconAlignment(cbxFinancialYearBeginMonth, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            ' An empty selection, for example when the bound month matches no list row, gives 369.
            If cbxFinancialYearBeginMonth.SelectedValue Is Nothing Then
                IsFormValid = 369
                MyErrorProviderHeader.SetError(cbxFinancialYearBeginMonth, MyConverter.Messenger.Message(IsFormValid).Text)
                If fEval Then Call MyConverter.Messenger.Message(IsFormValid).Show()
            End If
        End If

    End Function
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' Cleared again by ConverterSaved; the Shown guard reads this flag to skip rebinding
        ' during the save.
        IsSaving = True
    End Sub
    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub
End Class
