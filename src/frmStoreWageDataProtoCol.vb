' Shows the current store's wage data conversion protocol in a grid and previews or prints the
' same rows through a ProtocolDocument. The Converter property must be assigned before the form is
' shown: it fixes the store, binds the document to the protocol table and sets its title and size.
' Shown rebuilds the grid unless the converter is between its ConverterSaving and ConverterSaved
' events, tracked in IsSaving. Closing the form disposes the document.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports dekodi
Imports System.Drawing.Printing

''' <summary>
''' Zeigt die Konvertierungsprotokoll zur aktuellen Filiale an.
''' </summary>
Friend Class frmStoreWageDataProtoCol

#Region "private Members"

    Private WithEvents MyConverter As Converter
    Private WithEvents MyStore As Store
    Private WithEvents MyProtocolDocument As New ProtocolDocument
    ''' <summary>
    ''' True between ConverterSaving and ConverterSaved; while it is set, Shown leaves the grid
    ''' untouched.
    ''' </summary>
    Private IsSaving As Boolean = False

#End Region

#Region "initializing"

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Friend Sub New()

        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

    End Sub

#End Region

#Region "properties"

    ''' <summary>
    ''' Zuweisung eines Converter Objektes zum Anzeigen des Konvertierungsprotokolls seiner Filiale
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal Value As Converter)

            MyConverter = Value
            MyStore = MyConverter.Store

            ' Binds the document to the same protocol table the grid shows, printing its
            ' ProtocolText column.
            MyProtocolDocument.DataSource(MyStore.ToshibaTec.Wage.P_FileDataConversionProtocol, "", "ProtocolText")
            ' Takes the form's bounds at assignment time. Preview sets the size again because the
            ' form may have been resized since then.
            MyProtocolDocument.Size = Me.Bounds
            MyProtocolDocument.Title = "Protokoll Lohnbuchungserzeugung für Store " & _
                MyStore.StoreNo.ToString & _
                ", Abrechnungszeitraum " & _
                MyStore.CurrentPeriodText

        End Set
    End Property

#End Region

#Region "events"

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        MyProtocolDocument.Size = Me.Bounds
        MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        MyProtocolDocument.Print()
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        MyProtocolDocument.PageSetup()
    End Sub

    Private Sub frmWageDataProtoCol_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MyProtocolDocument.Dispose()
    End Sub

    Private Sub frmWageDataProtoCol_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Skips the rebind while the converter is saving.
        If Me.IsSaving Then Exit Sub

        With Me.DataGridView1
            ' Without an assigned Converter, MyStore is Nothing and the grid stays unbound.
            If .Visible AndAlso MyStore IsNot Nothing Then

                Me.Text = "Protokoll Lohndatenkonvertierung " & MyStore.StoreNo.ToString

                .DataSource = Nothing
                ' With auto-generation off, only the ProtocolText column added below is shown; the
                ' table's other columns stay hidden.
                .AutoGenerateColumns = False
                .Columns.Clear()

                .DataSource = MyStore.ToshibaTec.Wage.P_FileDataConversionProtocol

                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False

                If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "ProtocolText") Then
                    Dim aColumn As New DataGridViewTextBoxColumn
                    aColumn.Name = "ProtocolText"
                    aColumn.HeaderText = "Protokolltext"
                    aColumn.DataPropertyName = "ProtocolText"
                    With aColumn
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        ' Wrapping keeps long protocol lines inside the column, and AutoResizeRows
                        ' below grows each row to fit the wrapped text.
                        .DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        .DefaultCellStyle.Font = New Font("Courier New", 10)
                        .ReadOnly = True
                    End With
                    Me.DataGridView1.Columns.Add(aColumn)
                End If

            End If

            ' Runs even when no rebind happened, fitting whatever content is currently bound.
            .AutoResizeColumns()
            .AutoResizeRows()
        End With

    End Sub

#End Region

    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        Me.IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        Me.IsSaving = False
    End Sub

End Class
