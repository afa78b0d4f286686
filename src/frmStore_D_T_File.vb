''' <summary>
''' Form that lists a store's cash register data in a read-only grid and passes the same rows to
''' print, print preview and Excel export. The Converter property must be set first, because it
''' supplies the store and the default view that every other method reads. Filter can swap in a view
''' restricted to the store and, optionally, an accounting data ID; the Shown handler binds the grid
''' to whichever view is current at that moment. Printing rebuilds a one-column text table from that
''' view, and the converter's saving events raise a flag that makes Shown skip its rebinding.
''' </summary>
Public Class frmStore_D_T_File

    Sub New()
        MyClass.InitializeComponent()
        MyClass.TopLevel = True
        MyClass.WindowState = FormWindowState.Maximized
        MyClass.CausesValidation = True


        With DataGridView1
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
        End With
    End Sub


    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            ' The converter is stored first because the store, and through it the default view,
            ' are read from it. The filter text is reset so that a later print header reports
            ' "Alle Daten" until Filter supplies a text.
            MyConverter = value
            MyStore = MyConverter.Store
            MyCurrentView = MyStore.ToshibaTec.Cash.D_T_File_Data
            MyCurrentFilterText = ""
        End Set
    End Property

    ''' <summary>
    ''' WithEvents is required for the ConverterSaving and ConverterSaved handlers at the end of the
    ''' class.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    Private WithEvents MyStore As Store
    ''' <summary>
    ''' This view is shared by the grid binding and by FitProtocolDocument. Replacing it through
    ''' Filter changes what is printed at once, but the grid changes only when Shown binds it again.
    ''' </summary>
    Private MyCurrentView As DataView
    Private MyProtocolDocument As New ProtocolDocument
    Private MyCurrentFilterText As String = ""
    ''' <summary>
    ''' True from ConverterSaving until ConverterSaved, and read only by the Shown handler.
    ''' </summary>
    Private IsSaving As Boolean = False

    Private Sub frmStoreTFileData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' While the converter is saving, the grid keeps its current binding and columns.
        If IsSaving Then
            Exit Sub
        End If

        'Titel setzen
        Me.Text = "Kassendaten Store " & MyStore.StoreNo.ToString()


        'DataGridView mit der Datenquelle verbinden.
        With DataGridView1
            ' With auto-generation off, only the five columns added below appear, however many
            ' fields the view has.
            .AutoGenerateColumns = False
            ' Unbinding before clearing the columns ensures the columns added below are the only
            ' ones bound to the current view.
            .DataSource = Nothing
            .Columns.Clear()
            .MultiSelect = False
            .DataSource = MyCurrentView
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .RowTemplate.MinimumHeight = 25

            'DataGridView dynamisch 
            DataGridView1.SuspendLayout()

            'Buchungsdatum
            If Not Tools.DataGridViewColumnExists(DataGridView1, "Bookingdate") Then
                Dim newColumn = New DataGridViewTextBoxColumn

                newColumn.Name = "Bookingdate"
                newColumn.DataPropertyName = "Bookingdate"
                newColumn.HeaderText = "Buchungs-" & vbCrLf & "Datum"
                newColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                newColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                newColumn.ReadOnly = True

                DataGridView1.Columns.Add(newColumn)
            End If

            'Betrag
            If Not Tools.DataGridViewColumnExists(DataGridView1, "Amount") Then
                Dim newColumn = New DataGridViewTextBoxColumn

                newColumn.Name = "Amount"
                newColumn.DataPropertyName = "Amount"
                newColumn.HeaderText = "Betrag"
                newColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                newColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' The separators depend on the current culture. For example, 1234.5 appears as
                ' 1.234,50 under a German culture.
                newColumn.DefaultCellStyle.Format = "###,##0.00"
                newColumn.ReadOnly = True
                newColumn.MinimumWidth = 70

                DataGridView1.Columns.Add(newColumn)
            End If

            'Kassenfeld-Text
            If Not Tools.DataGridViewColumnExists(DataGridView1, "D_T_FileFieldID") Then
                ' The stored D_T_FileFieldID is shown as the matching FieldName from the
                ' D_T_FileFields lookup. DisplayStyle Nothing draws the cell as plain text with no
                ' dropdown button.
                Dim newColumn = New DataGridViewComboBoxColumn

                newColumn.DataSource = MyStore.ToshibaTec.Cash.D_T_FileFields
                newColumn.ValueMember = "D_T_FileFieldID"
                newColumn.DisplayMember = "FieldName"
                newColumn.Name = "D_T_FileFieldID"
                newColumn.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                newColumn.DataPropertyName = "D_T_FileFieldID"
                newColumn.HeaderText = "Kassenfeld"
                newColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                newColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                newColumn.ReadOnly = True

                DataGridView1.Columns.Add(newColumn)
            End If

            'Verbucht IsBooked
            If Not Tools.DataGridViewColumnExists(DataGridView1, "IsBooked") Then
                Dim newColumn = New DataGridViewCheckBoxColumn

                newColumn.Name = "IsBooked"
                newColumn.DataPropertyName = "IsBooked"
                newColumn.HeaderText = "Verbucht"
                newColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                newColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                newColumn.FlatStyle = FlatStyle.Flat
                newColumn.ReadOnly = True

                DataGridView1.Columns.Add(newColumn)
            End If

            'Aufgelöst in Einzelpositionen IsSolvedToDetails
            If Not Tools.DataGridViewColumnExists(DataGridView1, "IsSolvedToDetails") Then
                Dim newColumn = New DataGridViewCheckBoxColumn

                newColumn.Name = "IsSolvedToDetails"
                newColumn.DataPropertyName = "IsSolvedToDetails"
                newColumn.HeaderText = "Aufgelöst" & vbCrLf & "in" & vbCrLf & "Einzelpos."
                newColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                newColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                newColumn.FlatStyle = FlatStyle.Flat
                newColumn.ReadOnly = True

                DataGridView1.Columns.Add(newColumn)
            End If

            ' Runs after every column exists, so each column width fits its multi-line header and
            ' its cell contents.
            DataGridView1.AutoResizeColumns()

        End With
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        ' The document is rebuilt from the current view before each preview, and the preview
        ' window takes the form's bounds.
        FitProtocolDocument()
        MyProtocolDocument.Size = Me.Bounds
        MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        FitProtocolDocument()
        ' Printing also rebuilds the document first, so it reflects the current view rather than
        ' the rows from an earlier preview.
        MyProtocolDocument.Print()
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        ' Only the page settings change here; the document content is left as it is.
        MyProtocolDocument.PageSetup()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim proceed As Boolean = True
        ' Only the store's default data table is checked. The export itself reads DataGridView1,
        ' so it contains the columns and rows the grid currently shows.
        If MyStore.ToshibaTec.Cash.D_T_File_Data Is Nothing Then
            proceed = False
        End If
        If proceed Then
            Try
                Tools.DataGridViewToExcel(DataGridView1, True)
            Catch ex As Exception
                ' Any export failure is caught here and shown as a message that includes the
                ' exception text and stack trace.
                MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds one text line per row of MyCurrentView, in the view's sort order, and hands the lines
    ''' to MyProtocolDocument together with a title and a four-line header. An empty view produces a
    ''' document with a header and no lines.
    ''' </summary>
    Private Sub FitProtocolDocument()
        Using ConverterTable As New DataTable
            Dim ProtocoltextColumn As DataColumn

            'Erstelle die Tabelle mit protokolldaten
            ProtocoltextColumn = New DataColumn("Protocoltext", GetType(System.String))
            ConverterTable.Columns.Add(ProtocoltextColumn)
            ConverterTable.AcceptChanges()

            'Übernehme die Kassendaten
            For Each MyDRV As DataRowView In MyCurrentView
                ' The cast requires every row in the view to come from a tabStore_D_T_File table;
                ' a row of any other type throws InvalidCastException.
                Dim myDR As NorroDex.tabStore_D_T_FileRow = CType(MyDRV.Row, NorroDex.tabStore_D_T_FileRow)
                Dim NewRow As DataRow

                NewRow = ConverterTable.NewRow
                'Protokolltext vorbereiten
                NewRow("ProtocolText") = MyStore.ToshibaTec.Cash.D_T_File_DataToString(myDR)

                ConverterTable.Rows.Add(NewRow)
            Next
            ConverterTable.AcceptChanges()

            'Titel
            MyProtocolDocument.Title = "Kassendaten Store " & MyStore.StoreNo.ToString() & ", Abrechnungszeitraum " & MyStore.CurrentPeriodText

            'Filtertext ermitteln, falls keiner vorhanden ist, dann den Standard nehmen
            Dim MyFilterInfo As String = "Alle Daten"
            ' An empty filter text, as set by the Converter property, falls back to "Alle Daten".
            If MyCurrentFilterText <> "" Then MyFilterInfo = MyCurrentFilterText

            'Kopfdaten vorbereiten,
            Dim myHeader As String = "Liste Kassendaten  :" & vbNewLine _
                   & "Store              : " & MyStore.StoreNo.ToString & vbNewLine _
                   & "Abrechnungszeitraum: " & MyStore.CurrentPeriodText & vbNewLine _
                   & "Umfang             : " & MyFilterInfo

            'Grunddaten vorbereiten und dem ProtocollDocument übergeben.
            Using MyView As New DataView(ConverterTable, "", "", DataViewRowState.CurrentRows)
                ' The header text and the "Protocoltext" column name are passed with a view over
                ' the table built above.
                MyProtocolDocument.DataSource(MyView, myHeader, "Protocoltext")
            End Using

        End Using
    End Sub

    ''' <summary>
    ''' Filtert die Grunddaten in der Grid.
    ''' </summary>
    ''' <param name="AccountingDataID">Filterkriterium, -1 für alle</param>
    ''' <param name="FilterInfo">Filtertext für die Ausgabe (Überschrift)</param>
    ''' <remarks>
    ''' Der Filter wurde ausgelagert, weil dieser Filteralgorithmus wiederholt gerufen wird.
    ''' </remarks>
    Friend Sub Filter(ByVal AccountingDataID As Integer, ByVal FilterInfo As String)
        ' The row filter runs on the converter's Stores_D_T_Files table, so the StoreID clause is
        ' what limits the rows to this store.
        Dim Query As String = "StoreID=" & MyStore.StoreID.ToString

        If AccountingDataID <> -1 Then
            ' For example, StoreID 12 and AccountingDataID 5 give "StoreID=12 AND
            ' AccountingDataID=5", while -1 leaves only "StoreID=12". Either result is sorted by
            ' Bookingdate.
            Query &= " AND AccountingDataID=" & AccountingDataID.ToString.Trim
        End If
        MyCurrentView = New DataView(MyConverter.Stores_D_T_Files, Query, "Bookingdate", DataViewRowState.CurrentRows)
        ' This text becomes the "Umfang" line of the print header.
        MyCurrentFilterText = FilterInfo
    End Sub

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' Set when the converter starts saving, so a Shown event during the save leaves the grid
        ' alone.
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        ' Cleared when the save ends, which lets the next Shown event rebind the grid again.
        IsSaving = False
    End Sub

End Class
