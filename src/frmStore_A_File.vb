' A form that lists a store's petty-cash A-File records in a read-only grid and lets the user
' narrow them, print them, preview them or export them to Excel. Setting the Converter property
' takes the store from the converter and binds the store's unfiltered A_FileData as the current
' view. Either Filter overload may then replace that view with a filtered DataView over the
' converter's Stores_A_Files. The Shown handler binds whatever view is current at that moment.
' FitProtocolDocument turns the same view into one text line per record for printing. IsSaving
' follows the converter's saving events and suppresses grid building and cell formatting while the
' converter saves.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView

Public Class frmStore_A_File


    ''' <summary>
    ''' Only designer setup and window state happen here, because no converter or store is known
    ''' yet; all data binding waits for the Converter property and the Shown event.
    ''' </summary>
    Friend Sub New()
        ' Aufruf des Designer-Codes.
        InitializeComponent()
        ' die Größe des Formulars setzen
        Me.WindowState = FormWindowState.Maximized
        ' Rahmen um Datagrid-Zellen zeichnen
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        ' alle Displayoptimierungen werden in frmStore_A_File_Shown() vorgenommen
    End Sub


#Region "Declarations"
    ' Filter-Optionen für die Anzeige
    Friend Enum PettyCashFilters
        ''' <summary>
        ''' All is set by the Converter property, Wage by the Filter function and Cash by the Filter
        ''' sub; FitProtocolDocument reads the value only to choose the scope line printed in the
        ''' list header.
        ''' </summary>
        All = 1
        Wage = 2
        Cash = 3
    End Enum

    ' Converter, dessen Store-A-File-Daten hier angezeigt werden
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' Taken from the converter when the Converter property is set; StoreID limits both filter
    ''' overloads, while StoreNo appears in the window text and the print titles.
    ''' </summary>
    Private MyStore As Store
    ''' <summary>
    ''' This does not filter any rows itself; row selection lives entirely in the filter string of
    ''' MyCurrentView.
    ''' </summary>
    Private MyPettyCashFilter As PettyCashFilters
    ' Protokolldokument
    Private MyProtocolDocument As New ProtocolDocument
    ' Aktuelle displayed View
    Private MyCurrentView As DataView = Nothing
    ' Aktueller Anzeigetext für Filter
    Private MyCurrentFilterText As String = ""
    ' läuft der Speichervorgang gerade?
    Private IsSaving As Boolean = False
#End Region


    ' setzt den Converter und damit den Store
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal oValue As Converter)
            ' The property must be set before the form is shown, because the Shown handler and
            ' every filter read MyStore. Setting it resets the scope to All, binds the unfiltered
            ' A_FileData and clears the filter text.
            MyConverter = oValue
            MyStore = MyConverter.Store
            MyPettyCashFilter = PettyCashFilters.All
            ' ungefilterte View als myCurrentView bestimmen
            MyCurrentView = MyStore.ToshibaTec.PettyCash.A_FileData
            ' aktuellen displayed Filter
            MyCurrentFilterText = ""
        End Set
    End Property


    ' ''' <summary>
    ' ''' Anzeige der Daten etc.
    ' ''' </summary>
    Private Sub frmStore_A_File_Shown( _
                sender As Object, _
                e As EventArgs _
            ) _
            Handles Me.Shown
        ' wenn Daten gerade gespeichert werden, nicht zeichnen!
        If Not IsSaving Then
            ' Form.Shown is raised only on the first display of a form, so a filter must be
            ' applied before Show for the grid to bind it. If the converter is saving at that
            ' moment, the grid is left unbuilt.
            Me.Text = "Petty-Cash Daten (A-File) Store " & MyStore.StoreNo.ToString
            ' hier Display aufbereiten
            Me.DataGridView1.SuspendLayout()
            ' Suspending layout around the column rebuild avoids redrawing the grid once for every
            ' column added.
            With Me.DataGridView1
                .AutoGenerateColumns = False
                ' The old source is detached and all columns are removed, so the view bound next
                ' is MyCurrentView as it stands now, with a fresh set of columns.
                .DataSource = Nothing
                .Columns.Clear()
                ' MultiSelect=False
                .MultiSelect = False
                ' A_FileData anzeigen
                .DataSource = MyCurrentView
                ' keine neuen Zeilen erlauben
                .AllowUserToAddRows = False
                ' keine Zeilen löschen erlauben
                .AllowUserToDeleteRows = False
                ' MinimumHeight auf 25 setzen
                .RowTemplate.MinimumHeight = 25

                ' Spalte "Bookingdate" ausgeben
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "Bookingdate") = False Then
                    ' Every column follows the same pattern: it is bound by DataPropertyName to
                    ' the view column of the same name and is read-only. The existence check by
                    ' name keeps a column from being added twice.
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "Bookingdate"
                        .DataPropertyName = "Bookingdate"
                        .HeaderText = "Buchungs-" & ControlChars.NewLine & "Datum"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleRight
                            ' Dates are shown as day.month.year with a four-digit year, whatever
                            ' the current culture's short date format is.
                            .Format = "dd.MM.yyyy"
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "Satzart" (detailed) ausgeben
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "RecordType") = False Then
                    ' This combo column stores the numeric RecordType but shows the matching
                    ' RecordDescription looked up in the converter's A_FileRecordTypes table.
                    Dim oColumn As New DataGridViewComboBoxColumn
                    With oColumn
                        .Name = "RecordType"
                        .DataSource = MyConverter.A_FileRecordTypes
                        .ValueMember = "RecordType"
                        .DisplayMember = "RecordDescription"
                        ' DisplayStyle Nothing hides the drop-down button, so the cell looks like
                        ' plain text. Together with ReadOnly, this leaves the record type
                        ' non-editable.
                        .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                        .DataPropertyName = "RecordType"
                        .HeaderText = "Satzart"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleLeft
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' DocumentNo anzeigen (Beleg-Nr.)
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "DocumentNo") = False Then
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "DocumentNo"
                        .DataPropertyName = "DocumentNo"
                        .HeaderText = "Beleg-Nr."
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "Kunden-/Lieferanten-Nr." ausgeben
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "No") = False Then
                    ' This column holds the customer, supplier or personnel number, depending on
                    ' the record type. CellFormatting shows a zero here as an empty cell.
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "No"
                        .DataPropertyName = "No"
                        .HeaderText = "Kunden-" & ControlChars.NewLine & _
                                        "Lieferanten-" & ControlChars.NewLine & _
                                        "Personal-Nr. (Store)"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "Name" ausgeben (Kunde/Lieferant/Personal)
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "Name") = False Then
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "Name"
                        .DataPropertyName = "Name"
                        .HeaderText = "Kunden-" & ControlChars.NewLine & _
                                        "Lieferanten-" & ControlChars.NewLine & _
                                        "Personal-Name"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleLeft
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "Amount" (Betrag in Euro; immer positiv, KEIN DC-Amount) ausgeben
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "Amount") = False Then
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "Amount"
                        .DataPropertyName = "Amount"
                        .HeaderText = "Betrag"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleRight
                            ' The amount is shown with exactly two decimals; for example, 12.5
                            ' appears as 12.50 (the decimal separator depends on the current
                            ' culture).
                            .Format = "0.00"
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "BookingText" ausgeben
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "BookingText") = False Then
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "BookingText"
                        .DataPropertyName = "BookingText"
                        .HeaderText = "Buchungstext"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleLeft
                        End With
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "IsWageBooked" (Vebucht-Flag Lohn) ausgeben
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "IsWageBooked") = False Then
                    ' Both booked flags are bound as check boxes. The flat style and ReadOnly make
                    ' them display-only.
                    Dim oColumn As New DataGridViewCheckBoxColumn
                    With oColumn
                        .Name = "IsWageBooked"
                        .DataPropertyName = "IsWageBooked"
                        .HeaderText = "Vebucht" & ControlChars.NewLine & "Lohn"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        .ReadOnly = True
                        .FlatStyle = FlatStyle.Flat
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "IsAccountingBooked" (Vebucht-Flag Fibu)
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "IsAccountingBooked") = False Then
                    Dim oColumn As New DataGridViewCheckBoxColumn
                    With oColumn
                        .Name = "IsAccountingBooked"
                        .DataPropertyName = "IsAccountingBooked"
                        .HeaderText = "Vebucht" & ControlChars.NewLine & "Fibu"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        .FlatStyle = FlatStyle.Flat
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

                ' Spalte "AccountingDataID" - unsichtbar, nur Info
                If Tools.DataGridViewColumnExists(Me.DataGridView1, "AccountingDataID") = False Then
                    ' The column is kept in the grid but hidden. Because it is present, it is also
                    ' available to anything that reads the grid's columns, such as the Excel
                    ' export.
                    Dim oColumn As New DataGridViewTextBoxColumn
                    With oColumn
                        .Name = "AccountingDataID"
                        .DataPropertyName = "AccountingDataID"
                        .HeaderText = "AccountingDataID"
                        With .HeaderCell.Style
                            .Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .DefaultCellStyle
                            .Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        .ReadOnly = True
                        .Visible = False
                    End With
                    Me.DataGridView1.Columns.Add(oColumn)
                End If

            End With
            ' Datagrid resumen
            Me.DataGridView1.ResumeLayout()
            ' Datagrid auto-sizen
            Me.DataGridView1.AutoResizeColumns()
        End If
    End Sub


    ''' <summary>
    ''' Formatting only blanks out zero numbers; for every other cell FormattingApplied stays False,
    ''' so the grid applies its normal formatting with the column's Format string.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting( _
            sender As Object, _
            e As DataGridViewCellFormattingEventArgs _
        ) _
        Handles DataGridView1.CellFormatting
        ' hier Zellformatierung machen
        ' wenn Spalte "DocumentNo" oder "No" formatieren, indem
        ' Nullwerte keine 0 zeigen...
        e.FormattingApplied = False
        ' While the converter is saving, or for a cell with no value, nothing is changed and zeros
        ' are shown as they are.
        If Me.IsSaving = False AndAlso e.Value IsNot Nothing Then
            ' The column name is upper-cased so the comparison does not depend on case;
            ' "No".ToUpper gives "NO".
            Select Case Me.DataGridView1.Columns(e.ColumnIndex).Name.ToUpper
                ' An empty column name matches this empty case and is deliberately left
                ' unformatted.
                Case ""
                Case "DOCUMENTNO", "No".ToUpper
                    Dim MyTempValue As Integer
                    ' A value that does not parse as an Integer, such as text or a number too
                    ' large for Int32, keeps its normal display. Only an exact 0 becomes an empty
                    ' string, so a document number of 0 shows as an empty cell instead of 0.
                    If Integer.TryParse(e.Value.ToString, MyTempValue) Then
                        If MyTempValue = 0 Then
                            e.Value = ""
                            e.FormattingApplied = True
                        End If
                    End If
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The protocol document is refilled from the current view on every click, so the preview
    ''' always matches the filter in force. It is sized to the form's current bounds before it
    ''' opens.
    ''' </summary>
    Private Sub btnPreview_Click( _
            sender As System.Object, _
            e As System.EventArgs _
        ) _
        Handles btnPreview.Click
        ' FitProtocolDocument füllt die Daten und den Header in den Protocoldocument-Container
        Call FitProtocolDocument()
        ' die Größe
        Me.MyProtocolDocument.Size = Me.Bounds
        ' und Preview starten
        Me.MyProtocolDocument.Preview()
    End Sub


    ''' <summary>
    ''' Print first rebuilds the document content in the same way as Preview, so the output reflects
    ''' the current view.
    ''' </summary>
    Private Sub btnPrint_Click( _
            sender As System.Object, _
            e As System.EventArgs _
        ) _
        Handles btnPrint.Click
        ' FitProtocolDocument füllt die Daten und den Header in den Protocoldocument-Container
        Call FitProtocolDocument()
        ' The page settings chosen through the page setup button are kept in the same
        ' MyProtocolDocument instance that prints here.
        Me.MyProtocolDocument.Print()
    End Sub

    ''' <summary>
    ''' Page setup works on the form's single protocol document, so its settings carry over to later
    ''' preview and print calls.
    ''' </summary>
    Private Sub btnPageSetup_Click( _
            sender As System.Object, _
            e As System.EventArgs _
        ) _
        Handles btnPageSetup.Click
        ' Drucker einrichten
        MyProtocolDocument.PageSetup()
    End Sub

    ''' <summary>
    ''' The export works on the grid as it is displayed, with the current filter and column order,
    ''' not on the underlying table.
    ''' </summary>
    Private Sub btnExcel_Click( _
            sender As System.Object, _
            e As System.EventArgs _
        ) _
        Handles btnExcel.Click
        ' Anzeige nach Excel exportieren
        Dim DoExport As Boolean = True
        ' wenn A-File-Daten nicht da --> nix zu exportieren...
        If MyStore.ToshibaTec.PettyCash.A_FileData Is Nothing Then
            ' If the store has no A-File data table at all, no export is attempted and no message
            ' is shown.
            DoExport = False
        End If
        ' wenn kein Export-Grund vorliegt, nix machen...
        If DoExport Then
            Try
                ' Any exception from the export is caught, so a failed export never closes the
                ' form. The error text and stack trace go to the converter's messenger.
                Call Tools.DataGridViewToExcel(DataGridView1, True)

            Catch ex As Exception
                ' The message is looked up in the converter's messenger by its number, and the
                ' exception text and stack trace are shown in it.
                MyConverter.Messenger.Message(502469).Show( _
                                    ex.Message _
                                    & ControlChars.NewLine _
                                    & ex.StackTrace _
                                )
            End Try
        End If
    End Sub


    ' A-File-Daten filtern (Personal: Lohn und Vorschuß)
    Friend Function Filter( _
            ByVal PersNoImport As Integer, _
            ByVal PersNoExport As Integer, _
            ByVal PersName As String _
        ) _
        As Integer

        ' The function returns 0 when PersNoImport is 0; in that case the view, the filter text
        ' and the scope are all left unchanged.
        Filter = 0

        ' wenn PersNoImport ungleich 0, nach StoreID+PersonalNoImport und Filter suchen
        If PersNoImport <> 0 Then
            ' The filter combines the store, the personnel number and the two wage record types.
            ' For example, StoreID 12 with PersNoImport 4711 gives StoreID=12 AND No=4711 AND
            ' (RecordType=x OR RecordType=y), where x and y are the integer values of the Wage and
            ' Advance enum members.
            Dim m_Filter As String = "StoreID=" _
                     & MyStore.StoreID.ToString _
                     & " AND No=" _
                     & PersNoImport.ToString _
                     & " AND (RecordType=" _
                     & Convert.ToInt32(ToshibaTecPettyCash.AFileRecordTypesWage.Wage).ToString _
                     & " OR RecordType=" _
                     & Convert.ToInt32(ToshibaTecPettyCash.AFileRecordTypesWage.Advance).ToString _
                     & ")"
            ' aktuellen displayed Filter
            MyCurrentFilterText = "Pers.-Nr. Store: " _
                            & PersNoImport.ToString _
                            & ", Pers.-Nr. Lohn: " _
                            & PersNoExport.ToString _
                            & ", " _
                            & PersName
            ' Filter setzen
            Me.MyPettyCashFilter = PettyCashFilters.Wage
            ' eine neue View erstellen
            MyCurrentView = New DataView( _
                        MyConverter.Stores_A_Files, _
                        m_Filter, _
                        "Bookingdate", _
                        DataViewRowState.CurrentRows _
                    )
            ' The function returns the number of matching rows, so a caller can tell whether the
            ' person has any wage or advance records; if none match, it returns 0, yet the empty
            ' view stays current.
            If MyCurrentView IsNot Nothing AndAlso MyCurrentView.Count > 0 Then Filter = MyCurrentView.Count
        End If
    End Function

    ''' <summary>
    ''' This overload always switches the scope to Cash and rebuilds the view, sorted by booking
    ''' date. AccountingDataID -1 selects all of the store's rows.
    ''' </summary>
    Friend Sub Filter( _
                ByVal AccountingDataID As Integer, _
                ByVal FilterInfo As String _
            )
        ' nach StoreID filtern
        Dim MyFilter As String = "StoreID=" & MyStore.StoreID.ToString
        ' den maximalen Umfang setzen
        Me.MyPettyCashFilter = PettyCashFilters.Cash
        ' wenn nicht "-1" (alles) angefordert, Filter für AccountingDataID draufsetzen
        If AccountingDataID <> -1 Then
            ' With -1, the previous filter text is left as it was, because the text is only
            ' assigned when a single AccountingDataID is selected.
            MyCurrentFilterText = FilterInfo
            ' For example, StoreID 12 with AccountingDataID 35 gives the filter StoreID=12 AND
            ' AccountingDataID=35.
            MyFilter = MyFilter & " AND AccountingDataID=" & _
                            AccountingDataID.ToString.Trim
        End If
        ' eine neue View erstellen
        MyCurrentView = New DataView( _
                        MyConverter.Stores_A_Files, _
                        MyFilter, _
                        "Bookingdate", _
                        DataViewRowState.CurrentRows _
                    )
    End Sub


    ' Protocoldocument mit Daten und Text füllen
    Private Sub FitProtocolDocument()
        ' die Anzeige übertragen
        Dim MyTable As New DataTable
        ' A one-column table holds the printable lines; the protocol document is later told to
        ' print only the Protocoltext column.
        Dim MyColumn_ProtocolText As DataColumn = _
                        New DataColumn("Protocoltext", GetType(String))
        MyTable.Columns.Add(MyColumn_ProtocolText)
        ' The table is accepted before any rows are filled, and again after filling, so all rows
        ' carry the Unchanged state and are all matched by the CurrentRows view built below.
        MyTable.AcceptChanges()

        ' durch alle Einträge gehen
        For Each MyRowView As DataRowView In MyCurrentView
            ' Row extrahieren
            Dim MyRow As NorroDex.tabStore_A_FileRow = _
                            CType(MyRowView.Row, NorroDex.tabStore_A_FileRow)
            ' Each row of the current view, in the view's sort order, becomes one line. The row is
            ' first turned into a PettyCashEntry and then into text by the store's PettyCash
            ' formatter.
            Dim MyNewRow As DataRow = MyTable.NewRow
            ' PettyCash-Entry aus Row machen
            Dim MyPettyCash As ToshibaTecPettyCash.PettyCashEntry = _
                MyStore.ToshibaTec.PettyCash.ConvertAFileRowToPettyCashEntry( _
                                    MyRow _
                                )
            ' Umwandeln in PettyCash-Zeile
            MyNewRow.Item("ProtocolText") = _
                MyStore.ToshibaTec.PettyCash.PettyCashToString( _
                                    MyPettyCash _
                                )
            ' neu eintragen
            MyTable.Rows.Add(MyNewRow)
        Next

        ' Accepting the changes turns the Added rows into Unchanged rows; a CurrentRows view
        ' includes them either way.
        MyTable.AcceptChanges()

        Dim MyCustomerFilesView As DataView
        Dim MyTitle As String
        Dim MyFilter As String

        ' Titel setzen
        MyProtocolDocument.Title = _
                "Petty-Cash (A-File) Store " _
                & MyStore.StoreNo.ToString _
                & ", Abrechnungszeitraum " _
                & MyStore.CurrentPeriodText

        MyFilter = ""
        ' je nach Umfang
        Select Case MyPettyCashFilter
            ' All and Cash produce the same scope text; only Wage names the two record types it
            ' restricts to.
            Case PettyCashFilters.All
                MyFilter = "Alle Petty-Cash-Satzarten"
            Case PettyCashFilters.Cash
                MyFilter = "Alle Petty-Cash-Satzarten"
            Case PettyCashFilters.Wage
                MyFilter = "Nur Satzarten 'Lohn' und 'Vorschuß'"
        End Select
        ' The filter description from a Filter call is added on its own line. The 21 spaces line
        ' it up under the values after the 21-character labels such as "Umfang             : ".
        If MyCurrentFilterText <> "" Then
            MyFilter = MyFilter _
                        & ControlChars.NewLine _
                        & "                     " _
                        & MyCurrentFilterText
        End If

        ' This multi-line header is passed to the document together with the data. The separate
        ' Title property set above carries the same store and period on one line.
        MyTitle = "Liste Petty-Cash   " & ControlChars.NewLine & _
                    "Store              : " & MyStore.StoreNo.ToString & ControlChars.NewLine & _
                    "Abrechnungszeitraum: " & MyStore.CurrentPeriodText & ControlChars.NewLine & _
                    "Umfang             : " & MyFilter

        ' eine neue View erstellen
        MyCustomerFilesView = New DataView( _
                                                MyTable, _
                                                "", _
                                                "", _
                                                DataViewRowState.CurrentRows _
                                           )
        ' data übergeben
        MyProtocolDocument.DataSource( _
                               MyCustomerFilesView, _
                               MyTitle, _
                               "Protocoltext" _
                           )
        ' The view and table are disposed right after the DataSource call, and each print or
        ' preview builds new ones.
        MyCustomerFilesView.Dispose()
        MyTable.Dispose()
    End Sub


    ''' <summary>
    ''' This handler and the next toggle the flag that the Shown and CellFormatting handlers check,
    ''' so the grid is not rebuilt or reformatted while the converter saves its data.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        Me.IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        Me.IsSaving = False
    End Sub

End Class
