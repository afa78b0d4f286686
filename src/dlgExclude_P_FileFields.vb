' Lets the user mark which of the converter's P_FileFields rows should be excluded, editing that
' table in place through a filtered grid. Shown binds a DataView over visible, excludable rows and
' builds the two columns, and checkbox edits stay pending in the table. OK asks for confirmation,
' accepts the edits, then synchronises wage templates and reports the counts. Every close path
' ends in FormClosing, which rejects whatever is still pending.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms

''' <summary>
''' Mit diesem Dialog lassen sich Arbeitsschlüssel von der Konvertierung ausschließen.
''' </summary>
''' <remarks>
''' Angezeigt werden nur sichtbare Arbeitsschlüssel, die ausgeschlossen werden können.
''' Nach dem Übernehmen der Änderungen werden die Lohntemplates synchronisiert.
''' </remarks>
Public Class dlgExclude_P_FileFields

#Region "private interface"

    ''' <summary>
    ''' Shared with the caller: the grid edits this converter's P_FileFields table directly, so
    ''' edits must be accepted or rejected before the dialog goes away.
    ''' </summary>
    Private MyConverter As Converter

#End Region

#Region "initializing"

    Friend Sub New(ByVal Value As Converter)

        InitializeComponent()

        Me.TopLevel = True

        Me.DataGridView1.CellBorderStyle = DataGridViewCellBorderStyle.Single

        MyConverter = Value

    End Sub

#End Region

#Region "form events"

    ''' <summary>
    ''' Also runs after OK and Cancel, since both call Close. After OK's AcceptChanges there is
    ''' nothing left to reject, so only declined or cancelled edits are undone.
    ''' </summary>
    Private Sub dlgExclude_P_FileFields_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Alle Änderungen verwerfen
        MyConverter.P_FileFields.RejectChanges()

    End Sub

    Private Sub dlgExclude_P_FileFields_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Only rows with both IsVisible and CanBeExcluded True are offered. A row with
        ' CanBeExcluded=False never appears, so its Exclude value cannot change here.
        Dim MyAvailableP_FileFieldsView As New System.Data.DataView(MyConverter.P_FileFields, _
                                                                "IsVisible=True AND CanBeExcluded=True", _
                                                                "", _
                                                                DataViewRowState.CurrentRows)

        With Me.DataGridView1
            .DataSource = Nothing

            .Columns.Clear()

            .AutoGenerateColumns = False
            .DataSource = MyAvailableP_FileFieldsView
            .MultiSelect = False
            .RowTemplate.MinimumHeight = 25
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False

            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "FieldName") Then
                With .Columns
                    Dim aColumn As New DataGridViewTextBoxColumn
                    aColumn.Name = "FieldName"
                    aColumn.HeaderText = "Arbeitsschlüssel"
                    aColumn.DataPropertyName = "FieldName"
                    With aColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Width = 250
                        .ReadOnly = True
                    End With
                    .Add(aColumn)
                End With
            End If

            ' The Exclude checkbox column stays editable, so ticking a box writes straight into
            ' the underlying row and marks it Modified.
            If Not Tools.DataGridViewColumnExists(Me.DataGridView1, "Exclude") Then
                With .Columns
                    Dim aColumn As New DataGridViewCheckBoxColumn
                    aColumn.Name = "Exclude"
                    aColumn.HeaderText = "Ausschließen"
                    With aColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DataPropertyName = "Exclude"
                        .Width = 110
                    End With
                    .Add(aColumn)
                End With
            End If

        End With

    End Sub

#End Region

#Region "button events"

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' GetChanges returns Nothing when no row was modified, and the test below treats that like
        ' an empty change set.
        Dim MyChangedP_FileFields As System.Data.DataTable = MyConverter.P_FileFields.GetChanges

        ' Any answer other than Yes leaves the edits pending for FormClosing to discard.
        ' Synchronisation runs only after AcceptChanges, so it sees the committed Exclude values.
        If Not MyChangedP_FileFields Is Nothing AndAlso _
        MyChangedP_FileFields.Rows.Count > 0 Then
            ' Es liegen Änderungen vor

            If MyConverter.Messenger.Message(502473).Show = MsgBoxResult.Yes Then

                ' Änderungen übernehmen
                MyConverter.P_FileFields.AcceptChanges()

                ' WageTemplates synchronisieren.
                Dim Results As Converter.SyncWageTemplatesWithExcluded_P_FileFieldsResult = MyConverter.SyncWageTemplatesWithExcluded_P_FileFields()

                MyConverter.Messenger.Message(502474).Show(Results.TemplatesChanged.ToString, Results.TemplatesRemoved.ToString)

            End If
        End If

        ' OK is returned even when nothing changed or the user declined, so DialogResult alone
        ' does not show whether templates were synchronised.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

#End Region

End Class
