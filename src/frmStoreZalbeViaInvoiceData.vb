''' <summary>
''' Window listing a store's ZalbeVia invoices in the upper grid and the postings of the current
''' invoice in the lower grid.
''' </summary>
Friend Class frmStoreZalbeViaInvoiceData

    'Basis Daten
    Private WithEvents MyConverter As Converter = Nothing
    ''' <summary>
    ''' Store whose ZalbeVia invoices fill the upper grid; taken from the converter when the
    ''' Converter property is set and read again in the Shown handler, so every later call depends
    ''' on the converter having been assigned first.
    ''' </summary>
    Private MyStore As Store = Nothing
    ''' <summary>
    ''' Invoice to select when the form is first shown; -1 means select the first row. It is only
    ''' read in the Shown handler, so ShowInvoice must be called before the form is shown to have
    ''' any effect.
    ''' </summary>
    Private InvoiceIDToShow As Integer = -1
    ''' <summary>
    ''' Set once closing starts so that a Shown event arriving during closing does not rebuild the
    ''' grids.
    ''' </summary>
    Private FormIsClosing As Boolean = False
    ''' <summary>
    ''' True between the converter's ConverterSaving and ConverterSaved events; while it is set, the
    ''' Shown handler skips building the grids.
    ''' </summary>
    Private IsSaving As Boolean = False

    'Klassen Initialisieren
    Friend Sub New()
        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        'Die eben initialisierte Form wird im toplevel angezeigt.
        Me.TopLevel = True

        'Die Form wird zu Beginn maximiert angezeigt
        Me.WindowState = FormWindowState.Maximized

        ' Only the upper grid gets single cell borders here; the lower grid keeps its designer
        ' setting.
        DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
    End Sub

    ''' <summary>
    ''' Must be assigned before the form is shown, because the Shown handler and the grid code read
    ''' MyConverter and MyStore without checking for Nothing. Because MyConverter is declared
    ''' WithEvents, assigning it also connects the ConverterSaving and ConverterSaved handlers
    ''' below.
    ''' </summary>
    Friend WriteOnly Property Converter As Converter
        Set(value As Converter)
            MyConverter = value
            ' Caches the store right away; the Shown handler reads it again from the converter.
            MyStore = MyConverter.Store
        End Set
    End Property

    '************************************************************************************************
    '* Events für die Form
    '************************************************************************************************
    'Der User klickt auf den Button für die Anzeige der kompletten Dateinamens inl. Pfad (Debug)
    Private Sub ToolStripButtonShowFullFileName_Click(sender As Object, e As EventArgs) Handles ToolStripButtonShowFullFileName.Click
        ' The FullFileName column exists only after the Shown handler has bound a non-empty
        ' invoice list; with no invoices the lookup fails and the exception is swallowed, so the
        ' button does nothing.
        Try
            DataGridView1.Columns("FullFileName").Visible = Not DataGridView1.Columns("FullFileName").Visible
        Catch ex As Exception
        End Try
    End Sub


    Private Sub frmStoreZalbeViaInvoiceData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The Shown handler checks this flag before building the grids.
        FormIsClosing = True
    End Sub

    Private Sub frmStoreZalbeViaInvoiceData_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Stays False when the store has no invoices, which skips all column setup and row
        ' selection below.
        Dim FillDetails As Boolean = False

        ' Both flags are evaluated because And is used rather than AndAlso; either one being set
        ' skips the whole rebuild.
        If Not IsSaving And Not FormIsClosing Then
            'Store
            MyStore = MyConverter.Store

            'Neu aufbauen:
            ' *) Datensätze auf, falls der entsprechende Store für die Verarbeitung aktiviert ist
            ' *) Setzen der Aktuellen Zeile und abhängig davon die Detail-Informationen


            'Form
            Text = "ZalbeVia Eingangsrechnungsdaten Store " & MyStore.StoreNo.ToString

            'Reset
            With DataGridView1
                ' With automatic columns off, only the columns added explicitly below appear, in
                ' the order they are added.
                .AutoGenerateColumns = False
                .DataSource = Nothing
                .Columns.Clear()

                .MultiSelect = False

                ' The row template only affects rows created after it is set, which is why it is
                ' set before the data source is bound.
                .RowTemplate.MinimumHeight = 25
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False

            End With
            'DataGridView2
            'Wird im RowEnter des DataGridView1 wieder aufgebaut

            'DataGridView1
            If MyStore.ZalbeVia.Invoices IsNot Nothing AndAlso MyStore.ZalbeVia.Invoices.Count > 0 Then
                ' The invoice list is bound only when it holds at least one entry; otherwise the
                ' upper grid stays unbound with no columns, and the lower grid keeps whatever it
                ' showed.
                DataGridView1.DataSource = MyStore.ZalbeVia.Invoices
                FillDetails = True
            End If

            If FillDetails Then
                Dim MyColumn As DataGridViewTextBoxColumn

                'Text und Zahlen Zellen
                If Not Tools.DataGridViewColumnExists(DataGridView1, "InvoiceID") Then
                    ' The hidden InvoiceID column carries the key that RowEnter passes to the
                    ' lower grid and that the search for InvoiceIDToShow compares against.
                    MyColumn = New DataGridViewTextBoxColumn
                    MyColumn.Name = "InvoiceID"
                    MyColumn.DataPropertyName = "InvoiceID"
                    MyColumn.HeaderText = "InvoiceID"
                    With MyColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        .Visible = False
                        .SortMode = DataGridViewColumnSortMode.NotSortable
                    End With

                    DataGridView1.Columns.Add(MyColumn)
                    MyColumn.Visible = False
                End If

                If Not Tools.DataGridViewColumnExists(DataGridView1, "InvoiceNo") Then
                    MyColumn = New DataGridViewTextBoxColumn
                    MyColumn.Name = "InvoiceNo"
                    MyColumn.DataPropertyName = "InvoiceNo"
                    MyColumn.HeaderText = "Rechnungs-" & vbCrLf & "Nr."
                    With MyColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        .SortMode = DataGridViewColumnSortMode.NotSortable
                    End With
                    DataGridView1.Columns.Add(MyColumn)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridView1, "InvoiceDate") Then
                    MyColumn = New DataGridViewTextBoxColumn
                    MyColumn.Name = "InvoiceDate"
                    MyColumn.DataPropertyName = "InvoiceDate"
                    MyColumn.HeaderText = "Rechnungs-" & vbCrLf & "Datum"
                    With MyColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        .SortMode = DataGridViewColumnSortMode.NotSortable
                    End With
                    DataGridView1.Columns.Add(MyColumn)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridView1, "InvoiceAmountBrut") Then
                    MyColumn = New DataGridViewTextBoxColumn
                    MyColumn.Name = "InvoiceAmountBrut"
                    MyColumn.DataPropertyName = "InvoiceAmountBrut"
                    MyColumn.HeaderText = "Rechnungs-Betrag" & vbCrLf & "Brutto"
                    With MyColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' The commas only switch on digit grouping; separators come from the
                        ' current culture. For example, 1234567.5 displays as 1,234,567.50 under
                        ' an English culture.
                        .DefaultCellStyle.Format = "###,##,##0.00"
                        .ReadOnly = True
                        .SortMode = DataGridViewColumnSortMode.NotSortable
                    End With
                    DataGridView1.Columns.Add(MyColumn)
                End If

                ' The PaginNo column is added only when the converter's general properties enable
                ' it, so code reading this column must not assume it exists.
                If MyConverter.GeneralProperties.UseZalbeViaPaginNo Then
                    If Not Tools.DataGridViewColumnExists(DataGridView1, "PaginNo") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "PaginNo"
                        MyColumn.DataPropertyName = "PaginNo"
                        MyColumn.HeaderText = "Paginier-Nr."
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ReadOnly = True
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView1.Columns.Add(MyColumn)
                    End If
                End If

                If Not Tools.DataGridViewColumnExists(DataGridView1, "FileName") Then
                    MyColumn = New DataGridViewTextBoxColumn
                    MyColumn.Name = "FileName"
                    MyColumn.DataPropertyName = "FileName"
                    MyColumn.HeaderText = "Name der PDF-Datei"
                    With MyColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .DefaultCellStyle.ForeColor = Color.MediumBlue
                        ' The blue underlined text marks the file name as clickable; a
                        ' double-click on this column opens the PDF in the MouseDoubleClick
                        ' handler.
                        .DefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Underline)
                        .ReadOnly = True
                    End With
                    DataGridView1.Columns.Add(MyColumn)
                End If

                If Not Tools.DataGridViewColumnExists(DataGridView1, "FullFileName") Then
                    MyColumn = New DataGridViewTextBoxColumn
                    MyColumn.Name = "FullFilename"
                    MyColumn.DataPropertyName = "FullFileName"
                    MyColumn.HeaderText = "Vollständiger der PDF-Datei"
                    With MyColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ReadOnly = True
                        ' Hidden by default; the toolbar button toggles it.
                        .Visible = False
                    End With
                    DataGridView1.Columns.Add(MyColumn)
                End If

                ' Column widths are sized only after every column has been added and the data is
                ' bound.
                DataGridView1.AutoResizeColumns()
                DataGridView1.Focus()

                'Die erste Zeile anwählen wenn der Invoice-Index kleiner 0 ist, ansonsten den Eintrag mit dem richtigen Index
                If InvoiceIDToShow = -1 Then
                    ' Rows(0) exists because this branch runs only with a non-empty invoice list.
                    ' Setting the current cell raises RowEnter, which fills the lower grid for
                    ' that invoice.
                    DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells("InvoiceNo")
                Else
                    'Suchen des Eintrag
                    For Each MyRow As DataGridViewRow In DataGridView1.Rows
                        ' A row is selected only if the InvoiceID column exists; the check is
                        ' repeated for every row.
                        If Tools.DataGridViewColumnExists(DataGridView1, "InvoiceID") Then
                            ' The loop does not stop at a match, so if several rows share the ID,
                            ' the last one becomes current. If no row matches, this loop sets no
                            ' current cell.
                            If Convert.ToInt32(MyRow.Cells("InvoiceID").Value) = InvoiceIDToShow Then
                                DataGridView1.CurrentCell = MyRow.Cells("InvoiceNo")
                            End If
                        End If
                    Next
                End If

            End If 'If FillDetails Then

        End If 'If Not IsSaving And Not FormIsClosing Then

    End Sub

    ''' <summary>
    ''' If InvoiceID is negative, DataGridView2 and ToolStripLabel2 keep whatever they showed before.
    ''' If the view is Nothing or empty, both are cleared.
    ''' </summary>
    Private Sub SetDatagridView2DataSource(ByVal InvoiceID As Integer, ByVal InvoiceNo As Integer)
        'DataGridView2 aufbauen oder reset falls Neuladen notwendig ist
        If InvoiceID >= 0 Then
            'nur setzten wenn was im dataGridView steht
            Dim TempDataView As DataView

            ' The store's ZalbeVia default member, indexed by invoice ID, returns the DataView
            ' bound to the lower grid.
            TempDataView = MyStore.ZalbeVia(InvoiceID)
            ' A view that is Nothing or has no rows leads to the Else branch, which empties the
            ' lower grid and its label.
            If TempDataView IsNot Nothing AndAlso TempDataView.Count > 0 Then
                'Grundeinstellungen, Quelle und Reset aller Spalten
                With DataGridView2
                    .AutoGenerateColumns = False
                    ' The old source and all columns are dropped before rebinding, so columns from
                    ' the previously shown invoice never carry over.
                    .DataSource = Nothing
                    .Columns.Clear()
                    ' The view is bound before the columns are added; with automatic columns off,
                    ' the grid shows nothing until the Account to BookingText columns below exist.
                    .DataSource = TempDataView

                    .MultiSelect = False

                    .RowTemplate.MinimumHeight = 25
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False

                    'ToolStripLabel und Spalten aufbauen
                    ToolStripLabel2.Text = "Originalkontierung zu Rechung-Nr. " & InvoiceNo.ToString

                    Dim MyColumn As DataGridViewTextBoxColumn

                    'Text und Zahlen Zellen
                    If Not Tools.DataGridViewColumnExists(DataGridView2, "Account") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "Account"
                        MyColumn.DataPropertyName = "Account"
                        MyColumn.HeaderText = "Konto"
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ReadOnly = True
                            ' Account is bound but hidden, so it stays available in the row data
                            ' without being displayed.
                            .Visible = False
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView2.Columns.Add(MyColumn)
                    End If

                    If Not Tools.DataGridViewColumnExists(DataGridView2, "AmountNet") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "AmountNet"
                        MyColumn.DataPropertyName = "AmountNet"
                        MyColumn.HeaderText = "Netto-" & vbCrLf & "Betrag"
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            ' Digit grouping follows the culture; for example, 2500 shows as
                            ' 2,500.00 under an English culture.
                            .DefaultCellStyle.Format = "###,###,##0.00"
                            .ReadOnly = True
                            .Visible = True
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView2.Columns.Add(MyColumn)
                    End If

                    If Not Tools.DataGridViewColumnExists(DataGridView2, "VATPercent") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "VATPercent"
                        MyColumn.DataPropertyName = "VATPercent"
                        MyColumn.HeaderText = "MwSt." & vbCrLf & "Prozent"
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            ' Always shows two decimals: 19 shows as 19.00 and 7.5 as 7.50.
                            .DefaultCellStyle.Format = "#0.00"
                            .ReadOnly = True
                            .Visible = True
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView2.Columns.Add(MyColumn)
                    End If

                    If Not Tools.DataGridViewColumnExists(DataGridView2, "VATAmount") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "VATAmount"
                        MyColumn.DataPropertyName = "VATAmount"
                        MyColumn.HeaderText = "MwSt." & vbCrLf & "Betrag"
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .DefaultCellStyle.Format = "###,###,##0.00"
                            .ReadOnly = True
                            .Visible = True
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView2.Columns.Add(MyColumn)
                    End If

                    If Not Tools.DataGridViewColumnExists(DataGridView2, "AmountBrut") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "AmountBrut"
                        MyColumn.DataPropertyName = "AmountBrut"
                        MyColumn.HeaderText = "Brutto-" & vbCrLf & "Betrag"
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .DefaultCellStyle.Format = "###,###,##0.00"
                            .ReadOnly = True
                            .Visible = True
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView2.Columns.Add(MyColumn)
                    End If

                    If Not Tools.DataGridViewColumnExists(DataGridView2, "BookingText") Then
                        MyColumn = New DataGridViewTextBoxColumn
                        MyColumn.Name = "BookingText"
                        MyColumn.DataPropertyName = "BookingText"
                        MyColumn.HeaderText = "Buchungs-" & vbCrLf & "Text"
                        With MyColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .ReadOnly = True
                            .Visible = True
                            .SortMode = DataGridViewColumnSortMode.NotSortable
                        End With
                        DataGridView2.Columns.Add(MyColumn)
                    End If

                End With
            Else
                ' Clearing both the source and the columns leaves an empty grid, and the label is
                ' blanked to match.
                DataGridView2.DataSource = Nothing
                DataGridView2.Columns.Clear()
                ToolStripLabel2.Text = ""
            End If

        End If

    End Sub

    Private Sub DataGridView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDoubleClick
        Dim ColumnName As String = ""
        Dim MyFullFileName As String = ""
        Dim MyFileName As String = ""

        ' Any failure while reading the clicked cell is swallowed, leaving the names as empty
        ' strings. An empty ColumnName means the check below does nothing.
        Try
            'Welche Zelle
            With DataGridView1.HitTest(e.X, e.Y)
                ' Clicking outside any column gives ColumnIndex -1, so the indexer throws and the
                ' catch leaves ColumnName empty.
                ColumnName = DataGridView1.Columns(.ColumnIndex).Name
            End With
            'Wert
            Dim ActualRow As DataGridViewRow = DataGridView1.Rows(DataGridView1.HitTest(e.X, e.Y).RowIndex)
            ' A cell value of Nothing makes ToString throw, which also ends in the empty-string
            ' defaults.
            MyFileName = ActualRow.Cells("FileName").Value.ToString.Trim
            MyFullFileName = ActualRow.Cells("FullFileName").Value.ToString.Trim
        Catch ex As Exception
        End Try

        ' Only the two file-name columns react to a double-click; double-clicks elsewhere in the
        ' grid are ignored.
        If ColumnName = "FileName" Or ColumnName = "FullFileName" Then
            'Laden der Pdf Datei
            If IO.File.Exists(MyFullFileName) Then
                ' The full path is passed to Process.Start so the PDF opens outside this
                ' application.
                Process.Start(MyFullFileName)
            Else
                ' When the file is missing, Messenger message 502585 is shown with the short file
                ' name as its argument instead of the full path.
                With MyConverter.Messenger.Message(502585)
                    .Show(MyFileName)
                End With
            End If

        End If
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' The RowCount check and the IsNewRow test keep the handler from reading cells of an empty
        ' grid or of the placeholder row.
        If DataGridView1.RowCount > 0 AndAlso Not DataGridView1.Rows(e.RowIndex).IsNewRow Then
            'Checks
            If Tools.DataGridViewColumnExists(DataGridView1, "InvoiceNo") Then

                ' RowEnter can fire while DataGridView1 is being bound, before its columns are
                ' added; the InvoiceNo existence check above keeps this line from reading cells of
                ' columns that are not there yet. InvoiceID selects the postings, and InvoiceNo
                ' only feeds the label text.
                Call SetDatagridView2DataSource(Convert.ToInt32(DataGridView1.Rows(e.RowIndex).Cells("InvoiceID").Value), Convert.ToInt32(DataGridView1.Rows(e.RowIndex).Cells("InvoiceNo").Value))

            End If
        End If

    End Sub

    Friend Sub ShowInvoice(ByVal InvoiceID As Integer)
        ' Only records the ID; the selection happens in the Shown handler, so calling this after
        ' the form is shown changes nothing on screen.
        InvoiceIDToShow = InvoiceID
    End Sub

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' Blocks a grid rebuild in the Shown handler while the converter is saving.
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        ' Clears the flag so later Shown events can rebuild the grids again.
        IsSaving = False
    End Sub
End Class
