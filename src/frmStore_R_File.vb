''' <summary>
''' Shows one store's petty-cash card payments (R-file) in a read-only grid, and can print, preview
''' or export them to Excel. The Converter property must be set first, because it supplies the store
''' and the initial view that every other method reads. Filter can swap in a narrower view over the
''' converter's table, and the grid binds whatever view is current when Shown runs. Printing and
''' preview also read the current view: each row is turned into one text line of a protocol
''' document. The converter's save events set a flag, and while it is set Shown leaves the grid
''' alone.
''' </summary>
Public Class frmStore_R_File

	''' <summary>
	''' WithEvents is needed for the ConverterSaving and ConverterSaved handlers at the end of the
	''' class to fire; the field is assigned only through the Converter property.
	''' </summary>
	Private WithEvents MyConverter As Converter
	Private MyStore As Store
	Private MyProtocolDocument As New ProtocolDocument
	''' <summary>
	''' Bound to the grid in Shown and walked row by row in FitProtocolDocument; stays Nothing until
	''' Converter is set.
	''' </summary>
	Private MyCurrentView As DataView = Nothing
	''' <summary>
	''' An empty text means no restriction, and the printout then reads "Alle Daten".
	''' </summary>
	Private MyCurrentFilterText As String = ""
	''' <summary>
	''' True from ConverterSaving until ConverterSaved; while true, Shown does not rebuild the grid.
	''' </summary>
	Private IsSaving As Boolean = False

	Friend Sub New()

		InitializeComponent()
		WindowState = FormWindowState.Maximized
		DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

	End Sub

	''' <summary>
	''' Must be set before the form is shown, because Shown, the Excel export and printing all read
	''' MyStore or MyConverter. Setting it resets the view to all of the store's R-file data and
	''' clears the filter text.
	''' </summary>
	Friend WriteOnly Property Converter() As Converter
		Set(value As Converter)
			MyConverter = value
			MyStore = MyConverter.Store
			MyCurrentView = MyStore.ToshibaTec.PettyCash.R_FileData
			MyCurrentFilterText = ""
		End Set
	End Property

	Private Sub frmStore_R_File_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

		If (Not IsSaving) Then
			Me.Text = "Petty-Cash Daten Kartenzahlungen (R-File) Store " & MyStore.StoreNo.ToString

			DataGridView1.SuspendLayout()
			With DataGridView1
				.AutoGenerateColumns = False
				' The source and columns are cleared first so that showing the form again does not
				' stack duplicate columns on top of the old ones.
				.DataSource = Nothing
				.Columns.Clear()
				.MultiSelect = False
				'=====================================================================
				'Keine Reihenfolge des DataViews mitgeben
				'Grund: Sonst Laufzeitfehler, wenn DataView fkt. Spalte als Sortierspalte enthät.
				'=====================================================================
				.DataSource = MyCurrentView
				.AllowUserToAddRows = False
				.AllowUserToDeleteRows = False
				.RowTemplate.MinimumHeight = 25

				' Each column is bound by DataPropertyName to the view column of the same name,
				' and all columns are read-only.
				If Not Tools.DataGridViewColumnExists(DataGridView1, "Bookingdate") Then
					Dim MyCol As New DataGridViewTextBoxColumn
					MyCol.Name = "Bookingdate"
					MyCol.DataPropertyName = "Bookingdate"
					MyCol.HeaderText = "Buchungs-" & vbCrLf & "Datum"
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
						' The date shows as two-digit day, two-digit month and four-digit year,
						' separated by dots.
						.DefaultCellStyle.Format = "dd.MM.yyyy"
						.ReadOnly = True
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

				If Not Tools.DataGridViewColumnExists(DataGridView1, "PaymentType") Then
					Dim MyCol As New DataGridViewTextBoxColumn
					MyCol.Name = "PaymentType"
					MyCol.DataPropertyName = "PaymentType"
					MyCol.HeaderText = "Zahlungsart" & vbCrLf & "Nr."
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
						.ReadOnly = True
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

				If Not Tools.DataGridViewColumnExists(DataGridView1, "PaymentTypeDescription") Then
					Dim MyCol As New DataGridViewTextBoxColumn
					MyCol.Name = "PaymentTypeDescription"
					MyCol.DataPropertyName = "PaymentTypeDescription"
					MyCol.HeaderText = "Zahlungsart"
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
						.ReadOnly = True
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

				If Not Tools.DataGridViewColumnExists(DataGridView1, "Value") Then
					Dim MyCol As New DataGridViewTextBoxColumn
					MyCol.Name = "Value"
					MyCol.DataPropertyName = "Value"
					MyCol.HeaderText = "Betrag"
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
						' Two decimals are always shown; for example, 12.5 becomes 12.50, with the
						' decimal separator taken from the current culture.
						.DefaultCellStyle.Format = "0.00"
						.ReadOnly = True
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

				If Not Tools.DataGridViewColumnExists(DataGridView1, "Account") Then
					Dim MyCol As New DataGridViewTextBoxColumn
					MyCol.Name = "Account"
					MyCol.DataPropertyName = "Account"
					MyCol.HeaderText = "Konto lt. Kassensystem"
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
						.ReadOnly = True
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

				If Not Tools.DataGridViewColumnExists(DataGridView1, "IsAccountingBooked") Then
					Dim MyCol As New DataGridViewCheckBoxColumn
					MyCol.Name = "IsAccountingBooked"
					MyCol.DataPropertyName = "IsAccountingBooked"
					MyCol.HeaderText = "Vebucht" & vbCrLf & "Fibu"
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
						.FlatStyle = FlatStyle.Flat
						.ReadOnly = True
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

				If Not Tools.DataGridViewColumnExists(DataGridView1, "AccountingDataID") Then
					Dim MyCol As New DataGridViewTextBoxColumn
					MyCol.Name = "AccountingDataID"
					MyCol.DataPropertyName = "AccountingDataID"
					MyCol.HeaderText = "AccountingDataID"
					With MyCol
						.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
						.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
						.ReadOnly = True
						.Visible = False
					End With
					DataGridView1.Columns.Add(MyCol)
				End If

			End With
			DataGridView1.ResumeLayout()
			' Sizing runs after ResumeLayout, so the widths are measured from the bound rows and
			' the multi-line headers.
			DataGridView1.AutoResizeColumns()
		End If

	End Sub

	Private Sub btnPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPreview.Click
		' The document is rebuilt on every click, so it reflects the current view and filter text.
		FitProtocolDocument()
		' The preview window takes the size and position of this form.
		MyProtocolDocument.Size = Bounds
		MyProtocolDocument.Preview()
	End Sub

	Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
		FitProtocolDocument()
		MyProtocolDocument.Print()
	End Sub

	Private Sub btnPageSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnPageSetup.Click
		MyProtocolDocument.PageSetup()
	End Sub

	Private Sub btnExcel_Click(sender As Object, e As System.EventArgs) Handles btnExcel.Click

		Dim MyHasData As Boolean = True
		' Only the store's R-file data is tested for Nothing; the export itself reads the rows
		' from the grid. Any failure is reported through message 502469, together with the stack
		' trace.
		If MyStore.ToshibaTec.PettyCash.R_FileData Is Nothing Then
			MyHasData = False
		End If
		If MyHasData Then
			Try
				Tools.DataGridViewToExcel(Me.DataGridView1, True)
			Catch ex As Exception
				MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
			End Try
		End If

	End Sub

	''' <summary>
	''' An AccountingDataID of -1 keeps every row of the store. For example, a store ID of 12 and an
	''' ID of 345 give "StoreID=12 AND AccountingDataID=345". The grid is not rebound here, so it
	''' shows the new view only after the next Shown.
	''' </summary>
	Friend Sub Filter(ByVal AccountingDataID As Integer, ByVal FilterInfo As String)

		Dim MyFilter As String = "StoreID=" & MyStore.StoreID.ToString
		If AccountingDataID <> -1 Then
			MyFilter &= " AND AccountingDataID=" & AccountingDataID.ToString.Trim
		End If
		' The rows come from the converter's Stores_R_Files table, are sorted by Bookingdate, and
		' include only current rows.
		MyCurrentView = New DataView(MyConverter.Stores_R_Files, MyFilter, "Bookingdate", DataViewRowState.CurrentRows)
		MyCurrentFilterText = FilterInfo

	End Sub

	''' <summary>
	''' Builds a one-column table with one text line per row of the current view. Each row is
	''' converted to a petty-cash entry and then formatted by the store's PettyCash helper. The cast
	''' to tabStore_R_FileRow requires the view to sit on that typed table.
	''' </summary>
	Private Sub FitProtocolDocument()

		' Datasets erstellen und füllen
		Dim MyData As New DataTable
		Dim MyCol As New DataColumn("Protocoltext", GetType(String))
		MyData.Columns.Add(MyCol)
		MyData.AcceptChanges()

		For Each MyDataRowView As DataRowView In MyCurrentView
			Dim MyR_FileRow As NorroDex.tabStore_R_FileRow = MyDataRowView.Row
			Dim MyDataRow As DataRow = MyData.NewRow
			Dim MyPettyCashEntry As ToshibaTecPettyCash.PettyCashEntry = MyStore.ToshibaTec.PettyCash.ConvertRFileRowToPettyCashEntry(MyR_FileRow)
			' DataTable column lookup ignores case, so "ProtocolText" finds the "Protocoltext"
			' column.
			MyDataRow("ProtocolText") = MyStore.ToshibaTec.PettyCash.PettyCashToString(MyPettyCashEntry)
			MyData.Rows.Add(MyDataRow)
		Next
		MyData.AcceptChanges()

		MyProtocolDocument.Title = "Petty-Cash Kartenzahlungen (R-File) Store " & MyStore.StoreNo.ToString & ", Abrechnungszeitraum " & MyStore.CurrentPeriodText

		Dim MyCurrentFilterTextText As String = ""
		If MyCurrentFilterText <> "" Then
			MyCurrentFilterTextText = MyCurrentFilterText
		Else
			MyCurrentFilterTextText = "Alle Daten"
		End If

		' The labels are padded to the same width so that the colons line up.
		Dim MySubTitle As String = "Liste Petty-Cash  Kartenzahlungen (R-File)" & vbCrLf &
		 "Store              : " & MyStore.StoreNo.ToString & vbCrLf &
		 "Abrechnungszeitraum: " & MyStore.CurrentPeriodText & vbCrLf &
		 "Umfang             : " & MyCurrentFilterTextText

		Dim MyDataView As New DataView(MyData, "", "", DataViewRowState.CurrentRows)
		MyProtocolDocument.DataSource(MyDataView, MySubTitle, "Protocoltext")
		MyDataView.Dispose()

		MyData.Dispose()

	End Sub

	Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
		' Entered when the converter starts saving; see IsSaving.
		IsSaving = True
	End Sub

	Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
		IsSaving = False
	End Sub

End Class
