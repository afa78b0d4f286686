''' <summary>
''' Zeigt die importierten Stempeldaten (P-File) des Stores, auf Wunsch nur die einer Person.
''' </summary>
Partial Friend Class frmStore_P_File

    ''' <summary>
    ''' Public and parameterless, because callers also use the form's default instance.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Weitere Initialisierungen
        Me.TopLevel = True

        Me.WindowState = FormWindowState.Maximized

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub

    ''' <summary>
    ''' Sets the store and the unfiltered view of its P-File rows, and builds the grid at once.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            ' Sets the store and the store's full P-File view, then runs the Shown handler
            ' directly so the grid is built before the form appears. The Shown event later
            ' rebuilds it from the same view. This property must be set before the form is shown,
            ' because the handler reads MyStore.StoreNo.
            Me.MyConverter = Value
            Me.MyStore = Me.MyConverter.Store
            Me.MyCurrentView = Me.MyStore.ToshibaTec.Wage.P_File_Data
            Me.frmStore_P_File_Shown(Nothing, Nothing)
        End Set
    End Property

    ''' <summary>
    ''' WithEvents wires the ConverterSaving and ConverterSaved handlers below to whichever
    ''' converter is assigned. Assigning another converter unhooks the previous one.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    Private MyStore As Store
    ''' <summary>
    ''' The same instance serves page setup, preview and print, so a page setup made here applies to
    ''' the later previews and prints of this form.
    ''' </summary>
    Private MyProtocolDocument As New ProtocolDocument

    ''' <summary>
    ''' The view the grid binds to and FitProtocolDocument walks: the store's full P-File data after
    ''' Converter is set, or one coworker's rows after Filter.
    ''' </summary>
    Private MyCurrentView As DataView

    ''' <summary>
    ''' Text of the person filter for the print heading; empty means all persons.
    ''' </summary>
    Private MyCurrentFilterText As String = ""

    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved. The grid is not rebuilt meanwhile.
    ''' </summary>
    Private IsSaving As Boolean = False

