''' <summary>
''' Shows one store's petty-cash cashier records in a read-only grid, and turns the rows currently
''' in view into a printable protocol or an Excel export. The Converter property must be assigned
''' first: it supplies the store, starts the view on the store's full K-File data and subscribes to
''' the converter's saving events. The Shown handler binds the grid to MyCurrentView and builds its
''' columns. Filter can replace that view with the rows of one staff number, and FitProtocolDocument
''' turns whatever view is current into text lines for ProtocolDocument, which preview and print
''' then use. IsSaving, switched by the converter's saving events, suppresses the grid setup while a
''' save is in progress.
''' </summary>
Public Class frmStore_K_File

    ''' <summary>
    ''' Declared WithEvents so that assigning it through the Converter property hooks up the
    ''' ConverterSaving and ConverterSaved handlers at the end of the class.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    Private MyStore As Store
    ''' <summary>
    ''' Created once per form and shared by preview, print and page setup, so all three act on the
    ''' same object.
    ''' </summary>
    Private MyProtocolDocument As New ProtocolDocument
    ''' <summary>
    ''' Rows shown in the grid and written to the protocol; it starts as the store's whole K-File
    ''' view and is replaced by Filter.
    ''' </summary>
    Private MyCurrentView As DataView = Nothing
    ''' <summary>
    ''' Readable description of the active filter; empty means unfiltered, which FitProtocolDocument
    ''' prints as Alle Daten.
    ''' </summary>
    Private MyCurrentFilterText As String = ""
    ''' <summary>
    ''' True between the converter's ConverterSaving and ConverterSaved events; the Shown handler
    ''' skips the grid rebuild while it is set.
    ''' </summary>
    Private IsSaving As Boolean = False

    Friend Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' The form opens maximized, and the grid gets single-line cell borders before any data is
        ' bound.
        Me.WindowState = FormWindowState.Maximized
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
    End Sub

    '-----------------------------------------------------------------------------------
    '   property      : Converter
    '-----------------------------------------------------------------------------------
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            ' Must be set before the form is shown, since the Shown handler and every button read
            ' MyStore; this assignment also attaches the WithEvents handlers.
            Me.MyConverter = value
            Me.MyStore = Me.MyConverter.Store
            ' Starts unfiltered on the store's K-File view, and clearing the filter text keeps the
            ' protocol header consistent with that.
            Me.MyCurrentView = Me.MyStore.ToshibaTec.PettyCash.K_FileData
            Me.MyCurrentFilterText = ""
        End Set
    End Property

    '-----------------------------------------------------------------------------------
    '   sub           : frmStore_K_File_Shown
    '   creation date : 03.02.2009 08:35
    '-----------------------------------------------------------------------------------
    Private Sub frmStore_K_File_Shown(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Me.Shown

        ' While a save is running the grid is left untouched, so no rebinding or column rebuild
        ' happens then.
        If Not Me.IsSaving Then

            Me.Text = "Petty-Cash Kassiererdaten (K-File) Store " & Me.MyStore.StoreNo.ToString

            With Me.DataGridView1

                ' Layout is suspended for the column rebuild and resumed before AutoResizeColumns,
                ' so column sizes are computed once after all columns exist.
                .SuspendLayout()

                With Me.DataGridView1
                    ' With automatic columns off, only the columns added below appear; unbinding
                    ' before Columns.Clear drops the old view before the new columns are built.
                    .AutoGenerateColumns = False
                    .DataSource = Nothing
                    .Columns.Clear()

                    .MultiSelect = False

                    ' Binds whatever MyCurrentView holds at this moment: either the full store
                    ' data from the Converter property or a view set by Filter.
                    .DataSource = Me.MyCurrentView

                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False

                    .RowTemplate.MinimumHeight = 25

                    'Bookingdate
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "Bookingdate") Then
                        ' Each column is added only if no column of that name exists, so names
                        ' stay unique, and DataPropertyName ties it to the view field of the same
                        ' name.
                        Dim myBookingdate As New DataGridViewTextBoxColumn
                        myBookingdate.Name = "Bookingdate"
                        myBookingdate.DataPropertyName = "Bookingdate"
                        ' The line break splits the caption over two header lines.
                        myBookingdate.HeaderText = "Buchungs-" & ControlChars.NewLine & "Datum"
                        With myBookingdate
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            ' Dates render as day, month and four-digit year separated by dots,
                            ' with no time part.
                            .DefaultCellStyle.Format = "dd.MM.yyyy"
                            .ReadOnly = True
                        End With

                        Me.DataGridView1.Columns.Add(myBookingdate)
                    End If

                    'StaffNumber
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "StaffNumber") Then
                        Dim myStaffNumber As New DataGridViewTextBoxColumn
                        myStaffNumber.Name = "StaffNumber"
                        myStaffNumber.DataPropertyName = "StaffNumber"
                        myStaffNumber.HeaderText = "Personal-" & ControlChars.NewLine & "Nr.(Store)"
                        With myStaffNumber
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ReadOnly = True
                        End With
                        Me.DataGridView1.Columns.Add(myStaffNumber)
                    End If

                    'Name
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "Name") Then
                        Dim myName As New DataGridViewTextBoxColumn
                        myName.Name = "Name"
                        myName.DataPropertyName = "Name"
                        myName.HeaderText = "Mitarbeiter" & ControlChars.NewLine & "Name"
                        With myName
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ReadOnly = True
                        End With
                        Me.DataGridView1.Columns.Add(myName)
                    End If

                    'No
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "No") Then
                        Dim myNo As New DataGridViewTextBoxColumn
                        myNo.Name = "No"
                        myNo.DataPropertyName = "No"
                        myNo.HeaderText = "Kunden-" & ControlChars.NewLine & _
                                          "Lieferanten-" & ControlChars.NewLine & _
                                          "Personal-Nr. (Store)"
                        With myNo
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ReadOnly = True
                        End With
                        Me.DataGridView1.Columns.Add(myNo)
                    End If

                    'CashDifference
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "CashDifference") Then
                        Dim myCashDifference As New DataGridViewTextBoxColumn
                        myCashDifference.Name = "CashDifference"
                        myCashDifference.DataPropertyName = "CashDifference"
                        myCashDifference.HeaderText = "Betrag" & ControlChars.NewLine & "Kassendifferenz"
                        With myCashDifference
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            ' Custom format with two decimals: a difference of 12.5 displays as
                            ' 12.50, with the decimal separator taken from the current culture.
                            .DefaultCellStyle.Format = "0.00"
                            .ReadOnly = True
                        End With

                        Me.DataGridView1.Columns.Add(myCashDifference)
                    End If

                    'IsWageBooked
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "IsWageBooked") Then
                        ' Check-box column, so the booked flag shows as a tick; it is read-only
                        ' like every column here, so the grid never edits the data.
                        Dim myIsWageBooked As New DataGridViewCheckBoxColumn
                        myIsWageBooked.Name = "IsWageBooked"
                        myIsWageBooked.DataPropertyName = "IsWageBooked"
                        myIsWageBooked.HeaderText = "Vebucht" & ControlChars.NewLine & "Lohn"
                        With myIsWageBooked
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .ReadOnly = True
                            .FlatStyle = FlatStyle.Flat
                        End With

                        Me.DataGridView1.Columns.Add(myIsWageBooked)
                    End If

                    'WageDataID
                    If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "WageDataID") Then
                        Dim myWageDataID As New DataGridViewTextBoxColumn
                        myWageDataID.Name = "WageDataID"
                        myWageDataID.DataPropertyName = "WageDataID"
                        myWageDataID.HeaderText = "WageDataID"
                        With myWageDataID
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ReadOnly = True
                            ' Bound but hidden, so the wage-data key stays in the grid without
                            ' being displayed.
                            .Visible = False
                        End With

                        Me.DataGridView1.Columns.Add(myWageDataID)
                    End If

                End With

                .ResumeLayout()

                ' Runs after ResumeLayout, so widths are computed from the headers and the rows
                ' bound above.
                .AutoResizeColumns()

            End With '.DataGridView1
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '   sub           : btnPreview_Click
    '-----------------------------------------------------------------------------------
    Private Sub btnPreview_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles btnPreview.Click

        'Protokoll-Datumstabelle füllen
        Me.FitProtocolDocument()

        'Vorschau
        Me.MyProtocolDocument.Size = Me.Bounds
        ' The preview takes the form's current bounds; FitProtocolDocument above must run first so
        ' that the preview reflects the view active right now.
        Me.MyProtocolDocument.Preview()

    End Sub

    '-----------------------------------------------------------------------------------
    '   sub           : btnPrint_Click
    '-----------------------------------------------------------------------------------
    Private Sub btnPrint_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnPrint.Click

        'Protokoll-Datumstabelle füllen
        Me.FitProtocolDocument()

        ' Print uses the text just rebuilt from MyCurrentView, so a Filter call made since the
        ' last preview is included.
        Me.MyProtocolDocument.Print()

    End Sub

    '-----------------------------------------------------------------------------------
    '   sub           : btnPageSetup_Click
    '-----------------------------------------------------------------------------------
    Private Sub btnPageSetup_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles btnPageSetup.Click

        ' Page setup needs no protocol data, so FitProtocolDocument is not called here.
        Me.MyProtocolDocument.PageSetup()

    End Sub

    '-----------------------------------------------------------------------------------
    '   sub           : btnExcel_Click
    '-----------------------------------------------------------------------------------
    Private Sub btnExcel_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnExcel.Click

        Dim ok As Boolean = True

        ' Missing K-File data clears ok before the question is asked, so the export below runs
        ' only when the data exists, whatever the answer.
        If Me.MyStore.ToshibaTec.PettyCash.K_FileData Is Nothing Then

            ok = False

            'Nachfrage beim Anwender
            Dim caption As String = "Datei " & _
                                  ToshibaTecPettyCash.KFile & " bzw. " & _
                                  ToshibaTecPettyCash.K__File & " " & _
                                  "im Store-Verz."
            Dim messagetext As String = " Möchten Sie alle Store-Dateien aktualisieren? (Die Netzwerkverbindung ist ggf. eingeschränkt oder unterbrochen?)"
            If MessageBox.Show(messagetext, caption, _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            End If

        End If

        If ok Then
            Try
                ' Exports the grid as currently bound; any exception is reported through the
                ' converter's messenger with message text and stack trace instead of being
                ' rethrown.
                Tools.DataGridViewToExcel(Me.DataGridView1, True)
            Catch ex As Exception
                Me.MyConverter.Messenger.Message(502469).Show(ex.Message & ControlChars.NewLine & _
                                                              ex.StackTrace)

            End Try

        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '   function             : Filter
    '   creation date/time   : 03.02.09 08:44
    '-----------------------------------------------------------------------------------
    Friend Function Filter(ByVal PersNoImport As Integer, _
                           ByVal PersNoExport As Integer, _
                           ByVal PersName As String) As Integer

        ' Returns the number of matching rows. It returns 0 when PersNoImport is 0, when the store
        ' has no K-File data, or when nothing matches; in the first two cases the view and filter
        ' text stay unchanged.
        Dim count As Integer = 0
        Dim filterstring As String = ""

        If PersNoImport <> 0 Then

            If Not Me.MyStore.ToshibaTec.PettyCash.K_FileData Is Nothing Then
                If Me.MyStore.ToshibaTec.PettyCash.K_FileData.Count > 0 Then

                    ' For StoreID 12 and PersNoImport 4711 the expression reads StoreID=12 AND
                    ' StaffNumber= 4711; PersNoExport and PersName go only into the display text.
                    filterstring = "StoreID=" & Me.MyStore.StoreID.ToString & _
                                   " AND " & _
                                   "StaffNumber= " & PersNoImport.ToString

                    Me.MyCurrentFilterText = "Pers.-Nr. Store: " & PersNoImport.ToString & ", " & _
                                             "Pers.-Nr. Lohn: " & PersNoExport.ToString & ", " & _
                                             PersName

                    ' The new view is built over the converter-wide Stores_K_Files table, narrowed
                    ' to this store by the StoreID term, sorted by Bookingdate and limited to
                    ' current rows. The grid picks it up when the Shown handler next binds it, and
                    ' the protocol on the next FitProtocolDocument call.
                    Me.MyCurrentView = New DataView(Me.MyConverter.Stores_K_Files, _
                                                    filterstring, _
                                                    "Bookingdate", _
                                                    DataViewRowState.CurrentRows)

                    If Not Me.MyCurrentView Is Nothing Then
                        If Me.MyCurrentView.Count > 0 Then
                            count = Me.MyCurrentView.Count
                        End If
                    End If

                End If

            End If

        End If

        Return count

    End Function


    '-----------------------------------------------------------------------------------
    '   sub             : FitProtocolDocument
    '   creation date   : 03.02.2009 18:10
    '-----------------------------------------------------------------------------------
    Private Sub FitProtocolDocument()

        'DataTable mit einer Zeichenkette pro Datumseintrag erstellen
        Dim mydt As New DataTable

        ' The table has a single string column; each row of the current view becomes one line of
        ' text in it.
        Dim myprotocoltextcolumn As New DataColumn("Protocoltext", GetType(String))
        mydt.Columns.Add(myprotocoltextcolumn)

        mydt.AcceptChanges()

        'DataTable füllen
        'momentanen K-File-Sichtausdruck auslesen
        For Each rowview As DataRowView In Me.MyCurrentView
            ' DirectCast requires every row under MyCurrentView to be a tabStore_K_FileRow; any
            ' other row type throws InvalidCastException.
            Dim row As NorroDex.tabStore_K_FileRow = DirectCast(rowview.Row, NorroDex.tabStore_K_FileRow)
            Dim mynewrow As DataRow = mydt.NewRow
            'Datensatz Zeichenkette erzeugen
            Dim myentity As ToshibaTecPettyCash.PettyCashEntry = Me.MyStore.ToshibaTec.PettyCash.ConvertKFileRowToPettyCashEntry(row)
            ' The column was created as Protocoltext; the lookup by ProtocolText still finds it
            ' because DataTable column lookup by name ignores case when no two columns differ only
            ' by case.
            mynewrow.Item("ProtocolText") = Me.MyStore.ToshibaTec.PettyCash.PettyCashToString(myentity)
            mydt.Rows.Add(mynewrow)
        Next
        ' Accepting changes leaves all rows Unchanged, which the CurrentRows view below still
        ' includes.
        mydt.AcceptChanges()

        'DataSource-Argumente für die Protokoll-Klasse erzeugen
        Me.MyProtocolDocument.Title = "Petty-Cash Kassiererdaten (K-File) Store " & Me.MyStore.StoreNo.ToString & ", " & _
                                      "Abrechnungszeitraum " & Me.MyStore.CurrentPeriodText
        Dim myfilterstring As String = ""
        ' Empty filter text means the full store view, which is labelled Alle Daten in the header
        ' block.
        If Me.MyCurrentFilterText = "" Then
            myfilterstring = "Alle Daten"
        Else
            myfilterstring = Me.MyCurrentFilterText
        End If
        Dim myfilterinfotext As String = "Liste Petty-Cash Kassiererdaten (K-File) " & ControlChars.NewLine & _
                               "Store              : " & Me.MyStore.StoreNo.ToString & ControlChars.NewLine & _
                               "Abrechnungszeitraum: " & Me.MyStore.CurrentPeriodText & ControlChars.NewLine & _
                               "Umfang             : " & myfilterstring

        'DataView erzeugen
        Dim mydw As New DataView(mydt, "", "", DataViewRowState.CurrentRows)

        'Protokollklasse füllen und drucken
        Me.MyProtocolDocument.DataSource(mydw, myfilterinfotext, "Protocoltext")
        ' The temporary view and table are disposed right after they are passed to the protocol
        ' document.
        mydw.Dispose()
        mydt.Dispose()

    End Sub

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' Raised by the converter before it saves; this blocks the grid rebuild in the Shown
        ' handler until ConverterSaved clears the flag.
        Me.IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        ' Re-enables the grid setup once the save has finished.
        Me.IsSaving = False
    End Sub
End Class
