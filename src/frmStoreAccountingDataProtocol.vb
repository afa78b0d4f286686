' Shows a store's conversion protocol in a grid and as a printable document. The data type given
' to the constructor picks the protocol: cash data or ZalbeVia incoming invoices. The Converter
' property must be set before the form is shown, because it supplies the store and binds the
' protocol document to the matching protocol table with a title. When the form is first shown, it
' binds the grid to the same table and adds one wrapped, fixed-width ProtocolText column. The
' converter's saving events set a flag, and while that flag is set the grid binding is skipped.
Imports System.Windows.Forms


Public Class frmStoreAccountingDataProtocol
    Inherits System.Windows.Forms.Form

    Private WithEvents MyConverter As Converter
    Private WithEvents MyStore As Store
    ''' <summary>
    ''' Created with the form and disposed in FormClosing, so it lives exactly as long as the form.
    ''' </summary>
    Private WithEvents MyProtocolDocument As New ProtocolDocument
    ''' <summary>
    ''' Only CashData and ZalbeViaData are handled; any other value leaves both the document and the
    ''' grid without a data source.
    ''' </summary>
    Private CurrentDataType As Converter.AccountingDataTypes
    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved; if the form is shown in that window, the
    ''' grid stays unbound.
    ''' </summary>
    Private IsSaving As Boolean = False

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Friend Sub New(ByVal AccDataType As Converter.AccountingDataTypes)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fenster maximieren
        Me.WindowState = FormWindowState.Maximized
        ' Stored before Converter is assigned, because the property setter reads it to choose the
        ' protocol table.
        Me.CurrentDataType = AccDataType
        ' Protokoll anzeigen
        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub

    ''' <summary>
    ''' Referenz auf Konverter
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)
            Me.MyConverter = Value
            ' The store comes from the converter, so passing Nothing fails here with a null
            ' reference.
            Me.MyStore = Me.MyConverter.Store
            If Me.CurrentDataType = GarriZa.Converter.AccountingDataTypes.CashData Then
                ' The cash protocol passes an empty string as the second argument, whereas the
                ' ZalbeVia protocol passes InvoiceID there.
                Me.MyProtocolDocument.DataSource(Me.MyStore.ToshibaTec.Cash.D_T_FileDataConversionProtocol, "", "ProtocolText")
                Me.MyProtocolDocument.Size = Me.Bounds
                Me.MyProtocolDocument.Title = "Protokoll Buchungserzeugung für Store " & MyStore.StoreNo.ToString & ", Abrechnungszeitraum " & Me.MyStore.CurrentPeriodText
            End If
            If Me.CurrentDataType = GarriZa.Converter.AccountingDataTypes.ZalbeViaData Then
                Me.MyProtocolDocument.DataSource(Me.MyStore.ZalbeVia.InvoicesConversionProtocol, "InvoiceID", "ProtocolText")
                Me.MyProtocolDocument.Size = Me.Bounds
                Me.MyProtocolDocument.Title = "Protokoll Buchungserzeugung für Store " & MyStore.StoreNo.ToString & ", Abrechnungszeitraum " & Me.MyStore.CurrentPeriodText
            End If

        End Set
    End Property

#Region "Eventhandler"

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' The size is taken again here because the window may have been maximized or resized since
        ' the converter was assigned.
        Me.MyProtocolDocument.Size = Me.Bounds
        Me.MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.MyProtocolDocument.Print()
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        Me.MyProtocolDocument.PageSetup()
    End Sub

    Private Sub frmAccountingDataProtoCol_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.MyProtocolDocument.Dispose()
    End Sub

    Private Sub frmAccountingDataProtoCol_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Binding happens only when no save is running, the grid is visible and a store has been
        ' set through Converter.
        If Me.IsSaving = False AndAlso Me.DataGridView1.Visible AndAlso Me.MyStore IsNot Nothing Then
            With Me.DataGridView1
                .DataSource = Nothing
                .Columns.Clear()
                ' With auto generation off and the columns cleared, the grid shows only the column
                ' added below, not every field of the table.
                .AutoGenerateColumns = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                If Me.CurrentDataType = GarriZa.Converter.AccountingDataTypes.CashData Then
                    .DataSource = Me.MyStore.ToshibaTec.Cash.D_T_FileDataConversionProtocol
                    Me.Text = "Protokoll Konvertierung Kassendaten Store " & Me.MyStore.StoreNo.ToString
                End If
                If Me.CurrentDataType = GarriZa.Converter.AccountingDataTypes.ZalbeViaData Then
                    .DataSource = Me.MyStore.ZalbeVia.InvoicesConversionProtocol
                    Me.Text = "Protokoll Konvertierung ZalbeVia - Eingangsrechnungen Store " & Me.MyStore.StoreNo.ToString
                End If
            End With
            If Not (Tools.DataGridViewColumnExists(Me.DataGridView1, "ProtocolText")) Then

                Dim newColumn As New DataGridViewTextBoxColumn
                With newColumn
                    .Name = "ProtocolText"
                    .HeaderText = "Protokolltext"
                    .DataPropertyName = "ProtocolText"
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                        .WrapMode = DataGridViewTriState.True
                        ' A fixed-width font keeps column-aligned protocol text lined up, and
                        ' wrapping lets long lines grow in height.
                        .Font = New System.Drawing.Font("Courier New", 10)
                    End With
                    .ReadOnly = True
                End With
                Me.DataGridView1.Columns.Add(newColumn)
            End If
        End If
        ' Resizing runs even when binding was skipped, so an unbound grid is just fitted to
        ' whatever columns it already has.
        Me.DataGridView1.AutoResizeColumns()
        Me.DataGridView1.AutoResizeRows()
    End Sub

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        Me.IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        Me.IsSaving = False
    End Sub

#End Region

End Class