#Region "Form Methods"

    Private Sub frmStore_P_File_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' While a save runs, nothing is rebuilt. A Filter call then still replaces MyCurrentView,
        ' but the grid keeps the old view until the next rebuild.
        If Not IsSaving Then
            Me.Text = "Stempeldaten (P-File) Store " & Me.MyStore.StoreNo.ToString()

            With Me.DataGridView1
                ' Only the columns added below appear. They are cleared on each call, so the
                ' repeated rebuilds from Converter, Shown and Filter never stack duplicate
                ' columns.
                .AutoGenerateColumns = False
                .DataSource = Nothing
                .Columns.Clear()
                .MultiSelect = False
                .DataSource = Me.MyCurrentView
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .RowTemplate.MinimumHeight = 25
            End With

            ' Layout is suspended while the 17 columns are added. AutoResizeColumns after
            ' ResumeLayout then fits each column to its header and the bound values.
            Me.DataGridView1.SuspendLayout()

            Me.AddTextColumn("StaffNumber", "Pers. Nr." & vbCrLf & "Store", DataGridViewContentAlignment.MiddleRight, "")
            Me.AddTextColumn("Name", "Name", DataGridViewContentAlignment.MiddleLeft, "")
            Me.AddTextColumn("FirstName", "Vorname", DataGridViewContentAlignment.MiddleLeft, "")
            Me.AddTextColumn("Bookingdate", "Buchungs-" & vbCrLf & "Datum", DataGridViewContentAlignment.MiddleRight, "dd.MM.yyyy")
            Me.AddTextColumn("AN_Worksymbol", "Arbeits-" & vbCrLf & "schlüssel", DataGridViewContentAlignment.MiddleLeft, "")

            ' IsPublicHoliday shows as a read-only tick box rather than text, so it is built here
            ' instead of through AddTextColumn.
            Dim ci As New DataGridViewCheckBoxColumn
            With ci
                .Name = "IsPublicHoliday"
                .DataPropertyName = "IsPublicHoliday"
                .HeaderText = "Feier-" & vbCrLf & "tag"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ReadOnly = True
            End With
            Me.DataGridView1.Columns.Add(ci)

            Me.AddTextColumn("FromDate", "Arbeits-" & vbCrLf & "beginn" & vbCrLf & "Datum", DataGridViewContentAlignment.MiddleRight, "dd.MM.yyyy")
            ' The colon is escaped because a TimeSpan custom format needs it. A start of 7:30
            ' shows "07:30", while CellFormatting blanks TimeSpan.Zero, so a start at midnight
            ' shows an empty cell.
            Me.AddTextColumn("FromTime", "Arbeits-" & vbCrLf & "beginn" & vbCrLf & "Zeit", DataGridViewContentAlignment.MiddleRight, "hh\:mm")
            Me.AddTextColumn("ToDate", "Arbeits-" & vbCrLf & "ende" & vbCrLf & "Datum", DataGridViewContentAlignment.MiddleRight, "dd.MM.yyyy")
            Me.AddTextColumn("ToTime", "Arbeits-" & vbCrLf & "ende" & vbCrLf & "Zeit", DataGridViewContentAlignment.MiddleRight, "hh\:mm")
            ' Hour and money columns show two decimals, so 7.5 shows as "7.50" with the current
            ' culture's separator. A value of 0 is blanked by CellFormatting.
            Me.AddTextColumn("WorkingHours", "Normal-" & vbCrLf & "stunden", DataGridViewContentAlignment.MiddleRight, "0.00")
            Me.AddTextColumn("NightTimeHours", "Nacht-" & vbCrLf & "stunden", DataGridViewContentAlignment.MiddleRight, "0.00")
            Me.AddTextColumn("PublicHolidayHours", "Feiertags-" & vbCrLf & "stunden", DataGridViewContentAlignment.MiddleRight, "0.00")
            Me.AddTextColumn("TargetHours", "Soll-" & vbCrLf & "stunden" & vbCrLf & "/ Tag", DataGridViewContentAlignment.MiddleRight, "0.00")
            Me.AddTextColumn("HourlyWage", "Stunden-" & vbCrLf & "lohn", DataGridViewContentAlignment.MiddleRight, "0.00")
            Me.AddTextColumn("EntryDate", "Eintritts-" & vbCrLf & "Datum", DataGridViewContentAlignment.MiddleRight, "dd.MM.yyyy")
            Me.AddTextColumn("ExitDate", "Austritts-" & vbCrLf & "Datum", DataGridViewContentAlignment.MiddleRight, "dd.MM.yyyy")

            Me.DataGridView1.ResumeLayout()
            Me.DataGridView1.AutoResizeColumns()

        End If
    End Sub

    ''' <summary>
    ''' Adds a read-only text column bound to the field of the same name.
    ''' </summary>
    Private Sub AddTextColumn(ByVal Name As String, ByVal HeaderText As String, ByVal Alignment As DataGridViewContentAlignment, ByVal Format As String)
        ' The given name is used as both column name and DataPropertyName, so it must name a field
        ' of the bound view. An empty Format leaves the value's default text.
        Dim ci As New DataGridViewTextBoxColumn
        With ci
            .Name = Name
            .DataPropertyName = Name
            .HeaderText = HeaderText
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = Alignment
            .DefaultCellStyle.Format = Format
            .ReadOnly = True
        End With
        Me.DataGridView1.Columns.Add(ci)
    End Sub

#End Region

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Unset dates and times and zero amounts show as empty cells, as in the printed list.
        If Not Me.IsSaving AndAlso e.Value IsNot Nothing Then
            ' Only these three types are blanked. A Date equal to Nothing is the default
            ' 01.01.0001 00:00:00, a Decimal 0.00 shows empty while 0.01 shows "0.01", and Integer
            ' or Double zeros still show. During a save nothing is blanked.
            If (TypeOf e.Value Is Date AndAlso CDate(e.Value) = Nothing) _
                OrElse (TypeOf e.Value Is TimeSpan AndAlso CType(e.Value, TimeSpan) = TimeSpan.Zero) _
                OrElse (TypeOf e.Value Is Decimal AndAlso CDec(e.Value) = 0) Then
                e.Value = ""
                ' FormattingApplied keeps the grid from applying the column Format to the empty
                ' string.
                e.FormattingApplied = True
            End If
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' The protocol is rebuilt on each preview or print, so it follows the current view, its
        ' sort and the filter text.
        Me.FitProtocolDocument()
        Me.MyProtocolDocument.Size = Me.Bounds
        Me.MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.FitProtocolDocument()
        Me.MyProtocolDocument.Print()
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        MyProtocolDocument.PageSetup()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' The export runs only when the store has P-File data. Any exception from it is caught and
        ' shown with its message and stack trace.
        If Me.MyStore.ToshibaTec.Wage.P_File_Data IsNot Nothing Then
            Try
                Call DataGridViewToExcel(Me.DataGridView1, True)
            Catch ex As Exception
                Me.MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows only the rows of one person and returns their count. The caller reports 0 itself.
    ''' </summary>
    Friend Function Filter(ByVal PersNoImport As Integer, ByVal PersNoExport As Integer, ByVal PersName As String) As Integer
        ' The coworker is selected by the store's personnel number, and that coworker's
        ' P_File_Data becomes the view. PersNoExport and PersName feed only the printed heading. A
        ' coworker with no rows returns 0, and the grid is then empty.
        Me.MyStore.ToshibaTec.Wage.Coworker.SelectCoworker(PersNoImport, True)
        Me.MyCurrentView = Me.MyStore.ToshibaTec.Wage.Coworker.P_File_Data
        Me.frmStore_P_File_Shown(Nothing, Nothing)

        ' This is set after the grid rebuild because only FitProtocolDocument reads it.
        Me.MyCurrentFilterText = "Pers.-Nr. Store: " & PersNoImport.ToString & _
                                 ", Pers.-Nr. Lohn: " & PersNoExport.ToString & _
                                 ", " & PersName

        Return Me.MyCurrentView.Count
    End Function

    ''' <summary>
    ''' Builds one multi-line text row per P-File row from WorkDataToString, plus the heading for
    ''' the protocol document.
    ''' </summary>
    Private Sub FitProtocolDocument()

        ' A one-column table in which each row holds the full multi-line text of one P-File row.
        Dim dtProtocol As New DataTable
        dtProtocol.Columns.Add(New DataColumn("Protocoltext", GetType(String)))

        ' Rows come in the view's current order, so a sort made in the grid carries over.
        For Each drv As DataRowView In Me.MyCurrentView
            Dim drCurrent As DataRow = dtProtocol.NewRow()
            ' -1 leaves out the mode of employment line.
            drCurrent("Protocoltext") = Me.MyStore.ToshibaTec.Wage.WorkDataToString(CType(drv.Row, NorroDex.tabStore_P_FileRow), -1)
            dtProtocol.Rows.Add(drCurrent)
        Next
        ' This marks every added row as unchanged. The CurrentRows view below includes them either
        ' way.
        dtProtocol.AcceptChanges()

        Me.MyProtocolDocument.Title = "Stempeldaten Store    " & Me.MyStore.StoreNo.ToString & ", Abrechnungszeitraum " & Me.MyStore.CurrentPeriodText

        ' An empty filter text means Filter was never called, so the heading states all employees.
        Dim strSelection As String = "Alle Mitarbeiter"
        If Me.MyCurrentFilterText <> "" Then
            ' The padding starts the filter text in the same column as the values after the padded
            ' labels of strInfo.
            strSelection = "Nur Mitarbeiter" & vbCrLf & "                     " & Me.MyCurrentFilterText
        End If

        Dim strInfo As String = "Liste Stempeldaten " & vbCrLf & _
                                "Store              : " & Me.MyStore.StoreNo.ToString & vbCrLf & _
                                "Abrechnungszeitraum: " & Me.MyStore.CurrentPeriodText & vbCrLf & _
                                "Umfang             : " & strSelection

        ' A new table and view are built per call and disposed once handed to the protocol
        ' document.
        Dim mydv As New DataView(dtProtocol, "", "", DataViewRowState.CurrentRows)
        Me.MyProtocolDocument.DataSource(mydv, strInfo, "Protocoltext")
        mydv.Dispose()
        dtProtocol.Dispose()

    End Sub

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' From here until ConverterSaved, grid rebuilds and the blanking in CellFormatting are
        ' skipped.
        Me.IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        Me.IsSaving = False
    End Sub

End Class
