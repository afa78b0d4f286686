' Shows the coworkers marked IsInCoworkerList from the Converter's Stores_N_Files table in a
' read-only grid, docked inside a host control. The Converter property must be set before the form
' is shown, because the Shown handler builds a DataView over that table and then the grid columns.
' Typing a search term and pressing Enter narrows the view with a LIKE filter across several text
' columns, plus exact store and staff number matches for numeric input; the toolbar button clears
' it. The Converter's saving events keep IsSaving current, and setup is skipped while a save is
' running.
Imports System.ApplicationException
Imports dekodiUniversal.Tools.DirectoryTools
Imports dekodiUniversal.Tools.Strings

Public Class frmCoworkerList
    Private WithEvents MyConverter As Converter = Nothing
    ''' <summary>
    ''' View over Stores_N_Files, created on the first show and reused by SetFilter; it is disposed
    ''' when the form closes.
    ''' </summary>
    Private MyCoworkers As DataView = Nothing
    ''' <summary>
    ''' Set once the grid has been built, so a later Shown event does not rebuild it.
    ''' </summary>
    Private fHasShown As Boolean = False
    Private IsSaving As Boolean = False 'true: Converter wird gerade gespeichert

    ''' <summary>
    ''' TopLevel False, Fill docking and no border let the form be added as a child control that
    ''' fills its container rather than opening as its own window.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TopLevel = False
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.DataGridview1.CellBorderStyle = DataGridViewCellBorderStyle.Single
    End Sub

    ''' <summary>
    ''' Write-only; must be assigned before the form is shown, since the Shown handler and SetFilter
    ''' read MyConverter without a null check. Because the field is WithEvents, assigning it hooks
    ''' the saving handlers.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property

    Private Sub frmCoworkerList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' If IsSaving is True when Shown fires, nothing is set up and fHasShown stays False.
        If fHasShown = False And IsSaving = False Then
            If MyCoworkers Is Nothing Then
                ' The row filter keeps only coworkers in the list, sorted by StoreNo then Name;
                ' CurrentRows leaves out rows marked deleted.
                MyCoworkers = New DataView(MyConverter.Stores_N_Files,
                                           "IsInCoworkerList=True",
                                           "StoreNo, Name",
                                           DataViewRowState.CurrentRows)
            End If
            ToolStripButtonFilterRemove.Enabled = False

            With DataGridview1
                ' With AutoGenerateColumns off, only the columns added below appear. Clearing the
                ' source and columns first starts from an empty grid, and the columns find their
                ' values in the bound view through DataPropertyName.
                .AutoGenerateColumns = False
                .DataSource = Nothing
                .Columns.Clear()
                .MultiSelect = False
                .DataSource = MyCoworkers
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .RowTemplate.MinimumHeight = 26

                ' Layout is suspended while the columns are added and resumed before
                ' AutoResizeColumns, so widths are measured against the final set of columns and
                ' their two-line headers.
                .SuspendLayout()

                'Spalten anlegen 'Umbruch \r \n belassen
                If DataGridViewColumnExists(DataGridview1, "StoreNo") = False Then
                    ' Each column is added only when no column of that name exists yet;
                    ' ControlChars.CrLf splits the header text over two lines.
                    Dim StoreNoColumn As New DataGridViewTextBoxColumn With {.Name = "StoreNo", .DataPropertyName = "StoreNo", .HeaderText = "Store" & ControlChars.CrLf & "No."}
                    With StoreNoColumn
                        'Mit den folgenen Zeilen kannst du die ALIGNMENT bestimmen!
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(StoreNoColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "StaffNumber") = False Then
                    Dim StaffNumberColumn As New DataGridViewTextBoxColumn With {.Name = "StaffNumber", .DataPropertyName = "StaffNumber", .HeaderText = "Pers. Nr." & ControlChars.CrLf & "Store"}
                    With StaffNumberColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(StaffNumberColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "Name") = False Then
                    Dim NameColumn As New DataGridViewTextBoxColumn With {.Name = "Name", .DataPropertyName = "Name", .HeaderText = "Name"}
                    With NameColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft 'Werte im GrisdView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(NameColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "FirstName") = False Then
                    Dim FirstNameColumn As New DataGridViewTextBoxColumn With {.Name = "FirstName", .DataPropertyName = "FirstName", .HeaderText = "Vorname"}
                    With FirstNameColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft 'Werte im GridView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(FirstNameColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "TelefonNr") = False Then
                    Dim TelefonNrColumn As New DataGridViewTextBoxColumn With {.Name = "TelefonNr", .DataPropertyName = "TelefonNr", .HeaderText = "Telefon"}
                    With TelefonNrColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(TelefonNrColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "Birthday") = False Then
                    Dim BirthDayColumn As New DataGridViewTextBoxColumn With {.Name = "BirthDay", .DataPropertyName = "BirthDay", .HeaderText = "Geburts-" & ControlChars.CrLf & "Datum"}
                    With BirthDayColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        ' Birthday, entry and exit dates show as two-digit day and month and a
                        ' four-digit year, separated by dots; the format applies only when the
                        ' cell value is a date.
                        .DefaultCellStyle.Format = "dd.MM.yyyy"
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(BirthDayColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "Strasse") = False Then
                    Dim StrasseColumn As New DataGridViewTextBoxColumn With {.Name = "Strasse", .DataPropertyName = "Strasse", .HeaderText = "Straße"}
                    With StrasseColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(StrasseColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "PLZ") = False Then
                    Dim PLZColumn As New DataGridViewTextBoxColumn With {.Name = "PLZ", .DataPropertyName = "PLZ", .HeaderText = "PLZ"}
                    With PLZColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(PLZColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "Ort") = False Then
                    Dim OrtColumn As New DataGridViewTextBoxColumn With {.Name = "", .DataPropertyName = "Ort", .HeaderText = "Ort"}
                    With OrtColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(OrtColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "EntryDate") = False Then
                    Dim EntryDateColumn As New DataGridViewTextBoxColumn With {.Name = "EntryDate", .DataPropertyName = "EntryDate", .HeaderText = "Eintritts-" & ControlChars.CrLf & "Datum"}
                    With EntryDateColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .DefaultCellStyle.Format = "dd.MM.yyyy"
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(EntryDateColumn)
                End If

                If DataGridViewColumnExists(DataGridview1, "ExitDate") = False Then
                    Dim ExitDateColumn As New DataGridViewTextBoxColumn With {.Name = "ExitDate", .DataPropertyName = "ExitDate", .HeaderText = "Austritts-" & ControlChars.CrLf & "Datum"}
                    With ExitDateColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'Überschrift
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'Werte im GridView
                        .DefaultCellStyle.Format = "dd.MM.yyyy"
                        .ReadOnly = True
                    End With
                    DataGridview1.Columns.Add(ExitDateColumn)
                End If

                .ResumeLayout()
                .AutoResizeColumns()
                fHasShown = True
            End With
        End If
    End Sub

    Private Sub frmCoworkerList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the view built in the Shown handler; it is Nothing if the form closes before
        ' that setup ran.
        If MyCoworkers Is Nothing = False Then MyCoworkers.Dispose()
    End Sub

    Private Sub ToolStripTextBoxFilter_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripTextBoxSuchen.KeyDown
        ' Keys.Return is the Enter key, so the search runs when Enter is pressed in the search
        ' box.
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Return Then SetFilter(ToolStripTextBoxSuchen.Text)
    End Sub

    Private Sub ToolStripButtonFilterRemove_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonFilterRemove.Click
        ' Clears the text and resets the view to the base filter through the empty-input branch of
        ' SetFilter.
        ToolStripTextBoxSuchen.Text = ""
        SetFilter("")
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        Try
            ' Any export failure is reported through message 502469 with the exception text and
            ' stack trace instead of propagating.
            DataGridViewToExcel(DataGridview1, True)
        Catch ex As Exception
            MyConverter.Messenger.Message(502469).Show(ex.Message & ControlChars.CrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Needs MyCoworkers from the Shown handler. Input 12 gives IsInCoworkerList=True AND (Name
    ''' LIKE '%12%' OR ... OR TelefonNr LIKE '%12%' OR StoreNo=12 OR StaffNumber=12). Input Mü gives
    ''' only the LIKE terms, and blank or whitespace input restores the base filter. The base
    ''' condition stays in every branch, so filtering never shows rows outside the list.
    ''' </summary>
    Private Sub SetFilter(ByVal Item As String)
        Dim FilterExpression As String = ""
        If Item.Trim.Length > 0 Then
            Dim LikeItem As String = EscapeLikeValue(Item)
            FilterExpression = "IsInCoworkerList=True AND (" &
                                "Name LIKE '%" & LikeItem & "%'" &
                                " OR FirstName LIKE '%" & LikeItem & "%'" &
                                " OR Strasse LIKE '%" & LikeItem & "%'" &
                                " OR Ort LIKE'%" & LikeItem & "%' " &
                                " OR PLZ LIKE '%" & LikeItem & "%'" &
                                " OR TelefonNr LIKE '%" & LikeItem & "%'"
            Dim StoreNO As Integer = -1
            ' The exact store and staff number comparisons are added only when the input parses as
            ' an Integer.
            If Integer.TryParse(Item, StoreNO) = True Then FilterExpression &= " OR StoreNo=" & Item & " OR StaffNumber=" & Item
            FilterExpression &= ")"
            ToolStripButtonFilterRemove.Enabled = True
            MyCoworkers.RowFilter = FilterExpression
        Else
            MyCoworkers.RowFilter = "IsInCoworkerList=True"
            ToolStripButtonFilterRemove.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Escapes input for a DataView LIKE pattern. The wildcards % and * and both brackets are each
    ''' wrapped in brackets so they match literally, and a single quote is doubled so it stays
    ''' inside the quoted literal. For example, 50% becomes 50[%] and it's becomes it''s.
    ''' </summary>
    Private Function EscapeLikeValue(ByVal Value As String) As String
        Dim Result As New System.Text.StringBuilder
        For Each Character As Char In Value
            Select Case Character
                Case "["c, "]"c, "*"c, "%"c
                    Result.Append("[").Append(Character).Append("]")
                Case "'"c
                    Result.Append("''")
                Case Else
                    Result.Append(Character)
            End Select
        Next
        Return Result.ToString
    End Function

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' IsSaving is True between the Converter's ConverterSaving and ConverterSaved events and
        ' is read by the Shown handler.
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub
End Class
