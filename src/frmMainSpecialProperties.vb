' Runs a modal dialog that edits the converter's GeneralProperties through data bindings on check
' boxes and text boxes. The constructor binds each control and configures one validator per
' numeric text box. It then accepts the current values as the baseline. Shown calls ShowControls
' once to set visibility and enabled state by licence and check box state. The Validating handlers
' check text against their validators, guarded by the DoValidateEvents flag. OK accepts the edits
' before closing, and FormClosing rolls back whatever was not accepted.
Imports System.ComponentModel
Imports System.Convert

Imports ixnoviaUniversal
Imports ixnoviaUniversal.Validators

Friend Class frmMainSpecialProperties
    Private MyConverter As Converter = Nothing
    Private MyToolTip As New ToolTip

    ''' <summary>
    ''' Guards Shown so ShowControls runs from there at most once per form instance.
    ''' </summary>
    Private fShown As Boolean = False
    ''' <summary>
    ''' Stays False until ShowControls has finished, so Validating raised by programmatic Text
    ''' changes passes without checks. Each handler also clears it while it works, so focus moves
    ''' caused by its own message box do not start the check again.
    ''' </summary>
    Private DoValidateEvents As Boolean = False
    Private MyLowWorkerWageValidator As DecimalValidator = Nothing
    Private MyOverTimeTresholdHoursValidator As DecimalValidator = Nothing
    Private MyNextZalbeViaPaginNoValidator As IntegerValidator = Nothing

    ''' <summary>
    ''' Shows Properties for Special Settings over all Stores
    ''' </summary>
    Friend Sub New(ByVal Value As Converter)
        InitializeComponent()

        ' Marks the dialog as a top-level window rather than a child control.
        TopLevel = True

        CenterToScreen()

        ' speicher ggf. converter für später ab
        MyConverter = Value
        ' erstelle Datenbindungen für checkboxes

        With CheckBoxFillAccountingDocNoWithDate
            .DataBindings.Clear()
            .DataBindings.Add("Checked", MyConverter.GeneralProperties, "FillAccountingDocumentNoWithDate")
        End With

        With CheckBoxSetFeastHoursAlwaysToF
            .DataBindings.Clear()
            .DataBindings.Add("Checked", MyConverter.GeneralProperties, "SetFeastHoursAlwaysToF")
        End With

        ' lade tooltips
        MyToolTip.SetToolTip(CheckBoxFillAccountingDocNoWithDate, "Füllt bei Verbuchung der Storekasse das Belegfeld 1 mit dem Buchungsdatum im amerikanischen Format JJMMTT." & vbCrLf &
                                                                    "Datum wird nur eingesetzt, wenn das Belegfeld1 leer ist (d. h. nicht bei Petty-Cash).")

        ' Sets the baseline for RejectChanges in FormClosing, so a cancelled dialog returns to the
        ' values present when it opened.
        MyConverter.GeneralProperties.AcceptChanges()

        ' Lets OK trigger Validating on the focused text box, so an invalid entry blocks the
        ' click.
        OK_Button.CausesValidation = True
        ' Lets Cancel be clicked without Validating the focused text box. Otherwise an invalid
        ' entry would trap the user in the dialog.
        Cancel_Button.CausesValidation = False

        ' lade Databinding für Wagetxt
        With CheckBoxLowWageWorkers
            .DataBindings.Clear()
            .DataBindings.Add("Checked", MyConverter.GeneralProperties, "CheckLowWageWorkers")
        End With
        MyToolTip.SetToolTip(CheckBoxLowWageWorkers, "Prüft bei der Verbuchung der Lohndaten, " & vbCrLf &
                                                      "ob die Stunden bzw. das Gehalt von geringfügig beschäftigten Arbeitnehmern" & vbCrLf &
                                                      "die nachfolgend genannten Obergrenzen überschreiten.")

        With txtLowWageWorkersMaxMonthWage
            .DataBindings.Clear()
            .DataBindings.Add("Text", MyConverter.GeneralProperties, "LowWageWorkersMaxMonthWage")
            ' Runs after the binding is added, so it sees the control already bound to
            ' LowWageWorkersMaxMonthWage.
            CheckAfterBinding(txtLowWageWorkersMaxMonthWage, AddressOf txtLowWageWorkersMaxMonthWage_Validating)
            .TextAlign = HorizontalAlignment.Right
        End With

        txtOverTimeTresholdHours.DataBindings.Clear()
        ' Formatting is enabled only on this binding, so the FormatString applies. For example, a
        ' stored 40 displays as "40.00". The wage box is formatted by hand in ShowControls and its
        ' Validating handler instead.
        Dim OverTimeTresholdHoursBinding As New System.Windows.Forms.Binding("Text", MyConverter.GeneralProperties, "OverTimeTresholdHours", True)
        OverTimeTresholdHoursBinding.FormatString = "0.00"
        txtOverTimeTresholdHours.DataBindings.Add(OverTimeTresholdHoursBinding)
        CheckAfterBinding(txtOverTimeTresholdHours, AddressOf txtOverTimeTresholdHours_Validating)

        Dim CheckBoxUserZalbeViaPaginNoBinding As New System.Windows.Forms.Binding("Checked", MyConverter.GeneralProperties, "UseZalbeViaPaginNo")
        ' Writes Checked to the source as soon as it toggles, rather than waiting for the check
        ' box to validate.
        CheckBoxUserZalbeViaPaginNoBinding.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        With CheckBoxUserZalbeViaPaginNo.DataBindings
            .Clear()
            .Add(CheckBoxUserZalbeViaPaginNoBinding)
        End With

        With txtNextZalbeViaPaginNo.DataBindings
            .Clear()
            .Add("Text", MyConverter.GeneralProperties, "NextZalbeViaPaginNo")
            CheckAfterBinding(txtNextZalbeViaPaginNo, AddressOf txtNextZalbeViaPaginNo_Validating)
        End With

        ' The range, decimal places and message number set here drive the check in
        ' txtLowWageWorkersMaxMonthWage_Validating. That handler shows GeneralMessage when the
        ' check fails.
        MyLowWorkerWageValidator = New DecimalValidator("Wage")
        With MyLowWorkerWageValidator
            .BasicType = GetType(Decimal)
            .LowerBound = 0.0
            .UpperBound = 999.99
            .MaxDecimalPlaces = 2
            .EmptyAllowed = False
            .ZeroAllowed = False
            .GeneralMessage = 502557
        End With

        ' Used by txtOverTimeTresholdHours_Validating. That handler reports InValidateMessage
        ' rather than the GeneralMessage set here.
        MyOverTimeTresholdHoursValidator = New DecimalValidator("Overtime")
        With MyOverTimeTresholdHoursValidator
            .BasicType = GetType(Decimal)
            .LowerBound = 0.0
            .UpperBound = 250.0
            .MaxDecimalPlaces = 2
            .EmptyAllowed = False
            .ZeroAllowed = False
            .GeneralMessage = 502670
        End With

        ' LowerBound and UpperBound also become the two arguments of the message shown in
        ' txtNextZalbeViaPaginNo_Validating.
        MyNextZalbeViaPaginNoValidator = New IntegerValidator("NextZalbeViaPaginNo")
        With MyNextZalbeViaPaginNoValidator
            .BasicType = GetType(Integer)
            .LowerBound = 1
            .UpperBound = 999999
            .EmptyAllowed = False
            .ZeroAllowed = False
            .GeneralMessage = 502678
        End With


        MyToolTip.SetToolTip(txtLowWageWorkersMaxMonthWage, "Monatliches Höchstgehalt für einen geringfüig beschäftigten Arbeitnehmer.")
        MyToolTip.SetToolTip(txtOverTimeTresholdHours, "Anzahl der Stunden pro Monat, ab der Überstunden ausgewiesen werden.")

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Must come before DialogResult and Close, or the FormClosing handler would reject the
        ' user's edits as well (Mono raises FormClosing as soon as DialogResult is set).
        MyConverter.GeneralProperties.AcceptChanges()
        ' Setting DialogResult on a modal form also ends ShowDialog with OK for the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing a modal dialog validates nothing in .NET; Mono validates every child here, so the
    ''' disabled Paginier-Nr. (0 until used) would show 502678 on OK and Cancel would be validated.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return True
    End Function

    Private Sub frmMainSpecialProperties_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including after OK. Because OK accepts the changes first, this only
        ' rolls back edits made since the last accept, which happens on Cancel or the window's
        ' close box. Nothing is rolled back while the close is cancelled.
        If Not e.Cancel Then
            MyConverter.GeneralProperties.RejectChanges()
        End If
    End Sub


    Private Sub frmMainSpecialProperties_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown is handled only once, even if the event is raised again.
        If Not fShown Then
            fShown = True
            ShowControls()
        End If
    End Sub

    ''' <summary>
    ''' A disabled text box cannot take focus, so its Validating check is skipped while the option
    ''' is off.
    ''' </summary>
    Private Sub CheckBoxUserZalbeViaPaginNo_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxUserZalbeViaPaginNo.CheckedChanged
        If CheckBoxUserZalbeViaPaginNo.Checked Then
            txtNextZalbeViaPaginNo.Enabled = True
        Else
            txtNextZalbeViaPaginNo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clears DoValidateEvents first, so assigning the wage text below cannot trigger a validation
    ''' message.
    ''' </summary>
    Private Sub ShowControls()
        DoValidateEvents = False

        ' Without the wage licence, both wage controls are hidden and their values are left
        ' untouched.
        If MyConverter.Licence.WageLicence Then
            ' lade Werte für Wage checks
            txtLowWageWorkersMaxMonthWage.Text = Format(MyConverter.GeneralProperties.LowWageWorkersMaxMonthWage, "0.00")
            ' zeige controls für wage check wenn lizenz für wage 
            CheckBoxLowWageWorkers.Visible = True
            GroupBoxLowWageWorkers.Visible = True
            ' The group box follows the check box, so the maximum wage can be edited only while
            ' the check is switched on.
            If CheckBoxLowWageWorkers.Checked Then
                ' wenn checkbox checked ist, zeige daten abhängig von Einstellung
                GroupBoxLowWageWorkers.Enabled = True
            Else
                GroupBoxLowWageWorkers.Enabled = False
            End If

        Else
            ' wenn keine Lizenz für Wage, dann verstecke diese controls
            CheckBoxLowWageWorkers.Visible = False
            GroupBoxLowWageWorkers.Visible = False
        End If

        ' Mirrors CheckBoxUserZalbeViaPaginNo_CheckedChanged for the state present when the form
        ' is first shown.
        If CheckBoxUserZalbeViaPaginNo.Checked Then
            txtNextZalbeViaPaginNo.Enabled = True
        Else
            txtNextZalbeViaPaginNo.Enabled = False
        End If

        DoValidateEvents = True


    End Sub

    Private Sub CheckBoxLowWageWorkers_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxLowWageWorkers.CheckedChanged
        ' Rerunning ShowControls also rewrites the wage text from the stored value, formatted as
        ' "0.00".
        ShowControls()
    End Sub

    Private Sub txtLowWageWorkersMaxMonthWage_Validating(sender As Object, e As CancelEventArgs) Handles txtLowWageWorkersMaxMonthWage.Validating
        ' The default is to accept, so while DoValidateEvents is False the focus leaves freely.
        e.Cancel = False

        If DoValidateEvents Then
            ' Cleared during the check because showing the message can move focus and raise
            ' Validating again.
            DoValidateEvents = False
            If Not MyLowWorkerWageValidator.Validate(txtLowWageWorkersMaxMonthWage.Text) Then
                e.Cancel = True
                MyConverter.Messenger.Message(ToInt32(MyLowWorkerWageValidator.GeneralMessage)).Show()
            Else
                ' Normalises accepted input to two decimals, for example "450" becomes "450.00".
                txtLowWageWorkersMaxMonthWage.Text = Format(ToDecimal(txtLowWageWorkersMaxMonthWage.Text), "0.00")
            End If
            DoValidateEvents = True
        End If
    End Sub

    Private Sub txtOverTimeTresholdHours_Validating(sender As Object, e As CancelEventArgs) Handles txtOverTimeTresholdHours.Validating
        e.Cancel = False

        If DoValidateEvents Then
            DoValidateEvents = False
            If Not MyOverTimeTresholdHoursValidator.Validate(txtOverTimeTresholdHours.Text) Then
                e.Cancel = True
                ' On failure, e.Cancel keeps focus in the box until the hours pass the validator.
                MyConverter.Messenger.Message(ToInt32(MyOverTimeTresholdHoursValidator.InValidateMessage)).Show()
            End If
            DoValidateEvents = True
        End If
    End Sub

    Private Sub txtNextZalbeViaPaginNo_Validating(sender As Object, e As CancelEventArgs) Handles txtNextZalbeViaPaginNo.Validating
        e.Cancel = False

        If DoValidateEvents Then
            DoValidateEvents = False
            If Not MyNextZalbeViaPaginNoValidator.Validate(txtNextZalbeViaPaginNo.Text) Then
                e.Cancel = True
                ' The message receives the bounds as text, here "1" and "999999".
                MyConverter.Messenger.Message(ToInt32(MyNextZalbeViaPaginNoValidator.InValidateMessage)).Show(MyNextZalbeViaPaginNoValidator.LowerBound.ToString, MyNextZalbeViaPaginNoValidator.UpperBound.ToString)
            End If
            DoValidateEvents = True
        End If
    End Sub
End Class
