''' <summary>
''' A progress window that cannot be closed by the user and is hidden from the taskbar; its
''' properties write straight through to the labels and the bar and refresh them at once. Callers
''' either set Value directly, or call UseTimer so that a one-second timer counts elapsed seconds
''' and, after a start delay, feeds that count into Value and the step label. When
''' AutocloseWhenComplete is set, reaching Max closes the form, and closing the form stops and
''' disposes the timer.
''' </summary>
Friend Class frmProgress
    Private MyAutoCloseOnComplete As Boolean = False
    Private WithEvents MyTimer As Timer = Nothing
    Private MyTimerStartsAfterSeconds As Integer = 0
    Private MyTimerRuningStillSeconds As Integer = 0
    Private MyCurrentStepName As String = ""
    Private MyAutoShow As Boolean = False

    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen unter dem InitializeComponent()-Aufruf hinzu.

        Me.TopLevel = True

        'Center on screen
        Me.CenterToScreen()

        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow

        'Min Max ControlBox ControlBox false
        Me.ShowInTaskbar = False
        Me.ControlBox = False
        Me.Text = "Fortschrittsanzeige"

        ' With Min and Max both 0, the bar is empty until a caller or UseTimer sets a range.
        Me.ProcesName = ""
        Me.CurrentStepName = ""
        Me.Min = 0
        Me.Max = 0

    End Sub

    ''' <summary>
    ''' An existing timer is reused and its count restarts at zero. For example, StartAfterSeconds 2
    ''' with MaxSeconds 10 only beeps on ticks 1 and 2, then shows 3 of 10 on tick 3.
    ''' </summary>
    Friend Sub UseTimer(StartAfterSeconds As Integer, MaxSeconds As Integer)

        If MyTimer Is Nothing Then
            MyTimer = New Timer
        End If

        MyTimerRuningStillSeconds = 0
        MyTimerStartsAfterSeconds = StartAfterSeconds
        MyTimer.Interval = 1000
        Min = 0
        Max = MaxSeconds
        MyTimer.Enabled = True
        MyTimer.Start()

    End Sub


    Friend Property ProcesName As String
        Get
            Return Me.lblProcessName.Text
        End Get
        Set(value As String)
            Me.lblProcessName.Text = value
            Me.lblProcessName.Refresh()
        End Set
    End Property

    Friend Property CurrentStepName As String
        Get
            Return Me.lblCurrentStepName.Text
        End Get
        Set(value As String)
            ' The step text is kept in a field so the timer can rebuild the label from it each
            ' tick without stacking the seconds suffixes.
            Me.MyCurrentStepName = value
            Me.lblCurrentStepName.Text = value
            Me.lblCurrentStepName.Refresh()
            ' Assigning the process name to itself re-runs its setter, which refreshes that label
            ' as well.
            Me.ProcesName = Me.ProcesName
        End Set
    End Property

    Friend Property Min As Integer
        Get
            Return ProgressBar1.Minimum
        End Get
        Set(value As Integer)
            ProgressBar1.Minimum = value
        End Set
    End Property

    Friend Property Max As Integer
        Get
            Return ProgressBar1.Maximum
        End Get
        Set(value As Integer)
            ProgressBar1.Maximum = value
        End Set
    End Property

    Friend Property Value As Integer
        Get
            Return ProgressBar1.Value
        End Get
        Set(WertEinsetzen As Integer)
            If WertEinsetzen <= Max Then
                ProgressBar1.Value = WertEinsetzen
            End If
            ' This check is separate from the range check, so a value above Max still closes the
            ' form.
            If Me.MyAutoCloseOnComplete = True Then
                If WertEinsetzen >= Max Then
                    Close()
                End If
            End If
        End Set
    End Property

    Friend Property AutocloseWhenComplete As Boolean
        Get
            Return MyAutoCloseOnComplete
        End Get
        Set(value As Boolean)
            MyAutoCloseOnComplete = value
        End Set
    End Property

    Friend Property AutoShow As Boolean
        Get
            Return MyAutoShow
        End Get
        Set(value As Boolean)
            MyAutoShow = value
        End Set
    End Property

    Private Sub MyTimer_Tick(sender As Object, e As EventArgs) Handles MyTimer.Tick
        MyTimerRuningStillSeconds += 1
        Beep()
        ' Ticks up to and including the start delay only beep.
        If MyTimerRuningStillSeconds > MyTimerStartsAfterSeconds Then
            Dim SecondsOrSecond As String
            If MyTimerRuningStillSeconds <= 1 Then
                SecondsOrSecond = "Sekunde"
            Else
                SecondsOrSecond = "Sekunden"
            End If

            ' Going through Value lets autoclose fire at MaxSeconds; later counts leave the bar
            ' unchanged.
            Me.Value = MyTimerRuningStillSeconds
            Me.lblCurrentStepName.Text = MyCurrentStepName & " (" & MyTimerRuningStillSeconds.ToString & " " & SecondsOrSecond & ")"
            Me.lblCurrentStepName.Refresh()
        End If
    End Sub

    Private Sub frmProgress_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The timer exists only after UseTimer has been called.
        If MyTimer IsNot Nothing Then
            MyTimer.Stop()
            MyTimer.Dispose()
        End If
    End Sub

End Class
