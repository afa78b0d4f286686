''' <summary>
''' Lets the user view any table of one of the converter's datasets in a grid and export that grid
''' to Excel. The Converter property has to be assigned before DataSetType, because the DataSetType
''' setter reads the chosen dataset's tables right away. That setter stores the dataset type and
''' binds the sorted table names to the combo box. Choosing a name then makes the selection handler
''' look that table up in the same dataset, again chosen by MyDataSetType, and bind it to the grid.
''' </summary>
Public Class frmInternalTables
    Private MyConverter As Converter
    Private MyStore As Store

    ''' <summary>
    ''' muss man für die anderen Datasets mitpflegen um die richtige
    ''' Liste der internen Tabellen des Datasets zu haben
    ''' </summary>
    Friend MyDataSetType As Int32 = 0

#Region "Konstruktor"

    Public Sub New()

        ' Dieser Aufruf ist erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.WindowState = FormWindowState.Maximized
        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single
    End Sub

#End Region

#Region "Propertys"

    ''' <summary>
    ''' Write-only, so the form cannot read the converter back. Both the DataSetType setter and the
    ''' selection handler dereference MyConverter, so it must be set first.
    ''' </summary>
    Friend WriteOnly Property Converter As Converter
        Set(ByVal Value As Converter)
            MyConverter = Value
        End Set
    End Property


#End Region

#Region "Methoden"

    Private Sub cbxTables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTables.SelectedIndexChanged

        ' The values 0 to 3 pick Dataset, WageDataSet, CashAccountingDataSet or
        ' ZalbeViaAccountingDataSet. Any other value leaves the grid bound to its previous source.
        ' The table is found by the name currently shown in the combo box.
        If Me.MyDataSetType = 0 Then
            DataGridView1.DataSource = MyConverter.Dataset.Tables(Me.cbxTables.SelectedItem.ToString)
        End If

        If Me.MyDataSetType = 1 Then
            DataGridView1.DataSource = MyConverter.WageDataSet.Tables(Me.cbxTables.SelectedItem.ToString)
        End If

        If Me.MyDataSetType = 2 Then
            DataGridView1.DataSource = MyConverter.CashAccountingDataSet.Tables(Me.cbxTables.SelectedItem.ToString)
        End If

        If Me.MyDataSetType = 3 Then
            DataGridView1.DataSource = MyConverter.ZalbeViaAccountingDataSet.Tables(Me.cbxTables.SelectedItem.ToString)
        End If

        ' Wrapping is set after each binding, since the grid's columns change with the bound
        ' table. Rows are then resized so the wrapped text fits.
        For Each Column As DataGridViewColumn In DataGridView1.Columns
            Column.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Next


        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()

    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExcel.Click

        Try
            Tools.DataGridViewToExcel(Me.DataGridView1, True)
        Catch ex As Exception
            ' Any export failure is reported through message 502469, with the exception text and
            ' its stack trace.
            MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

#End Region

#Region "Propertys"

    ''' <summary>
    ''' The branches mirror the selection handler, so a type added here must be added there too. The
    ''' names are sorted alphabetically, so tables "Konten" and "Buchungen" are listed as
    ''' "Buchungen", "Konten". Any other value stores the type but leaves the list unchanged.
    ''' </summary>
    Friend WriteOnly Property DataSetType As Int32
        Set(value As Int32)
            Me.MyDataSetType = value

            If value = 0 Then
                Dim tnames As New List(Of String)
                Dim i As Int32 = -1
                For Each tbl As DataTable In Me.MyConverter.Dataset.Tables

                    i = i + 1
                    tnames.Add(tbl.TableName)
                Next
                tnames.Sort()
                Me.cbxTables.ComboBox.DataSource = tnames
            End If

            If value = 1 Then
                Dim tnames As New List(Of String)
                Dim i As Int32 = -1
                For Each tbl As DataTable In Me.MyConverter.WageDataSet.Tables

                    i = i + 1
                    tnames.Add(tbl.TableName)
                Next
                tnames.Sort()
                Me.cbxTables.ComboBox.DataSource = tnames
            End If

            If value = 2 Then
                Dim tnames As New List(Of String)
                Dim i As Int32 = -1
                For Each tbl As DataTable In Me.MyConverter.CashAccountingDataSet.Tables

                    i = i + 1
                    tnames.Add(tbl.TableName)
                Next
                tnames.Sort()
                Me.cbxTables.ComboBox.DataSource = tnames
            End If

            If value = 3 Then
                Dim tnames As New List(Of String)
                Dim i As Int32 = -1
                For Each tbl As DataTable In Me.MyConverter.ZalbeViaAccountingDataSet.Tables

                    i = i + 1
                    tnames.Add(tbl.TableName)
                Next
                tnames.Sort()
                Me.cbxTables.ComboBox.DataSource = tnames
            End If
        End Set
    End Property

#End Region

End Class
