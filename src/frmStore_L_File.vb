''' <summary>
''' Shows one store's petty-cash L-file rows in a read-only grid, and prints, previews or exports
''' them to Excel. The Converter setter must run first: it supplies the store and the starting view,
''' and Shown dereferences MyStore. Either Filter overload can then replace the current view with a
''' new DataView over the converter's L-file table and record a description for the printed header.
''' Shown binds the grid to whatever view is current at that moment. FitProtocolDocument turns each
''' row of that view into one text line for the protocol document. While the converter is saving, an
''' IsSaving flag suppresses grid setup and cell formatting.
''' </summary>
Public Class frmStore_L_File

    ''' <summary>
    ''' Declared WithEvents so the ConverterSaving and ConverterSaved handlers below bind to it;
    ''' assigning a new converter through the property moves those handlers to the new object.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    Private MyStore As Store
    Private MyProtocolDocument As New ProtocolDocument
    ''' <summary>
    ''' The view the grid binds to and that printing walks; it stays Nothing until the Converter
    ''' setter or a Filter overload assigns it.
    ''' </summary>
    Private MyCurrentView As DataView = Nothing
    ''' <summary>
    ''' An empty value makes the printed header read "Alle Daten" instead of a filter description.
    ''' </summary>
    Private MyCurrentFilterText As String = ""
    ''' <summary>
    ''' True between the converter's ConverterSaving and ConverterSaved events; while it is set,
    ''' Shown skips the grid setup and CellFormatting leaves values untouched.
    ''' </summary>
    Private IsSaving As Boolean = False

#Region " Constructors "
    Friend Sub New()
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' Sets the Store for printing / saving the Petty-Cash list. 
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            ' Setting a converter resets the view to the store's full L-file data and clears the
            ' filter text, so any earlier Filter call is discarded; call Filter after this setter,
            ' not before.
            MyConverter = value
            MyStore = MyConverter.Store
            MyCurrentView = MyStore.ToshibaTec.PettyCash.L_FileData
            MyCurrentFilterText = ""
        End Set
    End Property
#End Region

#Region " Form Events "
    Private Sub frmStore_L_File_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The whole grid setup is skipped while a save is running, so a form shown during a save
        ' keeps whatever binding it already had.
        If Not IsSaving Then
            Me.Text = "Petty-Cash Daten Einnahmen / Ausgaben (L-File) " & _
                      "Store " & MyStore.StoreNo.ToString

            ' Paired with ResumeLayout after the column blocks so the grid does not relayout once
            ' per added column.
            DataGridView1.SuspendLayout()


            With DataGridView1
                ' With auto-generation off, only the columns added below appear; each binds to the
                ' source through a DataPropertyName equal to its source column name.
                .AutoGenerateColumns = False
                .DataSource = Nothing
                ' The source is cleared before its columns, then re-set, so every Shown event
                ' rebuilds the column set in the order of the blocks below.
                .Columns.Clear()
                .MultiSelect = False

                .DataSource = MyCurrentView
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .RowTemplate.MinimumHeight = 25

                ' Each block adds a read-only column only when none with that name exists;
                ' on-screen column order follows the order of these blocks.
                If Not Tools.DataGridViewColumnExists(DataGridView1, "Bookingdate") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "Bookingdate"
                        .DataPropertyName = "Bookingdate"
                        .HeaderText = "Buchungs-" & vbCrLf & "Datum"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' Shows only the date part, e.g. a booking on 3 March 2021 displays as
                        ' 03.03.2021.
                        .DefaultCellStyle.Format = "dd.MM.yyyy"
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "PaymentType") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "PaymentType"
                        .DataPropertyName = "PaymentType"
                        .HeaderText = "Zahlungsart" & vbCrLf & "Nr."
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "PaymentTypeDescription") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "PaymentTypeDescription"
                        .DataPropertyName = "PaymentTypeDescription"
                        .HeaderText = "Zahlungsart"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "DocumentNo") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "DocumentNo"
                        .DataPropertyName = "DocumentNo"
                        .HeaderText = "Beleg-Nr."
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "No") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "No"
                        .DataPropertyName = "No"
                        .HeaderText = "Kunden-" & vbCrLf & "Lieferanten-" & vbCrLf & "Personal-Nr. (Store)"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "IsRevenue") Then
                    ' A checkbox column shows the boolean field as a tick; it is read-only like
                    ' every other column here.
                    Dim NewColumn As New DataGridViewCheckBoxColumn
                    With NewColumn
                        .Name = "IsRevenue"
                        .DataPropertyName = "IsRevenue"
                        .HeaderText = "Einnahme"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "Value") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "Value"
                        .DataPropertyName = "Value"
                        .HeaderText = "Betrag"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' Two fixed decimals, so 12.5 displays as 12.50, with the decimal
                        ' separator taken from the current culture.
                        .DefaultCellStyle.Format = "0.00"
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "BookingText1") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "BookingText1"
                        .DataPropertyName = "BookingText1"
                        .HeaderText = "Buchungstext 1"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "BookingText2") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "BookingText2"
                        .DataPropertyName = "BookingText2"
                        .HeaderText = "Buchungstext 2"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "Account") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "Account"
                        .DataPropertyName = "Account"
                        .HeaderText = "Konto lt. Kassensystem"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "IsDeleted") Then
                    Dim NewColumn As New DataGridViewCheckBoxColumn
                    With NewColumn
                        .Name = "IsDeleted"
                        .DataPropertyName = "IsDeleted"
                        .HeaderText = "Gelöscht"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ReadOnly = True
                        .FlatStyle = FlatStyle.Flat
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "IsWageBooked") Then
                    Dim NewColumn As New DataGridViewCheckBoxColumn
                    With NewColumn
                        .Name = "IsWageBooked"
                        .DataPropertyName = "IsWageBooked"
                        .HeaderText = "Vebucht" & vbCrLf & "Lohn"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ReadOnly = True
                        .FlatStyle = FlatStyle.Flat
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                If Not Tools.DataGridViewColumnExists(DataGridView1, "IsAccountingBooked") Then
                    Dim NewColumn As New DataGridViewCheckBoxColumn
                    With NewColumn
                        .Name = "IsAccountingBooked"
                        .DataPropertyName = "IsAccountingBooked"
                        .HeaderText = "Vebucht" & vbCrLf & "Fibu"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .FlatStyle = FlatStyle.Flat
                        .ReadOnly = True
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
                ' Bound but hidden; it carries the ID that the second Filter overload matches on.
                If Not Tools.DataGridViewColumnExists(DataGridView1, "AccountingDataID") Then
                    Dim NewColumn As New DataGridViewTextBoxColumn
                    With NewColumn
                        .Name = "AccountingDataID"
                        .DataPropertyName = "AccountingDataID"
                        .HeaderText = "AccountingDataID"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ReadOnly = True
                        .Visible = False
                        DataGridView1.Columns.Add(NewColumn)
                    End With
                End If
            End With
            DataGridView1.ResumeLayout()
            ' Run after ResumeLayout so the widths fit the final headers and the bound content.
            DataGridView1.AutoResizeColumns()
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) _
                                       Handles DataGridView1.CellFormatting
        ' Starts as False so the grid applies its normal formatting unless the zero case below
        ' replaces the value.
        e.FormattingApplied = False

        If Not IsSaving Then
            If Not e.Value Is Nothing Then
                ' Columns are matched by upper-cased name; the empty-name case does nothing.
                Select Case DataGridView1.Columns(e.ColumnIndex).Name.ToUpper
                    Case ""
                    Case "DOCUMENTNO", "NO"
                        Dim IntValue As Integer
                        ' A zero document or person number is shown as a blank cell: 0 becomes "",
                        ' 1234 stays as is, and text that does not parse as an integer is left
                        ' unchanged.
                        If Integer.TryParse(e.Value.ToString, IntValue) Then
                            If IntValue = 0 Then
                                e.Value = ""
                                e.FormattingApplied = True
                            End If
                        End If
                End Select
            End If
        End If

    End Sub

#End Region

#Region " ToolStrip - Buttons Procedures "
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' The print data is rebuilt from the current view on every click, so the preview reflects
        ' the latest Filter call.
        FitProtocolDocument()
        ' The preview window takes the size and position of this form.
        MyProtocolDocument.Size = Me.Bounds
        MyProtocolDocument.Preview()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        FitProtocolDocument()
        MyProtocolDocument.Print()
    End Sub
    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        ' Only changes page settings; the print data is rebuilt when Preview or Print is clicked.
        MyProtocolDocument.PageSetup()
    End Sub
    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim IsOK As Boolean = True

        ' Only the store's full L-file data is checked for Nothing; the export itself reads the
        ' grid, so it holds exactly what the grid currently shows.
        If MyStore.ToshibaTec.PettyCash.L_FileData Is Nothing Then
            IsOK = False
        End If

        If IsOK Then
            Try
                ' Any exception from the export is caught and reported through the converter's
                ' messenger with its message and stack trace.
                Tools.DataGridViewToExcel(DataGridView1, True)

            Catch ex As Exception
                ' [502469] Die Excel-Datei kann nicht erstellt werden. %1
                MyConverter.Messenger.Message(502469).Show(ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

    End Sub
#End Region

#Region " public Functions "
    ''' <summary>
    ''' Shows one store employee's wage-related bookings and returns how many there are. When
    ''' PersNoImport is 0, nothing changes (the view and filter text stay as they were) and 0 is
    ''' returned. PersNoExport and PersName only feed the header text.
    ''' </summary>
    Friend Function Filter(ByVal PersNoImport As Integer, _
                           ByVal PersNoExport As Integer, _
                           ByVal PersName As String) As Integer
        Dim ResultCount As Integer = 0

        If Not PersNoImport = 0 Then
            ' Builds a DataView RowFilter expression in the table's column names, starting with
            ' the store and the store-side person number.
            Dim FInSl_Personal As String = "StoreID=" & MyStore.StoreID.ToString & " AND " & _
                                           "No=" & PersNoImport.ToString
            Dim FInSL_PaymentType As String = ""
            ' ORs together one PaymentType condition per wage-petty mapping; mappings to payment
            ' types 3 and 7 give " PaymentType=3 OR  PaymentType=7".
            For Each RowView As DataRowView In MyStore.ToshibaTec.PettyCash.WagePettyMappings
                Dim RowPayments As NorroDex.tabStoreWagePettyMappingRow = CType(RowView.Row, NorroDex.tabStoreWagePettyMappingRow)
                If FInSL_PaymentType.Length > 0 Then FInSL_PaymentType &= " OR "
                ' Expects each mapping's L_FilePaymentTypeID to exist in the converter's
                ' payment-type table, because the looked-up row is used directly on the next line.
                Dim PaymentType As NorroDex.tabStore_L_FilePaymentTypesRow = MyConverter.Stores_L_FilesPaymentTypes.FindByL_FilePaymentTypeID(RowPayments.L_FilePaymentTypeID)
                FInSL_PaymentType &= " PaymentType=" & PaymentType.PaymentType.ToString
            Next
            ' With no mappings the clause becomes "(False)", which matches no rows, so the count
            ' is 0. Otherwise the filter reads, for example, "StoreID=5 AND No=42 AND (
            ' PaymentType=3)".
            FInSl_Personal &= " AND " & "(" & If(FInSL_PaymentType.Length > 0, FInSL_PaymentType, "False") & ")"

            MyCurrentFilterText = "Pers.-Nr. Store: " & PersNoImport.ToString & ", Pers.-Nr. Lohn: " & PersNoExport.ToString & ", " & PersName
            ' Sorted by booking date and restricted to current rows, so rows deleted in the table
            ' but not yet accepted are left out.
            MyCurrentView = New DataView(MyConverter.Stores_L_Files, FInSl_Personal, "Bookingdate", DataViewRowState.CurrentRows)

            If Not MyCurrentView Is Nothing AndAlso MyCurrentView.Count > 0 Then
                ResultCount = MyCurrentView.Count
            End If
        End If
        Return ResultCount
    End Function

    ''' <summary>
    ''' Shows either all of the store's L-file rows (AccountingDataID = -1) or only those tied to
    ''' one accounting record; FilterInfo becomes the header's scope line unchanged.
    ''' </summary>
    Friend Sub Filter(ByVal AccountingDataID As Integer, _
                      ByVal FilterInfo As String)
        Dim FilterExpr As String = "StoreID=" & MyStore.StoreID.ToString

        If Not AccountingDataID = -1 Then
            ' Gives, for example, "StoreID=5 AND AccountingDataID=17".
            FilterExpr &= " AND AccountingDataID=" & AccountingDataID.ToString.Trim
        End If

        ' The grid is not rebound here; the new view is bound the next time Shown runs, although
        ' printing uses it at once.
        MyCurrentView = New DataView(MyConverter.Stores_L_Files, FilterExpr, "Bookingdate", DataViewRowState.CurrentRows)
        MyCurrentFilterText = FilterInfo
    End Sub
#End Region

#Region " Private Functions "
    ''' <summary>
    ''' Converts the current view into a one-column table of formatted text lines, one per L-file
    ''' row in view order, and hands it to the protocol document with a title and a header block.
    ''' </summary>
    Private Sub FitProtocolDocument()
        Dim ProtocolData As New DataTable
        Dim Col As New DataColumn("Protocoltext", GetType(String))
        ProtocolData.Columns.Add(Col)
        ProtocolData.AcceptChanges()

        For Each RowView As DataRowView In MyCurrentView
            ' The cast requires every row in the current view to be a tabStore_L_FileRow, which
            ' holds for views built over the converter's L-file table.
            With CType(RowView.Row, NorroDex.tabStore_L_FileRow)
                Dim NewRow As DataRow = ProtocolData.NewRow
                Dim entry As ToshibaTecPettyCash.PettyCashEntry = _
                                    MyStore.ToshibaTec.PettyCash.ConvertLFileRowToPettyCashEntry(RowView.Row, True)
                ' DataColumnCollection lookup ignores case when the name is unique, so
                ' "ProtocolText" reaches the "Protocoltext" column.
                NewRow("ProtocolText") = MyStore.ToshibaTec.PettyCash.PettyCashToString(entry)

                ProtocolData.Rows.Add(NewRow)
            End With
        Next
        ProtocolData.AcceptChanges()


        MyProtocolDocument.Title = "Petty-Cash Einnahmen / Ausgaben (L-File) Store " & MyStore.StoreNo.ToString & ", " & _
                                   "Abrechnungszeitraum " & MyStore.CurrentPeriodText

        Dim Range As String = ""
        ' An empty filter description is printed as "Alle Daten".
        If Not MyCurrentFilterText = "" Then
            Range = MyCurrentFilterText
        Else
            Range = "Alle Daten"
        End If

        Dim Header As String
        Header = "Liste Petty-Cash  Einnahmen / Ausgaben (L-File) " & vbNewLine & _
                 "Store              : " & MyStore.StoreNo.ToString & vbNewLine & _
                 "Abrechnungszeitraum: " & MyStore.CurrentPeriodText & vbNewLine & _
                 "Umfang             : " & Range
        ' An empty filter and sort keep every row in insertion order, which is the booking-date
        ' order of the current view.
        Dim Detail_Data As DataView = New DataView(ProtocolData, "", "", DataViewRowState.CurrentRows)
        MyProtocolDocument.DataSource(Detail_Data, Header, "Protocoltext")
        Detail_Data.Dispose()

        ProtocolData.Dispose()
    End Sub

#End Region

#Region "  MyConverter Events "
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        ' Raised by the converter before it saves; grid rebuilds and cell formatting pause until
        ' ConverterSaved clears the flag.
        IsSaving = True
    End Sub
    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub

#End Region

End Class
