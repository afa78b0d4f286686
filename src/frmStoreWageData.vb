''' <summary>
''' A borderless form, hosted inside another container, that shows one store's wage bookings for the
''' current period in a bound DataGridView, lets the user edit and check them, and starts
''' conversion, export, printing and detail dialogs. The Shown handler does the central rebuild: it
''' takes MyConverter.Store, clears and recreates every grid column from the store's template column
''' mappings, computes the per-row control sums and offers a first conversion. DoWageBooking and
''' StorePropertiesChanged run that handler again after data change. CellParsing and CellFormatting
''' work as a pair that maps blank to zero and the default DateTime to the word "Monat", so the
''' validators read EditedFormattedValue in that display form. IsCellValid and IsRowValid return
''' message numbers, with 0 meaning no error, and block leaving a cell or row, while IsSaving,
''' driven by the converter's saving events, switches these handlers and the rebuild off.
''' </summary>
Public Class frmStoreWageData

#Region "Fields and Properties"
    ''' <summary>
    ''' Supplies the store, the messenger, the wage and accounting system strings and the template
    ''' mappings. It is set only through the Converter property and must be assigned before the form
    ''' is first shown, because the Shown handler reads MyConverter.Store at once. It is declared
    ''' WithEvents so that ConverterSaving and ConverterSaved can toggle IsSaving.
    ''' </summary>
    Private WithEvents MyConverter As Converter
    ''' <summary>
    ''' Re-read from MyConverter.Store on every rebuild and after a successful conversion. It is
    ''' declared WithEvents so that a StorePropertiesChanged event rebuilds the whole grid.
    ''' </summary>
    Private WithEvents MyStore As Store

    ''' <summary>
    ''' Attached to the grid in the constructor. Its items are cleared and rebuilt on every cell
    ''' click, and the Name of each item, not its text, selects the action in
    ''' MyGridContextMenue_ItemClicked.
    ''' </summary>
    Private WithEvents MyGridContextMenue As ContextMenuStrip = New ContextMenuStrip
    ''' <summary>
    ''' Assigned only when a menu is built for a row that has a store personnel number. ItemClicked
    ''' reads the name and both personnel numbers from this row, so it must still point at that row
    ''' when an item is clicked.
    ''' </summary>
    Private GridContextMenuOpenRow As Integer = -1   'Zeile in welcher das Kontextmenue geöffnet wurde

    ''' <summary>
    ''' A single instance is reused by print, preview and page setup, so settings chosen in
    ''' btnPageSetup carry over to later prints. FitProtocolDocument refills its data before each
    ''' print or preview.
    ''' </summary>
    Private MyProtocolDocument As New ProtocolDocument
    ''' <summary>
    ''' Shown by ShowNameColumnTooltip at a form position computed from a cell rectangle. The
    ''' scroll, resize, focus and column-width handlers hide it, because that position no longer
    ''' fits once the layout moves. It is disposed in FormClosing.
    ''' </summary>
    Private GridNameTextToolTip As New ToolTip  'Tooltip für den Namen der Person in der Grid-Name Spalte
    ''' <summary>
    ''' KeyDown zeroes only cells whose column index is greater than this value, which protects the
    ''' identifying and flag columns on the left. The rebuild sets it to the NeedsRework column, or
    ''' to the date column when one is added after it.
    ''' </summary>
    Private LastFixGridColumnIndex As Integer = 0  'Index der letzten fixierten Spalte im Grid

    ''' <summary>
    ''' Grid column indices whose values SetRowControlSum adds into the ControlSum cell.
    ''' GetGridControlSumColumns fills it on every rebuild, and it is a zero-length array when no
    ''' summable column exists.
    ''' </summary>
    Private GridControlSumColumns() As Integer
    'Gridcolumn welche die Datumswerte enthält
    Private GridDateColID As Integer = -1

    'Gridcolumn welche die Kontrollsumme enthält
    Private GridControlSumID As Integer = -1

    'Toggle für ein- /ausblenden von Gridcolumns
    Private MyHiddenColumnsToggle As Integer = 0   '0=default

    'Wenn gerade ein Rückschreiben von Daten läuft, läuft auch das Neuladen von Daten
    'Mit dieser Variable wird beides gesperrt:
    Private IsSaving As Boolean = False

    'Es wird nur einmalig nach dem Laden einer Anzeige angeboten, die Lohndaten neu zu erstellen.
    Private fAskForReload As Boolean = True

    'Merkt, ob das Formular closing läuft
    Private FormIsClosing As Boolean = False

    'merkt ob das Form schon einmal angezeigt wurde.
    Private fShown As Boolean = False

    'Merkt, ob die Spalte AlternateMandateNo ein- oder ausgeblendet werden darf
    Private MyAlternateMandateNoColCanChangeVisibility As Boolean = False

    'Merkt alle Spalten-Namen der Spalten, welche die IsAbsenceTime-Wagetemplates enthalten.
    Private MyAbsenceTimeColumnNames As New List(Of String)

#End Region

    ''' <summary>
    ''' Prepares the form to run as a child control rather than a window. TopLevel must be False
    ''' before the form can be added to another control's Controls collection, and the border is
    ''' removed so that it fills its host. The grid gets the shared context menu, and the name
    ''' tooltip is set to appear without delay. Grid columns are not created here; the Shown handler
    ''' builds them once data are available.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.TopLevel = False
        'Помещаем форму в Dock
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.DoubleBuffered = True
        Me.DataGridview1.CellBorderStyle = DataGridViewCellBorderStyle.Single
        Me.DataGridview1.ContextMenuStrip = MyGridContextMenue
        GridNameTextToolTip.ShowAlways = False
        GridNameTextToolTip.AutomaticDelay = 0
        GridNameTextToolTip.InitialDelay = 0
        ' Registering the form with empty text attaches the tooltip to it without showing
        ' anything; later Show and Hide calls pass Me as the owning window.
        GridNameTextToolTip.SetToolTip(Me, "")
        Me.DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' Write-only entry point for the converter. Nothing else in the form assigns MyConverter, so
    ''' the host has to call it before showing the form.
    ''' </summary>
    Friend WriteOnly Property Converter() As Converter
        Set(ByVal value As Converter)
            MyConverter = value
        End Set
    End Property

    ''' <summary>
    ''' Flips MyHiddenColumnsToggle between 0 and 1 and hides or shows PersNoImport to match.
    ''' AlternateMandateNo follows only while MyAlternateMandateNoColCanChangeVisibility is True.
    ''' The rebuild sets that flag to False when some row holds a mandate number above 0, which
    ''' keeps the column visible. Each column is checked for existence first, because the grid has
    ''' no columns until data have been loaded.
    ''' </summary>
    Private Sub btnShowHiddenColums_Click(sender As Object, e As EventArgs) Handles btnShowHiddenColums.Click
        If MyHiddenColumnsToggle = 0 Then MyHiddenColumnsToggle = 1 Else MyHiddenColumnsToggle = 0
        Select Case MyHiddenColumnsToggle
            Case 0    'Spalten ausblenden
                If Tools.DataGridViewColumnExists(Me.DataGridview1, "PersNoImport") Then
                    Me.DataGridview1.Columns("PersNoImport").Visible = False
                End If
                If MyAlternateMandateNoColCanChangeVisibility Then
                    If Tools.DataGridViewColumnExists(Me.DataGridview1, "AlternateMandateNo") Then
                        Me.DataGridview1.Columns("AlternateMandateNo").Visible = False
                    End If
                End If
            Case 1    'Spalten einblenden
                If Tools.DataGridViewColumnExists(Me.DataGridview1, "PersNoImport") Then
                    Me.DataGridview1.Columns("PersNoImport").Visible = True
                End If
                If MyAlternateMandateNoColCanChangeVisibility Then
                    If Tools.DataGridViewColumnExists(Me.DataGridview1, "AlternateMandateNo") Then
                        Me.DataGridview1.Columns("AlternateMandateNo").Visible = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Scrolls to the grid's new-row placeholder and opens its PersNoExport cell for typing, so
    ''' that a manual booking starts with the personnel number the validators require. Any
    ''' exception, for instance when no columns exist yet, is swallowed and nothing happens.
    ''' </summary>
    Private Sub btnInsertRow_Click(sender As Object, e As EventArgs) Handles btnInsertRow.Click
        Try
            Me.DataGridview1.FirstDisplayedScrollingRowIndex = Me.DataGridview1.NewRowIndex
            Dim c As DataGridViewCell = Me.DataGridview1.Rows(Me.DataGridview1.NewRowIndex).Cells("PersNoExport")
            Me.DataGridview1.CurrentCell = c
            c.Selected = True
            Me.DataGridview1.BeginEdit(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ends any pending edit first. If EndEdit could not commit because a validator refused the
    ''' value, the edit is cancelled so the reload does not start from a half-edited cell. When
    ''' master data with remarks exist, the user must answer Yes to message 502705. A second
    ''' question then follows, 191 or 195 depending on whether wage data already exist, and only a
    ''' Yes there runs DoWageBooking.
    ''' </summary>
    Private Sub btnReloadData_Click(sender As Object, e As EventArgs) Handles btnReloadData.Click
        Dim fRetVal As MsgBoxResult = MsgBoxResult.No
        'Gegebenfalls Bearbeitung abschliessen
        Me.DataGridview1.EndEdit()
        If Me.DataGridview1.CurrentCell IsNot Nothing AndAlso Me.DataGridview1.CurrentCell.IsInEditMode Then Me.DataGridview1.CancelEdit()

        'Wenn Lohndaten bereits vorliegen, erneute Konvertierung anbieten und erzwingen.
        If MyStore.ToshibaTec.Wage.HasMasterDataWithRemarks Then
            fRetVal = MyConverter.Messenger.Message(502705).Show()
            If fRetVal <> MsgBoxResult.Yes Then Exit Sub
        End If
        ' Reset so that a Yes given to 502705 cannot be read as consent to the conversion question
        ' that follows.
        fRetVal = MsgBoxResult.No
        If Not MyStore.ToshibaTec.Wage.HasWageData Then
            fRetVal = MyConverter.Messenger.Message(191).Show(MyStore.CurrentPeriodText)
        Else
            fRetVal = MyConverter.Messenger.Message(195).Show(MyStore.CurrentPeriodText)
        End If
        If fRetVal = MsgBoxResult.Yes Then DoWageBooking()
    End Sub

    ''' <summary>
    ''' Turns CausesValidation off so that the row and cell validators cannot stop the removal of an
    ''' invalid row, then cancels and commits the edit. The row is removed only if the current row
    ''' index is still the one noted before, because committing can change which row is current. Any
    ''' error, such as a missing current row, is ignored. Validation is switched back on at the end
    ''' in every case, since the Try block catches all exceptions.
    ''' </summary>
    Private Sub btnDeleteRow_Click(sender As Object, e As EventArgs) Handles btnDeleteRow.Click
        DataGridview1.CausesValidation = False
        Dim CurrentRowIndex As Integer = -1
        Try
            CurrentRowIndex = Me.DataGridview1.CurrentRow.Index
            Me.DataGridview1.CancelEdit()
            Me.DataGridview1.CommitEdit(DataGridViewDataErrorContexts.Commit)

            'Prüfen ob inzwischen die Commitedit-Row nicht die Reihe der gewünschten Löschzeile verschoben hat:
            If Me.DataGridview1.CurrentRow.Index = CurrentRowIndex Then
                'nicht verschoben:
                Me.DataGridview1.Rows.Remove(Me.DataGridview1.CurrentRow)
            End If

        Catch ex As Exception
        End Try
        DataGridview1.CausesValidation = True
    End Sub

    ''' <summary>
    ''' The export starts only if the focus can leave the grid. A zero-sized txtDummy is made
    ''' visible, because a hidden control cannot receive focus, and is then focused; if a failing
    ''' validator keeps the focus in the grid, the method returns. When special-export columns hold
    ''' a checked value, message 502600 decides whether the tagged option is passed to
    ''' ExportWageData. After the export the header labels are refreshed from the export log, and
    ''' the success message depends on whether any booking was exported.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim fIsReady As Boolean = True 'Hilfsvariable
        'Die aktuell selektierte Zelle beenden, indem der Focus auf txtDummy gesetzt wird.
        'Falls der Zellwert geändert wurde, wird Validating ausgelöst; ist die Eingabe invalid,
        'verbleibt der Focus auf dem letzten Zeilenwertfeld
        txtDummy.Width = 0
        txtDummy.Height = 0
        Me.txtDummy.Visible = True
        Me.txtDummy.Focus()
        If Not Me.txtDummy.Focused Then
            fIsReady = False
        Else
            Me.DataGridview1.Focus()
        End If
        Me.txtDummy.Visible = False
        If Not fIsReady Then Exit Sub

        'UseTAGGED Option feststellen
        Dim fUseTaggedOption As Boolean = False
        ' The tagged option is offered only when at least one row has a ticked special column;
        ' otherwise fUseTaggedOption stays False.
        If HasSpecialWageExportValues() Then
            If MyConverter.Messenger.Message(502600).Show() = MsgBoxResult.Yes Then fUseTaggedOption = True
        End If

        'exportieren
        Dim RetVal As ToshibaTecWage.ExportWageDataResult = MyStore.ToshibaTec.Wage.ExportWageData(True,
                                                        Me.ToolStripProgressBar1, False, fUseTaggedOption)
        'Überschriftinformationen neu einsetzen:
        ShowHeaderInfo()
        'Messages
        If RetVal.fSucceeded Then
            If RetVal.WageBookingsExportCount > 0 Then
                MyConverter.Messenger.Message(237).Show()
            Else
                MyConverter.Messenger.Message(241).Show()      'Es wurden keine Lohndaten zur Übertragung in das Lohnprogramm ausgewählt.
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports only the values marked in special columns, into the month after the current period.
    ''' It uses the same txtDummy focus check as btnExport_Click and then refuses with message
    ''' 502697 when no row has a ticked special column.
    ''' </summary>
    Private Sub btnExportSpecial_Click(sender As Object, e As EventArgs) Handles btnExportSpecial.Click
        Dim fIsReady As Boolean = True 'Hilfsvariable

        'Die aktuell selektierte Zelle beenden, indem der Focus auf txtDummy gesetzt wird.
        'Falls der Zellwert geändert wurde, wird Validating ausgelöst; ist die Eingabe invalid,
        'verbleibt der Focus auf dem letzten Zeilenwertfeld
        txtDummy.Width = 0
        txtDummy.Height = 0
        Me.txtDummy.Visible = True
        Me.txtDummy.Focus()
        If Not Me.txtDummy.Focused Then
            fIsReady = False
        Else
            Me.DataGridview1.Focus()
        End If
        Me.txtDummy.Visible = False
        If Not fIsReady Then Exit Sub

        If Not HasSpecialWageExportValues() Then
            MyConverter.Messenger.Message(502697).Show()
            fIsReady = False
        End If

        If fIsReady Then
            'Folgemonat als Zielmonat verwenden:
            Dim FMonats As DateTime = Convert.ToDateTime("01." & Format(MyStore.CurrentPeriodMonth, "00") & "." & Format(MyStore.CurrentPeriodYear, "00"))
            FMonats = FMonats.AddMonths(1)
            'exportieren
            Dim RetVal As ToshibaTecWage.ExportWageDataResult = MyStore.ToshibaTec.Wage.ExportWageData(True,
                                                            Me.ToolStripProgressBar1, FMonats.Month, FMonats.Year, True, False)
            'Messages
            If RetVal.fSucceeded Then
                If RetVal.WageBookingsExportCount > 0 Then
                    MyConverter.Messenger.Message(502598).Show(FMonats.Month.ToString & "/" & FMonats.Year.ToString)
                Else
                    MyConverter.Messenger.Message(502599).Show()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Offers to clear the data for manual input only when wage data exist. On Yes it calls
    ''' ClearForManualInput and hides ControlSum, matching the rebuild, which also hides that column
    ''' in manual mode. When WageData is Nothing or has no wage data, fIsReady stays True and
    ''' message 502511 is shown instead. Answering No shows nothing.
    ''' </summary>
    Private Sub btnManualReset_Click(sender As Object, e As EventArgs) Handles btnManualReset.Click
        Dim fIsReady As Boolean = True

        If MyStore.ToshibaTec.Wage.WageData IsNot Nothing Then
            If MyStore.ToshibaTec.Wage.HasWageData Then
                fIsReady = False
                If MyConverter.Messenger.Message(502510).Show() = MsgBoxResult.Yes Then
                    MyStore.ToshibaTec.Wage.ClearForManualInput()
                    If Tools.DataGridViewColumnExists(Me.DataGridview1, "ControlSum") Then Me.DataGridview1.Columns("ControlSum").Visible = False
                End If
            End If
        End If
        If fIsReady Then MyConverter.Messenger.Message(502511).Show()
    End Sub

    ''' <summary>
    ''' Uses the same focus hand-off as the export buttons, then passes the grid to the Tools export
    ''' routine. Any failure is reported through message 502469 with the exception's message and
    ''' stack trace.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        'Wie oben...
        Dim fIsReady As Boolean = True
        txtDummy.Visible = True
        txtDummy.Focus()
        If Not txtDummy.Focused Then
            fIsReady = False
        End If
        Me.DataGridview1.Focus()
        txtDummy.Visible = False
        If Not fIsReady Then Exit Sub

        Try
            Tools.DataGridViewToExcel(Me.DataGridview1, True)
        Catch ex As Exception
            MyConverter.Messenger.Message(502469).Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the summary data before printing, so the printout reflects the grid values as they
    ''' stand now.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        FitProtocolDocument()
        MyProtocolDocument.Print()
    End Sub

    ''' <summary>
    ''' Same refresh as for printing; the preview window takes this form's bounds.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        FitProtocolDocument()
        MyProtocolDocument.Size = Me.Bounds
        MyProtocolDocument.Preview()
    End Sub

    Private Sub btnPageSetup_Click(sender As Object, e As EventArgs) Handles btnPageSetup.Click
        MyProtocolDocument.PageSetup()
    End Sub

    ''' <summary>
    ''' Flips the visibility of each column whose DataPropertyName contains "Cost", such as the cost
    ''' center and cost unit columns added by the rebuild. Each column flips on its own, so a column
    ''' hidden by other means becomes visible again. The button is shown only for stores that have a
    ''' cost center.
    ''' </summary>
    Private Sub btnShowCostInfo_Click(sender As Object, e As EventArgs) Handles btnShowCostInfo.Click
        'Kostenstellen- / Kostenträgerspalten ein- bzw. ausblenden
        If Me.DataGridview1.DataSource IsNot Nothing AndAlso Me.DataGridview1.ColumnCount > 0 Then
            For Each c As DataGridViewColumn In Me.DataGridview1.Columns
                If c.DataPropertyName.Contains("Cost") Then
                    c.Visible = Not c.Visible
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the conversion protocol as a modal dialog and disposes it afterwards. DoWageBooking
    ''' also calls this handler when the user asks to see the protocol after a conversion.
    ''' </summary>
    Private Sub btnShowProtoCol_Click(sender As Object, e As EventArgs) Handles btnShowProtoCol.Click
        Dim newFrmStoreWageDataProtoCol As New frmStoreWageDataProtoCol
        newFrmStoreWageDataProtoCol.Converter = MyConverter
        newFrmStoreWageDataProtoCol.ShowDialog()
        newFrmStoreWageDataProtoCol.Dispose()
    End Sub

    ''' <summary>
    ''' Modal view of the stamp data with the shared converter. The form is closed and disposed as
    ''' soon as ShowDialog returns.
    ''' </summary>
    Private Sub btnShowWorkData_Click(sender As Object, e As EventArgs) Handles btnShowWorkData.Click
        Dim newfrmStore_P_File As New frmStore_P_File
        newfrmStore_P_File.Converter = MyConverter
        newfrmStore_P_File.ShowDialog()
        newfrmStore_P_File.Close()
        newfrmStore_P_File.Dispose()
    End Sub

    ''' <summary>
    ''' This button is shown only when the version comparison reports an older version. Filter is
    ''' called with zero numbers and an empty name, unlike the per-person calls made from the
    ''' context menu.
    ''' </summary>
    Private Sub btnShowPettyCash_Click(sender As Object, e As EventArgs) Handles btnShowPettyCash.Click
        Dim newfrmStore_PettyCash_File As New frmStore_A_File
        newfrmStore_PettyCash_File.Converter = MyConverter
        newfrmStore_PettyCash_File.Filter(0, 0, "")
        newfrmStore_PettyCash_File.ShowDialog()
        newfrmStore_PettyCash_File.Close()
        newfrmStore_PettyCash_File.Dispose()
    End Sub

    ''' <summary>
    ''' The drop-down replaces btnShowPettyCash when the version comparison reports the threshold or
    ''' newer. The Name of the clicked item picks the L or K dialog, each filtered like
    ''' btnShowPettyCash_Click and disposed after it closes.
    ''' </summary>
    Private Sub ToolStripDropDownButtonShowPettyCash_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStripDropDownButtonShowPettyCash.DropDownItemClicked

        Select Case e.ClickedItem.Name
            Case "Show_L_FileItem"
                Dim newfrmStore_PettyCash_L_File As New frmStore_L_File
                newfrmStore_PettyCash_L_File.Converter = MyConverter
                newfrmStore_PettyCash_L_File.Filter(0, 0, "")
                newfrmStore_PettyCash_L_File.ShowDialog()
                newfrmStore_PettyCash_L_File.Close()
                newfrmStore_PettyCash_L_File.Dispose()
            Case "Show_K_FileItem"
                Dim newfrmStore_PettyCash_K_File As New frmStore_K_File
                newfrmStore_PettyCash_K_File.Converter = MyConverter
                newfrmStore_PettyCash_K_File.Filter(0, 0, "")
                newfrmStore_PettyCash_K_File.ShowDialog()
                newfrmStore_PettyCash_K_File.Close()
                newfrmStore_PettyCash_K_File.Dispose()
        End Select

    End Sub

    ''' <summary>
    ''' Modal master-data view without a person filter, disposed after it closes.
    ''' </summary>
    Private Sub btnShowMasterData_Click(sender As Object, e As EventArgs) Handles btnShowMasterData.Click
        Dim newfrmStore_N_File As New frmStore_N_File
        newfrmStore_N_File.Converter = MyConverter
        newfrmStore_N_File.ShowDialog()
        newfrmStore_N_File.Close()
        newfrmStore_N_File.Dispose()
    End Sub

    ''' <summary>
    ''' Any change of store properties rebuilds the grid by running the Shown handler with no
    ''' sender; that handler skips the rebuild while the converter is saving or the form is closing.
    ''' </summary>
    Private Sub MyStore_StorePropertiesChanged(StorStoreNo As Integer) Handles MyStore.StorePropertiesChanged
        frmStoreWageData_Shown(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the context menu anew on every click, so a left click only closes and empties it. For
    ''' a right click on a data row, a row without a store number gets a single notice item that has
    ''' no Name, which ItemClicked ignores. Other rows get named items for stamp data and master
    ''' data, a low-wage item when that check is on and the row is flagged, and one or two cash
    ''' items depending on the version comparison.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) _
                                             Handles DataGridview1.CellMouseClick
        Me.MyGridContextMenue.Close()
        Me.MyGridContextMenue.Items.Clear()
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            Me.DataGridview1.SuspendLayout()
            ' Convert.ToString turns DBNull into an empty string, so both null and blank numbers
            ' count as manually created, while a stored 0 becomes "0" and does not.
            If Convert.ToString(Me.DataGridview1.Rows(e.RowIndex).Cells("PersNoImport").Value).Trim.Length = 0 Then
                'Eintrag wurde manuell erstellt und hat keine Stempeldaten
                Me.MyGridContextMenue.Items.Add("Die Lohnbuchung wurde manuell erstellt. Keine Stempeldaten verfügbar!")
            Else
                Dim CoworkerName As String = Me.DataGridview1.Rows(e.RowIndex).Cells("Name").Value.ToString()
                Me.GridContextMenuOpenRow = e.RowIndex

                Me.MyGridContextMenue.Items.Add("Stempeldaten " & CoworkerName).Name = "P-File"
                Me.MyGridContextMenue.Items.Add("Stammdaten " & CoworkerName).Name = "N-File"

                'Für Beschäftigte mit geringfügigem Arbeitslohn die Beschäftigungsinfos bereitstellen:
                If MyConverter.GeneralProperties.CheckLowWageWorkers Then
                    If Convert.ToBoolean(Me.DataGridview1.Rows(e.RowIndex).Cells("IsLowWageWorker").Value) Then
                        Me.MyGridContextMenue.Items.Add("Abrechnungsinformationen geringfg. Besch.: " & CoworkerName).Name = "LowWageWorkerInfo"
                    End If
                End If

                ' A result of -1 adds the single older cash item, and 0 or more adds the two newer
                ' ones, matching the toolbar choice made in the Shown handler. Any other negative
                ' result adds no cash item.
                Dim ResVal As Integer = Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1")
                If ResVal = -1 Then  'Versionsinfo kleiner als 2.8.1
                    Me.MyGridContextMenue.Items.Add("PettyCash " & CoworkerName).Name = "A-File"
                ElseIf ResVal >= 0 Then
                    'Versionsinfo größer oder gleich 2.8.1
                    Me.MyGridContextMenue.Items.Add("Einnahmen/Ausgaben (PettyCash) " & CoworkerName).Name = "L-File"
                    Me.MyGridContextMenue.Items.Add("Kassiererdaten (PettyCash)" & CoworkerName).Name = "K-File"
                End If

                Me.MyGridContextMenue.Show()
            End If
            Me.DataGridview1.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Stops the user from leaving the current row while IsRowValid reports an error number. The
    ''' new-row placeholder is exempt, and so is any row while the converter saves. IsRowValid looks
    ''' at the grid's CurrentRow, which during this event is still the row being left.
    ''' </summary>
    Private Sub DataGridView1_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) _
                                            Handles DataGridview1.RowValidating
        e.Cancel = False
        If Not IsSaving Then
            If (Not Me.DataGridview1.CurrentRow.IsNewRow) AndAlso IsRowValid() > 0 Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Colours each row after it is painted. A row whose hidden NeedsRework cell is true gets
    ''' MyConverter.GridMarkupColor, and every other row gets the grid's default row colour, so the
    ''' colour follows the flag when it changes. Any exception, such as a conversion failure on the
    ''' flag, leaves the row as it is.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) _
                                                      Handles DataGridview1.RowPostPaint
        Try
            Me.DataGridview1.SuspendLayout()
            Dim row As DataGridViewRow = Me.DataGridview1.Rows(e.RowIndex)
            If Convert.ToBoolean(row.Cells("NeedsRework").Value) Then
                row.DefaultCellStyle.BackColor = MyConverter.GridMarkupColor
            Else
                row.DefaultCellStyle.BackColor = Me.DataGridview1.RowsDefaultCellStyle.BackColor
            End If
            Me.DataGridview1.ResumeLayout()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ControlSum has no DataPropertyName, so its values live only in the grid cells and do not
    ''' move with the bound rows when a sort rearranges them. Every row's sum is therefore computed
    ''' again after each sort.
    ''' </summary>
    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridview1.Sorted
        Dim r As DataGridViewRow
        For Each r In DataGridview1.Rows
            SetRowControlSum(r.Index)
        Next
    End Sub

    ''' <summary>
    ''' Marks the form as closing so that a late Shown call does not rebuild the grid. It then
    ''' accepts all pending changes on the wage table: added and edited rows become unchanged and
    ''' deleted rows are removed, so later checks of row state no longer see the manual edits as
    ''' changes.
    ''' </summary>
    Private Sub frmStoreWageData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FormIsClosing = True
        'Änderungen aufgrund der manuellen Eingaben übernehmen:
        If MyStore.ToshibaTec.Wage.WageData IsNot Nothing Then
            MyStore.ToshibaTec.Wage.WageData.Table.AcceptChanges()
        End If
        GridNameTextToolTip.Dispose()
    End Sub

    ''' <summary>
    ''' These form-level handlers, together with the grid's scroll and width handlers, hide the name
    ''' tooltip. It sits at fixed form coordinates derived from a cell rectangle and would point at
    ''' the wrong place once the layout moves.
    ''' </summary>
    Private Sub frmStoreWageData_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        GridNameTextToolTip.Hide(Me)
    End Sub

    Private Sub frmStoreWageData_RegionChanged(sender As Object, e As EventArgs) Handles Me.RegionChanged
        GridNameTextToolTip.Hide(Me)
    End Sub

    Private Sub frmStoreWageData_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        GridNameTextToolTip.Hide(Me)
    End Sub

    Private Sub frmStoreWageData_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        GridNameTextToolTip.Hide(Me)
    End Sub

    ''' <summary>
    ''' Central rebuild, run on first display, after StorePropertiesChanged and after a successful
    ''' conversion; it does nothing while IsSaving or FormIsClosing is set. It refreshes MyStore and
    ''' the header and clears the grid. When wage data exist, it binds WageData, adds the fixed
    ''' columns and then one column per template mapping, computes the control sums and sizes the
    ''' grid. Finally it asks once per form instance whether wage data should be created, and gives
    ''' the grid the focus on the first run only.
    ''' </summary>
    Private Sub frmStoreWageData_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Keine Anzeige wenn gerade ein Speicherprozess läuft und FormIsClosing
        If IsSaving = False And FormIsClosing = False Then

            If GridNameTextToolTip Is Nothing Then
                GridNameTextToolTip = New ToolTip(CType(Me, System.ComponentModel.IContainer))
            End If
            ' Taken from the converter on every run, so a store or data set that has changed is
            ' picked up.
            MyStore = MyConverter.Store
            Me.Text = "Lohnbuchungen Store " & MyStore.StoreNo.ToString
            ShowHeaderInfo()
            ToolStripProgressBar1.Style = Windows.Forms.ProgressBarStyle.Continuous
            'Data-Grid laden
            With Me.DataGridview1
                ' AutoGenerateColumns must be False before DataSource is set again, or the grid
                ' would add a column for every table field. Clearing the columns means every
                ' column is recreated from the current mappings on each run.
                .AutoGenerateColumns = False
                .DataSource = Nothing
                'Spalten entfernen
                .Columns.Clear()
                'Datensätze pro Eingabe auf einen festlegen
                .MultiSelect = False
                'CellToolTips ausschalten, um automatisch angezeigte Cell-Tooltips beim Maus-Über zu verhindern
                .ShowCellToolTips = False
            End With
            ' WageData may be Nothing before any conversion; the exception this raises is caught
            ' and treated as no data, which leaves the grid empty.
            Dim fHasData As Boolean = False
            Try
                If MyStore.ToshibaTec.Wage.WageData.Count > 0 Then fHasData = True
            Catch ex As Exception
            End Try
            ' Both cash buttons start hidden, and at most one is made visible depending on the
            ' version comparison, so the two never appear together.
            Me.btnShowPettyCash.Visible = False
            Me.ToolStripDropDownButtonShowPettyCash.Visible = False
            Dim ResVal As Integer = Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1")
            If ResVal = -1 Then  'Versionsinfo kleiner als 2.8.1
                Me.btnShowPettyCash.Visible = True
            ElseIf ResVal >= 0 Then
                'Versionsinfo größer oder gleich 2.8.1
                Me.ToolStripDropDownButtonShowPettyCash.Visible = True
            End If

            Me.btnShowCostInfo.Visible = False
            If MyStore.HasCostCenter Then
                Me.btnShowCostInfo.Visible = True
            End If
            Me.ToolStrip1.Refresh()
            If fHasData Then
                'DataGrid erstellen, bzw. aktualisieren
                Me.DataGridview1.AutoGenerateColumns = False

                ' Columns are added after the data source is bound; each column's DataPropertyName
                ' links it to the table field of the same name.
                Me.DataGridview1.RowTemplate.MinimumHeight = 25
                'DataSource setzen
                Me.DataGridview1.DataSource = MyStore.ToshibaTec.Wage.WageData
                ' One bold font instance is shared by the header cells of the sum column, the date
                ' column and the template columns.
                Dim BoldFont As New Font(Me.DataGridview1.Font, FontStyle.Bold)

                Dim HasDateColumn As Boolean = MyStore.ToshibaTec.Wage.WageDataHasDateColumn

                'Persno Store:
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "PersNoImport") Then
                    ' The store-side personnel number is added read-only and hidden. A blank or 0
                    ' here is how the context menu, the name tooltip and the absence check
                    ' recognise a manually created row.
                    Dim PersNoImportColumn As New DataGridViewTextBoxColumn With {.Name = "PersNoImport", .HeaderText = "Pers. Nr." & vbCrLf & "Store", .DataPropertyName = "PersNoImport"}
                    With PersNoImportColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MinimumWidth = 100
                        .ReadOnly = True
                        .Visible = False
                        ' The identifying and flag columns are frozen so they stay in view while
                        ' the template columns scroll horizontally.
                        .Frozen = True
                    End With
                    Me.DataGridview1.Columns.Add(PersNoImportColumn)
                End If

                'AlternateMandateNo:
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "AlternateMandateNo") Then
                    ' The header wording depends on the wage system. Any WageSystem string that is
                    ' not listed throws an ApplicationException, which aborts the rebuild.
                    Dim AlternateMandateNoColumn As New DataGridViewTextBoxColumn
                    With AlternateMandateNoColumn
                        .Name = "AlternateMandateNo"
                        Select Case MyConverter.WageSystem
                            Case "Datev Lohn & Gehalt", "Datev Lodas", "Sage Office Line"
                                .HeaderText = "Abweichende" & vbCrLf & "Mandanten-Nr."
                            Case "SBS-Windows-Lohn", "Addison"
                                .HeaderText = "Abweichende" & vbCrLf & "Firmen-Nr."
                            Case Else
                                Throw New ApplicationException("Nicht unterstütztes Lohnsystem: " & MyConverter.WageSystem.ToString)
                        End Select

                        .DataPropertyName = "AlternateMandateNo"
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Visible = False
                        .Frozen = True
                    End With
                    Me.DataGridview1.Columns.Add(AlternateMandateNoColumn)
                End If

                'Person-ID Lohnsystem:
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "PersNoExport") Then
                    ' IsCellValid checks this number against the wage system's number range, and
                    ' btnInsertRow opens this cell for a new booking.
                    Dim PersNoExportColumn As New DataGridViewTextBoxColumn With {.Name = "PersNoExport", .HeaderText = "Pers. Nr." & vbCrLf & "Lohn", .DataPropertyName = "PersNoExport"}
                    With PersNoExportColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MinimumWidth = 100
                        .Frozen = True
                    End With
                    Me.DataGridview1.Columns.Add(PersNoExportColumn)
                End If

                'Name:
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "Name") Then
                    Dim NameColumn As New DataGridViewTextBoxColumn With {.Name = "Name", .HeaderText = "Name", .DataPropertyName = "Name"}
                    With NameColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .MinimumWidth = 100
                        .Frozen = True
                    End With
                    Me.DataGridview1.Columns.Add(NameColumn)
                End If

                'Letzter Anwesenheitstag:
                If HasDateColumn = True AndAlso MyConverter.WageSystem = "Sage Office Line" Then
                    Dim LastWorkingDayColumn As New DataGridViewTextBoxColumn With {.Name = "LastWorkingDay", .HeaderText = "Letzter" & vbCrLf & "Anwesenheitstag", .DataPropertyName = "LastWorkingDay"}
                    With LastWorkingDayColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .DefaultCellStyle.Format = "dd.MM.yyyy"
                        .MinimumWidth = 100
                        .Frozen = True
                    End With
                    Me.DataGridview1.Columns.Add(LastWorkingDayColumn)
                End If

                ' Wrapping lets long remarks produce taller rows once AutoResizeRows runs at the
                ' end of the rebuild.
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "Remarks") Then
                    Dim RemarksColumn As New DataGridViewTextBoxColumn With {.Name = "Remarks", .HeaderText = "Bemerkungen", .DataPropertyName = "Remarks"}
                    With RemarksColumn
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        .MinimumWidth = 100
                        .Frozen = True
                    End With
                    Me.DataGridview1.Columns.Add(RemarksColumn)
                End If

                'Kontrollsummen-Spalte:
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "ControlSum") Then
                    ' Unbound column whose cells SetRowControlSum fills; its index is kept in
                    ' GridControlSumID so the sum can be written by index.
                    Dim ControlSumColumn As New DataGridViewTextBoxColumn With {.Name = "ControlSum", .HeaderText = "Kontrollsumme" & vbCrLf & "12.6" & vbCrLf & "Total Std."}
                    With ControlSumColumn
                        .HeaderCell.ToolTipText = "Summe aller Lohnwerte, die Stunden ausweisen."
                        .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .ValueType = GetType(Double)
                        .DefaultCellStyle.Format = "0.00"
                        .ReadOnly = True
                        .MinimumWidth = 120
                        .Frozen = True
                    End With
                    ControlSumColumn.HeaderCell.Style.Font = BoldFont
                    Me.DataGridview1.Columns.Add(ControlSumColumn)
                    GridControlSumID = ControlSumColumn.Index
                End If

                ' Spalte IsLowWageWorker
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "IsLowWageWorker") Then
                    ' IsLowWageWorker and NeedsRework are hidden columns kept only so their values
                    ' can be read per row, by the context menu and by RowPostPaint.
                    Dim IsLowWageWorkerColumn As New DataGridViewCheckBoxColumn
                    IsLowWageWorkerColumn.Name = "IsLowWageWorker"
                    IsLowWageWorkerColumn.HeaderText = "IsLowWageWorker"
                    IsLowWageWorkerColumn.DataPropertyName = "IsLowWageWorker"
                    IsLowWageWorkerColumn.Visible = False
                    IsLowWageWorkerColumn.Frozen = True
                    Me.DataGridview1.Columns.Add(IsLowWageWorkerColumn)
                End If

                'NeedsRework-Spalte:
                If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "NeedsRework") Then
                    Dim NeedsReworkColumn As New DataGridViewCheckBoxColumn
                    NeedsReworkColumn.Name = "NeedsRework"
                    NeedsReworkColumn.HeaderText = "NeedsRework"
                    NeedsReworkColumn.DataPropertyName = "NeedsRework"
                    NeedsReworkColumn.Visible = False
                    NeedsReworkColumn.Frozen = True
                    Me.DataGridview1.Columns.Add(NeedsReworkColumn)
                    ' Becomes the Delete boundary unless a date column is added after it.
                    LastFixGridColumnIndex = NeedsReworkColumn.Index
                End If

                'Datum- Spalte
                If MyStore.ToshibaTec.Wage.WageDataHasDateColumn Then
                    If Not Tools.DataGridViewColumnExists(Me.DataGridview1, "Date") Then
                        Dim DateColumn As New DataGridViewTextBoxColumn With {.Name = "Date", .HeaderText = "Datum", .DataPropertyName = "Date"}
                        With DateColumn
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .ValueType = GetType(DateTime)
                            .DefaultCellStyle.Format = "dd.MM.yy"
                            .MinimumWidth = 70
                            .Frozen = True
                        End With
                        DateColumn.HeaderCell.Style.Font = BoldFont
                        Me.DataGridview1.Columns.Add(DateColumn)
                        LastFixGridColumnIndex = DateColumn.Index
                        GridDateColID = DateColumn.Index
                    End If
                End If
                ' In manual mode the control sum is hidden, the same as after btnManualReset.
                If Tools.DataGridViewColumnExists(Me.DataGridview1, "ControlSum") AndAlso MyStore.ToshibaTec.Wage.WageProperties.IsInManualMode Then
                    Me.DataGridview1.Columns("ControlSum").Visible = False
                End If

                ' Absence-time column names are collected anew on every run for IsCellValid and
                ' IsRowValid, which restrict the values of those columns.
                Me.MyAbsenceTimeColumnNames.Clear()
                ' Adds one column per template mapping, in mapping order. The header starts with
                ' the template's BSNo and LANo joined by a slash, or with whichever of the two
                ' exists: BSNo "12" and LANo 300 give "12/300", and LANo 300 alone gives "300". A
                ' wage-system label and the template's ShowAs text follow on further lines.
                ' Main-factor and second-factor columns become two-decimal numeric columns, cost
                ' columns unformatted numeric ones, and special-export columns check boxes.
                For Each TempRowView As DataRowView In MyStore.ToshibaTec.Wage.WageDataTemplateColumnMappings
                    Dim TempRow As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(TempRowView.Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                    Dim WageTemplateRow As NorroDex.tabStoreWageTemplatesRow = MyStore.ToshibaTec.Wage.GetWageTemplate(TempRow.WageTemplateID)
                    If WageTemplateRow.IsAbsenceTime Then
                        Me.MyAbsenceTimeColumnNames.Add(TempRow.ColumnName)
                    End If
                    If WageTemplateRow IsNot Nothing Then
                        Dim BSNoIDToDisplay As String = ""
                        If WageTemplateRow.BSNo.Length > 0 Then BSNoIDToDisplay = WageTemplateRow.BSNo.Trim
                        If WageTemplateRow.LANo.ToString.Trim.Length > 0 Then
                            If BSNoIDToDisplay.Length = 0 Then
                                BSNoIDToDisplay = WageTemplateRow.LANo.ToString.Trim
                            Else
                                BSNoIDToDisplay &= "/" & WageTemplateRow.LANo.ToString.Trim
                            End If
                        End If

                        ' Only factor columns get extra header lines here; an unlisted wage system
                        ' stops the rebuild with an ApplicationException.
                        Select Case MyConverter.WageSystem
                            Case "Datev Lodas", "Datev Lohn & Gehalt"
                                If TempRow.IsMainFactorColumn Then BSNoIDToDisplay &= vbCrLf & "EGW" & vbCrLf & vbCrLf & WageTemplateRow.ShowAs.Trim
                                If TempRow.IsSecondFactorColumn Then BSNoIDToDisplay &= vbCrLf & "ALF" & vbCrLf & vbCrLf & WageTemplateRow.ShowAs.Trim
                            Case "SBS-Windows-Lohn"
                                If TempRow.IsMainFactorColumn Then BSNoIDToDisplay &= vbCrLf & "Faktor A" & vbCrLf & vbCrLf & WageTemplateRow.ShowAs.Trim
                                If TempRow.IsSecondFactorColumn Then BSNoIDToDisplay &= vbCrLf & "Faktor B" & vbCrLf & vbCrLf & WageTemplateRow.ShowAs.Trim
                            Case "Addison"
                                If TempRow.IsMainFactorColumn Then BSNoIDToDisplay &= vbCrLf & WageTemplateRow.ShowAs.Trim
                                If TempRow.IsSecondFactorColumn Then BSNoIDToDisplay &= vbCrLf & "Lohnsatz" & vbCrLf & vbCrLf & WageTemplateRow.ShowAs.Trim
                            Case "Sage Office Line"
                                If TempRow.IsMainFactorColumn Then BSNoIDToDisplay &= vbCrLf & WageTemplateRow.ShowAs.Trim
                                If TempRow.IsSecondFactorColumn Then BSNoIDToDisplay &= vbCrLf & "Betrag" & vbCrLf & vbCrLf & WageTemplateRow.ShowAs.Trim
                            Case Else
                                Throw New ApplicationException("Nicht unterstütztes Lohnsystem! " & MyConverter.WageSystem.ToString)
                        End Select
                        ' A mapping whose column already exists is skipped, so a second mapping
                        ' with the same ColumnName adds nothing.
                        If Not Tools.DataGridViewColumnExists(Me.DataGridview1, TempRow.ColumnName) Then

                            If TempRow.IsMainFactorColumn _
                            OrElse TempRow.IsSecondFactorColumn Then
                                ' NullValue "" shows database nulls as blank, in line with
                                ' CellFormatting, which blanks zeros; CellParsing turns blank
                                ' input back into 0.
                                Dim FactorColumn As New DataGridViewTextBoxColumn With {.Name = TempRow.ColumnName, .HeaderText = BSNoIDToDisplay, .DataPropertyName = TempRow.ColumnName}
                                With FactorColumn
                                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                    .ValueType = GetType(Double)
                                    .DefaultCellStyle.NullValue = ""
                                    .DefaultCellStyle.Format = "0.00"
                                    .MinimumWidth = 100
                                End With
                                Me.DataGridview1.Columns.Add(FactorColumn)
                                FactorColumn.HeaderCell.Style.Font = BoldFont
                            End If
                            ' Cost captions are appended after any factor lines built above, so a
                            ' mapping marked both ways gets both sets of lines.
                            If TempRow.IsCostCenterColumn Then
                                BSNoIDToDisplay &= vbCrLf & "Kosten-" & vbCrLf & "Stelle" & vbCrLf & WageTemplateRow.ShowAs
                                Dim CostCenterColumn As New DataGridViewTextBoxColumn With {.Name = TempRow.ColumnName, .HeaderText = BSNoIDToDisplay, .DataPropertyName = TempRow.ColumnName}
                                With CostCenterColumn
                                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                    .ValueType = GetType(Double)
                                    .DefaultCellStyle.NullValue = ""
                                    .MinimumWidth = 70
                                End With
                                Me.DataGridview1.Columns.Add(CostCenterColumn)
                                CostCenterColumn.HeaderCell.Style.Font = BoldFont
                            End If
                            If TempRow.IsCostUnitColumn Then
                                BSNoIDToDisplay &= vbCrLf & "Kosten-" & vbCrLf & "träger" & vbCrLf & WageTemplateRow.ShowAs
                                Dim CostUnitColumn As New DataGridViewTextBoxColumn With {.Name = TempRow.ColumnName, .HeaderText = BSNoIDToDisplay, .DataPropertyName = TempRow.ColumnName}
                                With CostUnitColumn
                                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                    .ValueType = GetType(Double)
                                    .DefaultCellStyle.NullValue = ""
                                    .MinimumWidth = 70
                                End With
                                Me.DataGridview1.Columns.Add(CostUnitColumn)
                                CostUnitColumn.HeaderCell.Style.Font = BoldFont
                            End If
                            ' HasSpecialWageExportValues scans columns whose DataPropertyName
                            ' contains "Special" for ticked values.
                            If TempRow.IsSpecialWageExportColumn Then
                                BSNoIDToDisplay &= vbCrLf & "Export" & vbCrLf & "im" & vbCrLf & "Folgemonat" & vbCrLf & WageTemplateRow.ShowAs
                                Dim SpecialExportColumn As New DataGridViewCheckBoxColumn With {.Name = TempRow.ColumnName, .HeaderText = BSNoIDToDisplay, .DataPropertyName = TempRow.ColumnName}
                                With SpecialExportColumn
                                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                                    .MinimumWidth = 100
                                End With
                                Me.DataGridview1.Columns.Add(SpecialExportColumn)
                                SpecialExportColumn.HeaderCell.Style.Font = BoldFont
                            End If
                        End If   'If Not DataGridViewColumnExists(Me.DataGridview1,TempRow.ColumnName) Then
                    End If  'If WageTemplateRow IsNot Nothing Then
                Next

                ' The sum column indices can only be fetched once all template columns exist,
                ' because GetGridControlSumColumns looks them up by name. Every row then gets its
                ' control sum.
                GridControlSumColumns = GetGridControlSumColumns()
                For Each r As DataGridViewRow In Me.DataGridview1.Rows
                    SetRowControlSum(r.Index)
                Next
                ' PersNoImport starts hidden after each rebuild, whatever state
                ' MyHiddenColumnsToggle is in.
                Me.DataGridview1.Columns("PersNoImport").Visible = False
                Me.MyAlternateMandateNoColCanChangeVisibility = True
                ' If any row carries an AlternateMandateNo above 0, the column is shown and locked
                ' against the toggle button; otherwise the toggle may show and hide it. The scan
                ' stops at the first such row.
                For Each TempRowView As DataRowView In Me.MyStore.ToshibaTec.Wage.WageData
                    If Convert.ToInt32(TempRowView.Row("AlternateMandateNo")) > 0 Then
                        Me.DataGridview1.Columns("AlternateMandateNo").Visible = True
                        MyAlternateMandateNoColCanChangeVisibility = False
                        Exit For
                    End If
                Next
                ' Sizing runs last so that multi-line headers and wrapped remarks are measured
                ' with their final content.
                Me.DataGridview1.AutoResizeColumns()
                Me.DataGridview1.AutoResizeRows()
            End If

            ' The flag is cleared before asking, so the offer appears at most once even though
            ' later rebuilds run this handler again. Declining 502705 ends the handler before the
            ' focus step, and existing wage data skip the question.
            If Me.fAskForReload Then
                Me.fAskForReload = False
                'Prüfen, ob Personenstammdaten mit Bemerkungen vorliegen:
                If MyStore.ToshibaTec.Wage.HasMasterDataWithRemarks Then
                    If MyConverter.Messenger.Message(502705).Show() <> MsgBoxResult.Yes Then Exit Sub
                End If
                If Not MyStore.ToshibaTec.Wage.HasWageData Then
                    Dim fRetVal As MsgBoxResult = MsgBoxResult.No
                    fRetVal = MyConverter.Messenger.Message(191).Show(MyStore.CurrentPeriodText)
                    ' DoWageBooking runs this handler again from inside; the flag is already
                    ' False, so the nested run does not ask a second time.
                    If fRetVal = MsgBoxResult.Yes Then DoWageBooking()
                End If
            End If

            ' On the first completed run only, the grid gets the focus and cell tooltips are
            ' turned back on; ShowNameColumnTooltip switches them off again whenever the mouse is
            ' over a valid cell.
            If Me.fShown = False Then
                'Fokus ins Grid setzen:
                Me.fShown = True
                Me.DataGridview1.Focus()
                Me.DataGridview1.ShowCellToolTips = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Normalises a cell after editing. Typing "monat" in the date column stores the default
    ''' DateTime's text, which the grid parses back into the month-row marker. In a template value
    ''' column, an emptied cell becomes "0". The mapping lookup filters on the upper-cased column
    ''' name and so relies on the table comparing strings without regard to case, which is the
    ''' DataTable default.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) _
                                          Handles DataGridview1.CellEndEdit
        If IsSaving Then Exit Sub
        Dim fColname As String = ""
        Try
            fColname = Me.DataGridview1.Columns(e.ColumnIndex).Name.ToUpper
        Catch ex As Exception
        End Try
        Dim dt As DateTime
        Try
            If fColname = "DATE" Then
                'Eingabe "Monat" durch das leere Datum ersetzen:
                If Me.DataGridview1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim.ToUpper = "MONAT" Then
                    Me.DataGridview1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dt.ToString
                End If
            Else
                Dim StoreTemplates As New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" & MyStore.StoreID.ToString.Trim & " AND ColumnName='" & fColname & "'",
                                     "", DataViewRowState.CurrentRows)
                If StoreTemplates.Count > 0 AndAlso Me.DataGridview1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim.Length = 0 Then
                    Me.DataGridview1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "0"
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only edited cells are checked. IsCellValid validates the grid's CurrentCell, which is the
    ''' cell being left, and shows its own messages when the form is visible.
    ''' </summary>
    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) _
                                             Handles DataGridview1.CellValidating
        e.Cancel = False
        If IsSaving Then Exit Sub
        If Me.DataGridview1.IsCurrentCellDirty AndAlso IsCellValid(Me.DataGridview1.CurrentCell) > 0 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' After a cell is committed, the row's control sum is updated. When PersNoExport has just been
    ''' entered and the row has no name yet, the name is copied from another row with the same
    ''' PersNoExport, and with several matches the last one in grid order wins. Entering 1234 in a
    ''' new booking, for example, fills Name from an existing row for 1234.
    ''' </summary>
    Private Sub DataGridView1_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridview1.CellValidated
        If IsSaving Then Exit Sub
        If Not Me.DataGridview1.CurrentRow.IsNewRow Then
            If Me.DataGridview1.Visible Then
                SetRowControlSum(Me.DataGridview1.CurrentRow.Index)
                If Me.DataGridview1.Columns(e.ColumnIndex).Name.ToUpper = "PERSNOEXPORT" AndAlso Me.DataGridview1.CurrentRow.Cells("Name").Value.ToString.Trim.Length = 0 Then
                    'Personalnamen in Spalte Name ergänzen:
                    For Each r As DataGridViewRow In Me.DataGridview1.Rows
                        If Not r.Index = e.RowIndex And Not r.IsNewRow Then
                            If r.Cells("PersNoExport").Value.ToString = Me.DataGridview1.CurrentRow.Cells("PersNoExport").Value.ToString Then
                                Me.DataGridview1.CurrentRow.Cells("Name").Value = r.Cells("Name").Value
                            End If
                        End If
                    Next
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid's default error dialog for conversion failures; bad input
    ''' is left to the validating handlers and their messages.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridview1.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Reverse of CellFormatting: "monat" in a DateTime cell becomes the default DateTime, and
    ''' empty input in PersNoImport, AlternateMandateNo or any Double column becomes 0. Setting
    ''' ParsingApplied makes the grid take e.Value as given instead of running its own conversion,
    ''' which would fail on these inputs.
    ''' </summary>
    Private Sub DataGridView1_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) _
                                                            Handles DataGridview1.CellParsing
        If IsSaving Then Exit Sub
        Dim dt As DateTime
        If e.DesiredType Is GetType(DateTime) Then
            If e.Value.ToString.ToUpper = "MONAT" Then
                e.Value = dt
                e.ParsingApplied = True
            End If
        End If

        If Me.DataGridview1.Columns(e.ColumnIndex).Name.ToUpper = "PERSNOIMPORT" Then
            If e.Value.ToString.Length = 0 Then
                e.Value = 0
                e.ParsingApplied = True
            End If
        End If

        If Me.DataGridview1.Columns(e.ColumnIndex).Name.ToUpper = "ALTERNATEMANDATENO" Then
            If e.Value.ToString.Length = 0 Then
                e.Value = 0
                e.ParsingApplied = True
            End If
        End If

        If e.DesiredType Is GetType(Double) AndAlso e.Value.ToString.Length = 0 Then
            e.Value = 0
            e.ParsingApplied = True
        End If
    End Sub

    ''' <summary>
    ''' Display side of the blank and zero convention. In the date column the default DateTime
    ''' appears as "Monat". In PersNoImport and AlternateMandateNo a 0 appears blank, and in every
    ''' other column except the three text columns any value that parses as 0 also appears blank.
    ''' The validators read EditedFormattedValue and therefore see these display strings, so a cell
    ''' holding 0 hours reads as "" and counts as empty.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) _
                                             Handles DataGridview1.CellFormatting
        e.FormattingApplied = False
        If IsSaving Then Exit Sub
        If e.Value Is Nothing Then Exit Sub
        Dim dt As DateTime
        Dim fColname As String = Me.DataGridview1.Columns(e.ColumnIndex).Name.ToUpper
        Select Case fColname
            Case ""
            Case "DATE"
                Dim pdat As DateTime
                If DateTime.TryParse(e.Value.ToString, pdat) Then
                    If pdat = dt Then
                        e.Value = "Monat"
                        e.FormattingApplied = True
                    End If
                End If
            Case "PERSNOIMPORT", "ALTERNATEMANDATENO"
                Dim pval As Int32 = 0
                If e.Value.Equals(DBNull.Value) Then Exit Sub
                If Int32.TryParse(e.Value.ToString, pval) AndAlso pval = 0 Then  'Case 0=Null
                    e.Value = ""
                    e.FormattingApplied = True
                End If
            Case "PERSNOEXPORT", "NAME", "REMARKS"      'Keine Formatierung zu erwarten
            Case Else

                Dim pval As Double
                If Double.TryParse(e.Value.ToString, pval) AndAlso pval = 0 Then
                    e.Value = ""
                    e.FormattingApplied = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Turning the wheel while a cell is in edit mode ends the edit first, so the usual parsing and
    ''' validation run before the view scrolls.
    ''' </summary>
    Private Sub DataGridView1_MouseWheel(sender As Object, e As MouseEventArgs) _
                                         Handles DataGridview1.MouseWheel
        If Me.DataGridview1.CurrentCell IsNot Nothing AndAlso Me.DataGridview1.CurrentCell.IsInEditMode Then Me.DataGridview1.EndEdit()
    End Sub

    ''' <summary>
    ''' Delete writes 0 into the current cell instead of clearing it, and only to the right of
    ''' LastFixGridColumnIndex. With the date column at index 9, for example, a cell in column 10 or
    ''' beyond becomes 0 and then shows blank, while names and personnel numbers on the left are
    ''' left alone.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridview1.KeyDown
        If e.KeyCode = Keys.Delete AndAlso Me.DataGridview1.CurrentCell IsNot Nothing Then
            If Me.DataGridview1.CurrentCell.ColumnIndex > LastFixGridColumnIndex Then
                Me.DataGridview1.CurrentCell.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the name and both personnel numbers from the row saved when the menu was built, then
    ''' opens the dialog named by the clicked item. The stamp and cash dialogs are filtered to that
    ''' person, and when Filter returns no positive count a message naming the person appears
    ''' instead of the dialog. The low-wage item first selects the coworker and shows its form only
    ''' when the selection succeeded and the returned info is not empty.
    ''' </summary>
    Private Sub MyGridContextMenue_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MyGridContextMenue.ItemClicked
        GridNameTextToolTip.Hide(Me)
        ' The notice on a manually created row has no name and no stored row.
        If String.IsNullOrEmpty(e.ClickedItem.Name) Then Exit Sub

        Dim CoworkerName As String = Me.DataGridview1.Rows(Me.GridContextMenuOpenRow).Cells("Name").Value.ToString()
        ' Rows that reach this point had a non-empty PersNoImport when the menu was built, since
        ' the notice item for other rows returns above.
        Dim fPersNoIMport As Integer = Convert.ToInt32(Me.DataGridview1.Rows(Me.GridContextMenuOpenRow).Cells("PersNoImport").Value)
        Dim fPersNoExport As Integer = Convert.ToInt32(Me.DataGridview1.Rows(Me.GridContextMenuOpenRow).Cells("PersNoExport").Value)
        Select Case e.ClickedItem.Name
            Case "P-File"
                Dim newfrmStore_P_File As New frmStore_P_File
                frmStore_P_File.Converter = MyConverter
                If frmStore_P_File.Filter(fPersNoIMport, fPersNoExport, CoworkerName) > 0 Then
                    frmStore_P_File.ShowDialog()
                Else
                    MyConverter.Messenger.Message(502570).Show(CoworkerName) 'Für die Person {0} wurden in den Stempeldaten keine Einträge gefunden!
                End If
                frmStore_P_File.Close()
                frmStore_P_File.Dispose()

            Case "N-File"
                Dim newfrmStore_N_File As New frmStore_N_File
                newfrmStore_N_File.Converter = MyConverter
                newfrmStore_N_File.Filter(fPersNoIMport, fPersNoExport, CoworkerName)
                newfrmStore_N_File.ShowDialog()
                newfrmStore_N_File.Close()
                newfrmStore_N_File.Dispose()

            Case "LowWageWorkerInfo"
                Dim fDoFormshow As Boolean = True
                Dim LocalLowWageWorkerInfo As Coworker.LowWageWorkerInfo = Nothing
                Try
                    MyStore.ToshibaTec.Wage.Coworker.SelectCoworker(fPersNoIMport, False)
                Catch ex As Exception
                    MyConverter.Messenger.Message(502571).Show(CoworkerName)       'Für die Person {0} wurden keine Informationen hinterlegt.
                    fDoFormshow = False
                End Try
                If fDoFormshow Then
                    LocalLowWageWorkerInfo = MyStore.ToshibaTec.Wage.Coworker.GetLowWageWorkerInfo()
                    If LocalLowWageWorkerInfo.IsEmpty Then
                        'Hier kommt nur ein leerer Datensatz. 
                        fDoFormshow = False
                        MyConverter.Messenger.Message(502571).Show(CoworkerName)    'Für die Person {0} wurden keine Informationen hinterlegt.
                    End If
                End If
                If fDoFormshow Then
                    Dim newfrmStoreLowWageWorkerInfo As New frmStoreLowWageWorkerInfo(MyConverter, fPersNoIMport, CoworkerName, LocalLowWageWorkerInfo)
                    newfrmStoreLowWageWorkerInfo.ShowDialog()
                    newfrmStoreLowWageWorkerInfo.Close()
                    newfrmStoreLowWageWorkerInfo.Dispose()
                End If

            Case "A-File"
                Dim newfrmStore_A_File As New frmStore_A_File
                newfrmStore_A_File.Converter = MyConverter
                If newfrmStore_A_File.Filter(fPersNoIMport, fPersNoExport, CoworkerName) > 0 Then newfrmStore_A_File.ShowDialog() Else MyConverter.Messenger.Message(502569).Show(CoworkerName)             'Für die Person {0} wurden keine Kassenbewegungen gefunden!
                newfrmStore_A_File.Close()
                newfrmStore_A_File.Dispose()
            Case "L-File"
                Dim newfrmStore_L_File As New frmStore_L_File
                newfrmStore_L_File.Converter = MyConverter
                If newfrmStore_L_File.Filter(fPersNoIMport, fPersNoExport, CoworkerName) > 0 Then newfrmStore_L_File.ShowDialog() Else MyConverter.Messenger.Message(502568).Show(CoworkerName)     'Für die Person {0} wurden keine Einnahmen und Ausgaben gefunden!
                newfrmStore_L_File.Close()
                newfrmStore_L_File.Dispose()
            Case "K-File"
                Dim newfrmStore_K_File As New frmStore_K_File
                newfrmStore_K_File.Converter = MyConverter
                If newfrmStore_K_File.Filter(fPersNoIMport, fPersNoExport, CoworkerName) > 0 Then newfrmStore_K_File.ShowDialog() Else MyConverter.Messenger.Message(502567).Show(CoworkerName)     'Für die Person {0} wurden keine Kassiererdaten gefunden!
                newfrmStore_K_File.Close()
                newfrmStore_K_File.Dispose()
            Case Else
        End Select

    End Sub

    Private Sub MyGridContextMenue_MouseLeave(sender As Object, e As EventArgs) Handles MyGridContextMenue.MouseLeave
    End Sub

    ''' <summary>
    ''' Every mouse move over the cells drives the custom name tooltip.
    ''' </summary>
    Private Sub DataGridView1_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) _
                                            Handles DataGridview1.CellMouseMove
        ShowNameColumnTooltip(e.RowIndex, e.ColumnIndex)
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) _
                                                 Handles DataGridview1.ColumnWidthChanged
        GridNameTextToolTip.Hide(Me)
    End Sub

    Private Sub DataGridView1_RowHeadersWidthChanged(sender As Object, e As EventArgs) _
                                                     Handles DataGridview1.RowHeadersWidthChanged
        GridNameTextToolTip.Hide(Me)
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) _
                                     Handles DataGridview1.Scroll
        GridNameTextToolTip.Hide(Me)
    End Sub

    ''' <summary>
    ''' Shows a tooltip with the name, both personnel numbers and the coworker's QuickInfo when the
    ''' pointer is over the Name cell of a data row whose PersNoImport is not 0 and whose
    ''' PersNoExport is not null. A pointer outside the cells, on the new row or over another column
    ''' hides it. The static LastTooltipRowIndex survives between calls and changes only when a
    ''' tooltip is shown, so the text is rebuilt only when the pointer reaches a different row.
    ''' </summary>
    Private Sub ShowNameColumnTooltip(RowIndex As Integer, ColumnIndex As Integer)
        Static LastTooltipRowIndex As Integer      'Zeile, für die der Tooltip zuletzt angezeigt wurde
        Dim fDataIsValid As Boolean = True       'Hilfsvariable
        Dim fHideTooltip As Boolean = False      'Hilfsvariable
        Dim c As DataGridViewCell

        Try
            ' Negative indices, such as header cells or the empty area, make this lookup throw;
            ' that case counts as leaving the cells and hides the tooltip.
            c = Me.DataGridview1.Rows(RowIndex).Cells(ColumnIndex)
        Catch ex As Exception
            fDataIsValid = False
            fHideTooltip = True
        End Try
        If fDataIsValid Then
            Me.DataGridview1.ShowCellToolTips = False
            If Me.DataGridview1.Rows(RowIndex).IsNewRow Then
                fDataIsValid = False
                fHideTooltip = True
            End If
        End If
        If fDataIsValid Then
            If Not Me.DataGridview1.Columns(ColumnIndex).Name = "Name" Then
                fDataIsValid = False
                fHideTooltip = True
            End If
        End If

        If fDataIsValid Then
            If Not Me.DataGridview1.Rows(RowIndex).Cells("PersNoImport").Value.Equals(DBNull.Value) Then
                If Convert.ToInt32(Me.DataGridview1.Rows(RowIndex).Cells("PersNoImport").Value) = 0 Then fDataIsValid = False
            End If
        End If

        If fDataIsValid Then
            If Me.DataGridview1.Rows(RowIndex).Cells("PersNoExport").Value.Equals(DBNull.Value) Then fDataIsValid = False
        End If

        If fDataIsValid Then
            If LastTooltipRowIndex = RowIndex Then fDataIsValid = False
        End If

        If fDataIsValid Then
            Me.GridNameTextToolTip.Hide(Me)
            Me.GridNameTextToolTip.UseAnimation = False
            Me.GridNameTextToolTip.InitialDelay = 0
            ' The cell rectangle is relative to the grid. Adding the heights of
            ' SplitContainer1.Panel1 and ToolStrip1 plus 4 pixels turns it into a point just below
            ' the cell in form coordinates, which assumes the grid sits under those two. With a
            ' panel height of 100, a cell at Y 40 with height 22 and a toolbar of 25, for example,
            ' Y becomes 191.
            Dim cre As Rectangle = Me.DataGridview1.GetCellDisplayRectangle(ColumnIndex, RowIndex, True)
            Dim p2Details As Point
            p2Details.X = cre.X
            p2Details.Y = Me.SplitContainer1.Panel1.Height + cre.Y + cre.Height + Me.ToolStrip1.Height + 4
            Me.GridNameTextToolTip.ToolTipTitle = Me.DataGridview1.Rows(RowIndex).Cells("Name").Value.ToString
            Dim CoName As String = ""
            CoName = "Pers.-Nr. Store: " & vbTab & Me.DataGridview1.Rows(RowIndex).Cells("PersNoImport").Value.ToString & vbCrLf _
                   & "Pers.-Nr. Lohn:  " & vbTab & Me.DataGridview1.Rows(RowIndex).Cells("PersNoExport").Value.ToString & vbCrLf _
                   & ""
            ' SelectCoworker makes this person the current one in the shared Coworker object
            ' before QuickInfo reads it; the low-wage menu item selects through the same object.
            Me.MyStore.ToshibaTec.Wage.Coworker.SelectCoworker(Convert.ToInt32(Me.DataGridview1.Rows(RowIndex).Cells("PersNoImport").Value), True)
            CoName &= vbCrLf & Me.MyStore.ToshibaTec.Wage.Coworker.QuickInfo()
            Me.GridNameTextToolTip.Show(CoName, Me, p2Details)
            LastTooltipRowIndex = RowIndex
        End If
        If fHideTooltip Then GridNameTextToolTip.Hide(Me)
    End Sub

    ''' <summary>
    ''' Fills the header labels from the import and export logs. A PeriodYear of 0 means no store
    ''' data have been imported, and an ExportDate equal to the default DateTime, which is what
    ''' Nothing compares as, means nothing has been exported yet. The booking count is appended only
    ''' to a file name of a single line. The ini file name and its caption are visible for one wage
    ''' system only.
    ''' </summary>
    Private Sub ShowHeaderInfo()
        Dim ilog As NorroDex.tabStoreToshibaTecImportLogRow = MyStore.ToshibaTec.DataProvider.ImportLog
        Dim ExportLogRow As NorroDex.tabStoreWageExportLogRow = MyStore.ToshibaTec.Wage.ExportLog
        If ilog.PeriodYear = 0 Then
            lblmportInfo.Text = "Keine Storedaten geladen."
            lblImportDate.Text = ""
        Else
            lblmportInfo.Text = MyStore.CurrentPeriodText
            lblImportDate.Text = Format(ilog.ImportDate, "G")
        End If
        If ExportLogRow.ExportDate = Nothing Then
            lblExportDate.Text = "Lohndaten wurden noch nicht exportiert."
            lblExportFileName.Text = ""
            lbliniFileName.Text = ""
        Else
            lblExportDate.Text = Format(ExportLogRow.ExportDate, "G")
            lblExportFileName.Text = ExportLogRow.ExportFileName
            If Not lblExportFileName.Text.Contains(vbCrLf) Then lblExportFileName.Text &= "  (" & ExportLogRow.ExportedValuesCount.ToString.Trim & " Lohnbuchungen) "
            lbliniFileName.Text = ExportLogRow.ExportIniFileName
        End If
        If MyConverter.WageSystem = "Datev Lohn & Gehalt" Then
            Me.lbliniFileName.Visible = True
            Me.lbliniCaption.Visible = True

        Else
            Me.lbliniFileName.Visible = False
            Me.lbliniCaption.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Converts the stamp data into wage bookings with the progress bar and, on success, reloads
    ''' MyStore and rebuilds the grid through the Shown handler. If the conversion wrote a protocol,
    ''' it then offers to open it. With wage data, the question depends on whether unbooked stamp
    ''' data remain (194 or 471); without wage data, message 245 asks. Refresh and DoEvents let the
    ''' form repaint before the long call.
    ''' </summary>
    Private Sub DoWageBooking()
        Me.ToolStripProgressBar1.Visible = True

        Me.ToolStripProgressBar1.Visible = False

        Me.Refresh()
        Application.DoEvents()
        If MyStore.ToshibaTec.Wage.Convert_P_FileData(True, Me.ToolStripProgressBar1) Then
            MyStore = MyConverter.Store
            Me.frmStoreWageData_Shown(Nothing, Nothing)

            If MyStore.ToshibaTec.Wage.HasWageData _
               And MyStore.ToshibaTec.Wage.P_FileDataConversionProtocol.Count > 0 Then
                Dim fMsgRet As MsgBoxResult = MsgBoxResult.Yes
                If MyStore.ToshibaTec.Wage.HasUnbooked_P_FileData Then
                    fMsgRet = MyConverter.Messenger.Message(194).Show(MyStore.CurrentPeriodText)
                Else
                    fMsgRet = MyConverter.Messenger.Message(471).Show(MyStore.CurrentPeriodText)
                End If
                If fMsgRet = MsgBoxResult.Yes Then btnShowProtoCol_Click(Nothing, Nothing)
            End If
            If MyStore.ToshibaTec.Wage.HasWageData = False And
                MyStore.ToshibaTec.Wage.P_FileDataConversionProtocol.Count > 0 Then
                If MyConverter.Messenger.Message(245).Show(MyStore.CurrentPeriodText) = MsgBoxResult.Yes Then
                    btnShowProtoCol_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the summary sheet handed to MyProtocolDocument: one text line per main-factor
    ''' mapping, holding the template's caption and the total of that column over all grid rows,
    ''' under a fixed heading line. The lines go into a one-column DataTable and are passed on
    ''' through a DataView together with a title block showing store number and period.
    ''' </summary>
    Private Sub FitProtocolDocument()
        'Protokolldokument anpassen

        Dim dgcText As String
        Dim dgcShowAs As String
        Dim dgcValue As String
        Dim ProtocolTextList As New List(Of String)
        Dim dgcValues As Decimal
        For Each TempRowView As DataRowView In MyStore.ToshibaTec.Wage.WageDataTemplateColumnMappings
            Dim TempRow As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(TempRowView.Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
            If TempRow.IsMainFactorColumn Then
                dgcText = ""
                Dim WageTemplateRow As NorroDex.tabStoreWageTemplatesRow = MyConverter.Store.ToshibaTec.Wage.GetWageTemplate(TempRow.WageTemplateID)
                dgcShowAs = WageTemplateRow.ShowAs
                dgcText = dgcShowAs
                ' For example, ShowAs "Normal" with BSNo "12" and LANo 300 gives "Normal
                ' (12/300):", and without a BSNo it gives "Normal (300):". The text is then padded
                ' with spaces to 50 characters so the totals start in the same column.
                Dim BSNO As String = WageTemplateRow.BSNo.Trim
                Dim LANo As String = WageTemplateRow.LANo.ToString.Trim

                If BSNO.Length > 0 Then
                    LANo = BSNO & "/" & LANo
                End If
                LANo = "(" & LANo & ")"

                dgcText &= " " & LANo
                'Text muss aufgefüllt sein, damit die Werte rechtsbündig stehen:
                dgcText &= ":" & Space(50 - dgcText.Length)

                dgcValues = 0
                ' Cells that are Nothing, null (empty text) or not numeric are skipped, so the
                ' new-row placeholder and blank cells add nothing to the total.
                For Each W As DataGridViewRow In Me.DataGridview1.Rows
                    Dim w_item As Object = W.Cells(TempRow.ColumnName).Value
                    If w_item IsNot Nothing Then
                        Dim dgcValuex As Decimal = 0
                        If Decimal.TryParse(w_item.ToString, dgcValuex) Then
                            dgcValues += dgcValuex
                        End If
                    End If
                Next

                ' Right-aligns the total in 10 characters: 163.5 formats to a six-character string
                ' and gets four leading spaces, so the totals line up under "Summe" in the
                ' heading.
                dgcValue = Format(dgcValues, "0.00")
                dgcValue = Space(10 - dgcValue.Length) & dgcValue
                dgcText &= dgcValue
                ProtocolTextList.Add(dgcText)
            End If
        Next


        Using ProtocolTable As New DataTable
            Dim protocolColumn As New DataColumn("Protocoltext", GetType(String))
            ProtocolTable.Columns.Add(protocolColumn)


            ProtocolTable.AcceptChanges()
            Me.MyProtocolDocument.Title = "Summenblatt Lohnbuchungen Store " & MyStore.StoreNo.ToString _
                                                       & ", Abrechnungszeitraum " & MyStore.CurrentPeriodText
            Dim pText As String = "Lohnart / Lohnart-Nr                                    Summe" & vbCrLf _
                                & "-------------------------------------------------------------"
            Dim nr1 As DataRow = ProtocolTable.NewRow
            ' The lookup by "ProtocolText" finds the "Protocoltext" column, because DataTable
            ' column names are matched without regard to case when no exact match exists.
            nr1.Item("ProtocolText") = pText
            ProtocolTable.Rows.Add(nr1)
            For Each ProtocolLine As String In ProtocolTextList
                Dim nr2 As DataRow = ProtocolTable.NewRow
                nr2.Item("ProtocolText") = ProtocolLine
                ProtocolTable.Rows.Add(nr2)
            Next
            Using dv As New DataView(ProtocolTable, "", "", DataViewRowState.CurrentRows)
                Me.MyProtocolDocument.DataSource(dv, "Lohnbuchungen-Summenblatt    " & vbCrLf &
                                                    "Store                       :" & Me.MyStore.StoreNo.ToString & vbCrLf &
                                                    "Abrechnungszeitraum         :" & Me.MyStore.CurrentPeriodText & vbCrLf,
                                                    "Protocoltext")

            End Using
        End Using
        ProtocolTextList.Clear()
    End Sub

    ''' <summary>
    ''' Collects the grid indices of the main-factor columns of every summable template whose
    ''' NotIn12_6 flag is False; ControlSum adds up exactly these columns. Columns are looked up by
    ''' name, so this must run after the rebuild has created them. An empty list yields a
    ''' zero-length array, because Dim with an upper bound of -1 creates no elements.
    ''' </summary>
    Private Function GetGridControlSumColumns() As Integer()
        Dim ReturnList As New List(Of Integer)

        Dim SumableTemplates As List(Of NorroDex.tabStoreWageTemplatesRow) = MyStore.ToshibaTec.Wage.GetSumableTemplates
        If SumableTemplates.Count > 0 Then
            For Each TempRow As NorroDex.tabStoreWageTemplatesRow In SumableTemplates
                If TempRow.NotIn12_6 = False Then
                    'Spalten ermitteln
                    Dim TempView As DataView = MyStore.ToshibaTec.Wage(TempRow.WageTemplateID)
                    If TempView IsNot Nothing Then
                        For Each TempDataRowView As DataRowView In TempView
                            Dim TempDataRow As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(TempDataRowView.Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                            If TempDataRow.IsMainFactorColumn Then
                                ReturnList.Add(Me.DataGridview1.Columns(TempDataRow.ColumnName).Index)
                            End If
                        Next
                    End If
                End If
            Next
        End If
        Dim lReturn(ReturnList.Count - 1) As Integer
        For i As Integer = 0 To ReturnList.Count - 1
            lReturn(i) = ReturnList(i)
        Next
        Return lReturn
    End Function

    ''' <summary>
    ''' Writes the control sum of the given row into its ControlSum cell as the total of the
    ''' GridControlSumColumns cells; 8 and 2.5, for example, give 10.5. When a date column exists,
    ''' only the month row (default DateTime) is summed, and every day row gets 0, which
    ''' CellFormatting then shows blank. Row indices outside the grid are ignored.
    ''' </summary>
    Private Sub SetRowControlSum(ByVal RowIndex As Integer)
        If RowIndex >= 0 And RowIndex <= Me.DataGridview1.RowCount - 1 Then
            Dim cval As Decimal = 0

            'Nur für die Monatszeile:
            Dim AddIt As Boolean = True
            If Me.GridDateColID <> -1 Then
                Dim dt As DateTime
                If Convert.ToDateTime(Me.DataGridview1.Rows(RowIndex).Cells(Me.GridDateColID).Value).Date <> dt Then
                    AddIt = False
                End If
            End If

            If AddIt Then
                For Each i As Integer In GridControlSumColumns
                    cval += Convert.ToDecimal(Me.DataGridview1.Rows(RowIndex).Cells(i).Value)
                Next
            End If
            Me.DataGridview1.Rows(RowIndex).Cells(Me.GridControlSumID).Value = cval
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as some bound row has a ticked value in a column whose DataPropertyName
    ''' contains "Special". EditedFormattedValue is read, so a box that is ticked but not yet
    ''' committed already counts. The new-row placeholder has no DataBoundItem and is skipped, and
    ''' an empty grid returns False.
    ''' </summary>
    Private Function HasSpecialWageExportValues() As Boolean
        Dim fReturn As Boolean = False
        Dim TaggedColumnsExist As Boolean = False
        Dim TaggedColumns As New List(Of DataGridViewColumn)
        If Me.DataGridview1.ColumnCount > 0 Then
            For Each c As DataGridViewColumn In Me.DataGridview1.Columns
                If c.DataPropertyName.Contains("Special") Then
                    TaggedColumns.Add(c)
                    TaggedColumnsExist = True
                End If
            Next
        End If
        If Me.DataGridview1.RowCount = 0 Then TaggedColumnsExist = False
        If TaggedColumnsExist Then
            For Each r As DataGridViewRow In Me.DataGridview1.Rows
                For Each c As DataGridViewColumn In TaggedColumns
                    If r.DataBoundItem IsNot Nothing AndAlso CBool(r.Cells(c.Name).EditedFormattedValue) Then
                        fReturn = True
                    End If
                Next
                If fReturn Then Exit For
            Next
        End If
        Return fReturn
    End Function

    ''' <summary>
    ''' Checks one cell by its column name and returns a message number, with 0 meaning valid. It
    ''' covers AlternateMandateNo, PersNoExport, Name, Date, the cost center and cost unit columns,
    ''' and the template value columns found in the store's mappings. The value checked is
    ''' EditedFormattedValue, the text as typed or as formatted. A later check can overwrite the
    ''' errNo of an earlier one, and most messages are shown only while the form is visible.
    ''' </summary>
    Private Function IsCellValid(ByVal dgc As DataGridViewCell) As Integer
        Dim errNo As Integer = 0     'Rückgabewert: Fehlernummer oder 0=Kein Fehler
        Dim fShowErrorMessages As Boolean = False   'User readable Messages anzeigen.
        If Me.Visible Then fShowErrorMessages = True
        Me.DataGridview1.EndEdit()    'Field validierung erzwingen

        'Validierungsregeln festlegen
        Dim tdf As DateTime
        Dim fColname As String = Me.DataGridview1.Columns(dgc.ColumnIndex).Name.ToUpper.Trim

        ' errNo is preset to the wage system's error number and cleared only for a whole number
        ' from 0 to 999999 that differs from the store's own MandateNo. With MandateNo 1000, for
        ' example, 2000 passes while 1000 or "abc" keeps the error; a blank entry is not checked.
        If fColname = "ALTERNATEMANDATENO" Then
            Dim MandateCount As Integer = 999999
            If dgc.EditedFormattedValue.ToString.Trim.Length > 0 Then
                Select Case MyConverter.WageSystem
                    Case "Datev Lohn & Gehalt", "Datev Lodas"
                        errNo = 502606
                    Case "SBS-Windows-Lohn"
                        errNo = 502607
                    Case "Addison"
                        errNo = 502616
                    Case "Sage Office Line"
                        errNo = 502606
                    Case Else
                        Throw New ApplicationException("Nicht unterstütztes Lohnsystem " & MyConverter.WageSystem.ToString)
                End Select
                Dim newValue As Integer = -1
                If Integer.TryParse(dgc.EditedFormattedValue.ToString.Trim, newValue) Then
                    If newValue >= 0 And newValue <= MandateCount Then
                        If MyStore.ToshibaTec.Wage.WageProperties.MandateNo <> newValue Then
                            errNo = 0 'Valider Mandantenbereich
                        End If
                    End If
                End If
            End If
        End If

        ' The allowed range comes from the converter's wage-system bounds. An out-of-range value,
        ' invalid characters and an empty entry give 200, 201 and 238, and the message receives
        ' both bounds.
        If fColname = "PERSNOEXPORT" Then
            Dim TargetResult As Tools.IsNumericValueValidResult = Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Int32), MyConverter.WageSystemNoCircleLowerBound(), MyConverter.WageSystemNoCircleUpperBound())
            Select Case TargetResult
                Case Tools.IsNumericValueValidResult.OutOfRange
                    errNo = 200
                Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                    errNo = 201
                Case Tools.IsNumericValueValidResult.IsEmpty
                    errNo = 238
            End Select
            If errNo <> 0 AndAlso fShowErrorMessages Then
                MyConverter.Messenger.Message(errNo).Show(MyConverter.WageSystemNoCircleLowerBound().ToString.Trim, MyConverter.WageSystemNoCircleUpperBound().ToString.Trim)
            End If
        End If
        If fColname = "NAME" AndAlso dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then
            errNo = 202
            If fShowErrorMessages Then
                MyConverter.Messenger.Message(errNo).Show()
            End If
        End If

        ' A date must be "Monat", the default DateTime, or a date within the current period's
        ' month and year. Anything else, including text that cannot be converted, gives 203, which
        ' is shown further down with the period text.
        If fColname = "DATE" Then
            Try
                Dim ValueToCheck As String = dgc.EditedFormattedValue.ToString.ToUpper.Trim
                If ValueToCheck <> "MONAT" Then
                    Dim VCDate As DateTime = Convert.ToDateTime(ValueToCheck)
                    If Not VCDate = tdf Then
                        If Not (VCDate.Month = MyStore.CurrentPeriodMonth) Or
                            Not (VCDate.Year = MyStore.CurrentPeriodYear) Then errNo = 203
                    End If
                End If
            Catch ex As Exception
                errNo = 203 'Abrechnungsdatum muss innerhalb des angezeigten Abrechnungsmonates liegen.
            End Try

            If errNo = 0 AndAlso MyAbsenceTimeColumnNames.Count >= 0 Then
                Dim LINQvalues As IEnumerable(Of String) = MyAbsenceTimeColumnNames.Where(Function(CName) CName = DataGridview1.CurrentCell.OwningColumn.Name)
                If LINQvalues IsNot Nothing Then
                    Dim LinqCount As Integer = LINQvalues.Count
                End If
            End If
        End If

        ' A blank entry is stored as an empty string. The accepted format depends on
        ' MyConverter.AccountingSystem: one system requires a whole number from 1 to 9999999, and
        ' the others use the Tools checks. An accounting system that is not listed accepts
        ' anything here.
        If fColname.Contains("COSTCENTER") Then
            If dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then dgc.Value = ""
            Select Case MyConverter.AccountingSystem
                Case "Datev Kanzlei-Rewe"
                    Select Case Tools.IsDatevCostCenterOrUnit_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                        Case Tools.IsCostCenterOrUnitValidResult.OutOfRange
                            errNo = 343
                        Case Tools.IsCostCenterOrUnitValidResult.IsZero
                            errNo = 342
                    End Select
                Case "SBW-Rewe 32"
                    Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Int32), 1, 9999999)
                        Case Tools.IsNumericValueValidResult.IsZero
                            errNo = 344
                        Case Tools.IsNumericValueValidResult.OutOfRange
                            errNo = 345
                        Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                            errNo = 346
                    End Select
                Case "Sage Office Line"
                    If Tools.IsSageCostCenter_Or_Unit_Valid(dgc.EditedFormattedValue.ToString) <> Tools.IsCostCenterOrUnitValidResult.Ok Then
                        errNo = 502650
                    End If
            End Select
            If fShowErrorMessages = True And errNo <> 0 Then
                MyConverter.Messenger.Message(errNo).Show()
            End If
        End If
        ' Follows the same rules as the cost center check, with its own message numbers.
        If fColname.Contains("COSTUNIT") Then
            If dgc.EditedFormattedValue.ToString.Trim.Length = 0 Then dgc.Value = ""
            Select Case MyConverter.AccountingSystem
                Case "Datev Kanzlei-Rewe"
                    Select Case Tools.IsDatevCostCenterOrUnit_Or_Unit_Valid(dgc.EditedFormattedValue.ToString)
                        Case Tools.IsCostCenterOrUnitValidResult.OutOfRange
                            errNo = 502692
                        Case Tools.IsCostCenterOrUnitValidResult.IsZero
                            errNo = 502695
                    End Select
                Case "SBW-Rewe 32"
                    Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Int32), 1, 9999999)
                        Case Tools.IsNumericValueValidResult.IsZero
                            errNo = 502695
                        Case Tools.IsNumericValueValidResult.OutOfRange
                            errNo = 502693
                        Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                            errNo = 502694
                    End Select
                Case "Sage Office Line"
                    If Tools.IsSageCostCenter_Or_Unit_Valid(dgc.EditedFormattedValue.ToString) <> Tools.IsCostCenterOrUnitValidResult.Ok Then
                        errNo = 502650
                    End If
            End Select
            If fShowErrorMessages = True And errNo <> 0 Then
                MyConverter.Messenger.Message(errNo).Show()
            End If
        End If

        If fColname = "DATE" AndAlso errNo <> 0 Then
            ' Date errors are reported here, after the cost checks, with the period text as the
            ' message argument.
            If fShowErrorMessages = True Then MyConverter.Messenger.Message(errNo).Show(MyStore.CurrentPeriodText)
        End If

        'Prüfung der Lohnwert-Spalten (Faktor A bzw. Faktor B):
        Dim ws As DataView = New DataView(MyConverter.StoresWageDataTemplateColumnMappings, "StoreID=" & MyStore.StoreID.ToString.Trim & " AND ColumnName='" & fColname & "'", "", DataViewRowState.CurrentRows)
        If ws.Count > 0 Then
            Dim wsDR As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(ws(0).Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
            If wsDR.IsMainFactorColumn Then
                Dim DefMaxValue As Decimal = 0
                Dim DefMinValue As Decimal = 0

                Select Case MyConverter.WageSystem
                    Case "Datev Lohn & Gehalt"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Decimal), -99999999999.99D, 99999999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 204
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 205
                        End Select
                    Case "Datev Lodas"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Decimal), -99999999999.99D, 99999999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 204
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 206
                        End Select
                    Case "SBS-Windows-Lohn"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), -999999.99D, 999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 208
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 207
                        End Select
                    Case "Addison"
                        Select Case MyStore.ToshibaTec.Wage.GetWageValueUnit(wsDR.WageTemplateID)
                            Case ToshibaTecWage.MainFactorUnits.Days
                                DefMinValue = -9999.99D
                                DefMaxValue = 9999.99D
                            Case ToshibaTecWage.MainFactorUnits.Hours
                                DefMinValue = -999999.99D
                                DefMaxValue = 999999.99D
                            Case ToshibaTecWage.MainFactorUnits.Amount
                                DefMinValue = -99999999.99D
                                DefMaxValue = 99999999.99D
                        End Select
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), DefMinValue, DefMaxValue)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 502620
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 502621
                        End Select
                    Case "Sage Office Line"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), -99999999.99D, 99999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 502629
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 502630
                        End Select
                    Case Else
                        Throw New ApplicationException("Nicht unterstütztes Lohnsystem " & MyConverter.WageSystem.ToString)
                End Select
                If errNo <> 0 Then
                    If fShowErrorMessages Then MyConverter.Messenger.Message(errNo).Show(Format(DefMinValue, "###,###,##0.00"), Format(DefMaxValue, "###,###,##0.00"))
                End If

                If errNo = 0 AndAlso MyAbsenceTimeColumnNames.Count > 0 Then
                    For Each ColmnName As String In MyAbsenceTimeColumnNames
                        If dgc.OwningColumn.Name = ColmnName Then
                            Dim ValInEmgw As Decimal = 0
                            Try
                                ValInEmgw = Convert.ToDecimal(dgc.EditedFormattedValue)
                            Catch ex As Exception
                            End Try
                            ' Absence-time columns accept only 0, 0.5 or 1: 0.5 passes, while 0.75
                            ' or 2 gives 502640. Text that cannot be converted, including the
                            ' blank shown for a zero, stays 0 and passes.
                            Select Case ValInEmgw
                                Case 0, 0.5D, 1       '->okay
                                Case Else : errNo = 502640   'Der Wert darf nur die Werte 0, 0,5 oder 1 enthalten.
                                    Exit For
                            End Select
                        End If
                    Next
                    If errNo <> 0 Then MyConverter.Messenger.Message(errNo).Show()
                End If
            End If

            ' Second-factor ranges and error numbers differ by wage system: for two systems an
            ' IsZero result is an error, and for two others the lower bound is 0.01.
            If wsDR.IsSecondFactorColumn Then
                Select Case MyConverter.WageSystem
                    Case "Datev Lohn & Gehalt"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), -999.99D, 999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 209
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 213
                            Case Tools.IsNumericValueValidResult.IsZero
                                errNo = 214
                        End Select
                    Case "Datev Lodas"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), -99999.99D, 99999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 209
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 210
                            Case Tools.IsNumericValueValidResult.IsZero
                                errNo = 214
                        End Select
                    Case "SBS-Windows-Lohn"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), 0.01D, 999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 212
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 206
                        End Select
                    Case "Addison"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), 0.01D, 99999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 502622
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 502623
                        End Select

                    Case "Sage Office Line"
                        Select Case Tools.IsNumericValueValid(dgc.EditedFormattedValue, GetType(Double), -99999999999.99D, 99999999999.99D)
                            Case Tools.IsNumericValueValidResult.ContentsInvalidChars
                                errNo = 502632
                            Case Tools.IsNumericValueValidResult.OutOfRange
                                errNo = 502631
                        End Select
                    Case Else
                        Throw New ApplicationException("Nicht unterstütztes Lohnsystem " & MyConverter.WageSystem.ToString)
                End Select

                If errNo <> 0 Then
                    If fShowErrorMessages = True Then MyConverter.Messenger.Message(errNo).Show()
                End If
            End If
        End If

        Return errNo  '0=Keine Fehler
    End Function

    ''' <summary>
    ''' Checks the current row as a whole, and only when it is bound and has uncommitted changes. It
    ''' runs each cell through IsCellValid and stops at the first error, selecting that cell. It
    ''' then checks for a missing second factor, the month-row rule for one wage system, at least
    ''' one main-factor value, and, for another wage system, absence values on day rows. Each step
    ''' runs only if the earlier ones found nothing, and the first error number is returned.
    ''' </summary>
    Friend Function IsRowValid() As Integer   'Prüfung der aktuellen Gridzeile
        Dim errNo As Integer = 0
        Dim fIsVisible As Boolean = False
        Dim row_ObjectExists As Boolean = True
        Dim tdf As DateTime
        If Me.Visible Then fIsVisible = True

        Try
            If Me.DataGridview1.CurrentRow.DataBoundItem IsNot Nothing Then row_ObjectExists = True
        Catch ex As Exception
            row_ObjectExists = False
        End Try

        If row_ObjectExists AndAlso Me.DataGridview1.IsCurrentRowDirty Then
            Try
                ' Clearing the row's selection first leaves the failing cell as the only selected
                ' one afterwards.
                For Each r_cell As DataGridViewCell In Me.DataGridview1.CurrentRow.Cells
                    r_cell.Selected = False
                Next

                For Each r_cell As DataGridViewCell In Me.DataGridview1.CurrentRow.Cells
                    errNo = IsCellValid(r_cell)
                    If errNo > 0 Then
                        Me.DataGridview1.CurrentCell = r_cell
                        r_cell.Selected = True
                        Exit For
                    End If
                Next

            Catch ex As Exception
            End Try

            If errNo = 0 Then
                Dim c As DataGridViewCell = Nothing
                ' c comes back ByRef as the cell of the offending template column, or Nothing when
                ' nothing is missing.
                errNo = IsWageSecondFactorMissingValue(fIsVisible, c)
                If c IsNot Nothing Then
                    c.Selected = True
                    Me.DataGridview1.CurrentCell = c
                End If
            End If

            If errNo = 0 _
                AndAlso MyConverter.WageSystem = "Datev Lohn & Gehalt" Then
                'Prüfung der Monatszeile:
                Dim c As DataGridViewCell = Nothing
                errNo = IsRowValidDatevLG(fIsVisible, c)
                If errNo <> 0 Then
                    Me.DataGridview1.CurrentCell = c
                    c.Selected = True
                End If
            End If

            'Prüfung: Ob überhaupt Lohnwerte vorhanden sind.
            If errNo = 0 Then errNo = HasRowWageValues(fIsVisible)

            'Prüfung der Abwesenheitszeiten (nur Sage Office Line):
            If errNo = 0 Then
                ' This check applies to day rows only. It is skipped for other wage systems, when
                ' no absence columns exist, and for the month row, which is recognised by the
                ' display text "Monat" or by the default DateTime. Any non-zero absence value on a
                ' day row whose PersNoImport is blank or 0 gives 502635.
                Dim AnwesenheitsTagCondition As Boolean = True    'Flag-Pre set 
                Dim row_DateValue As String = ""
                If Not MyConverter.WageSystem = "Sage Office Line" Then AnwesenheitsTagCondition = False
                If Not MyAbsenceTimeColumnNames.Count > 0 Then AnwesenheitsTagCondition = False
                If AnwesenheitsTagCondition Then row_DateValue = Me.DataGridview1.CurrentRow.Cells("Date").EditedFormattedValue.ToString.Trim
                If AnwesenheitsTagCondition Then
                    'Die Monatsabrechnungszeile wird nicht geprüft.
                    If row_DateValue.ToUpper = "MONAT" Then
                        AnwesenheitsTagCondition = False
                    ElseIf Convert.ToDateTime(row_DateValue) = tdf Then
                        AnwesenheitsTagCondition = False
                    End If
                End If
                If AnwesenheitsTagCondition Then
                    For Each t_col As String In MyAbsenceTimeColumnNames
                        row_DateValue = Me.DataGridview1.CurrentRow.Cells(t_col).EditedFormattedValue.ToString.Trim
                        If Not row_DateValue = "" Then
                            If Not Convert.ToDecimal(row_DateValue) = 0 Then
                                Dim PersNoImportValue As Integer = 0
                                Dim PersNoImportText As String = Me.DataGridview1.CurrentRow.Cells("PersNoImport").EditedFormattedValue.ToString.Trim
                                If PersNoImportText.Length > 0 Then PersNoImportValue = Convert.ToInt32(PersNoImportText)
                                If PersNoImportValue = 0 Then
                                    errNo = 502635
                                End If
                                If errNo <> 0 Then
                                    If Not fIsVisible Then
                                        Exit For
                                    Else
                                        MyConverter.Messenger.Message(errNo).Show()
                                        Return errNo
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        End If

        Return errNo
    End Function

    ''' <summary>
    ''' Month-row rule for one wage system: when the current row's date is the default DateTime, no
    ''' main-factor column whose template has a BSNo may hold a non-zero value. The first such cell
    ''' is returned ByRef in ErrCell with error 233. Rows with a real date, and data without a date
    ''' column, pass unchecked.
    ''' </summary>
    Friend Function IsRowValidDatevLG(ByVal fShowErrMsg As Boolean, ByRef ErrCell As DataGridViewCell) As Integer

        Dim dt As DateTime
        Dim fRecResult As Integer = 0

        'Fall: die Monatszeile wird bearbeitet.
        If MyStore.ToshibaTec.Wage.WageDataHasDateColumn _
            AndAlso Convert.ToDateTime(Me.DataGridview1.CurrentRow.Cells("Date").Value) = dt Then

            For Each TemplateCell As DataGridViewCell In Me.DataGridview1.CurrentRow.Cells
                ' Indexing WageDataTemplateColumnMappings by a grid column name gives that
                ' column's mapping rows; the view is empty or Nothing for columns that are not
                ' templates, and the Using block disposes it for each cell.
                Using ws_val As DataView = MyStore.ToshibaTec.Wage.WageDataTemplateColumnMappings(Me.DataGridview1.Columns(TemplateCell.ColumnIndex).Name)
                    If ws_val IsNot Nothing AndAlso ws_val.Count > 0 Then
                        Dim TemplatesRow As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(ws_val(0).Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                        'Wenn die Lohnart einer Betriebsstundenart entspricht, darf in die Monatsbuchungszeile kein Wert eingetragen sein!
                        If MyStore.ToshibaTec.Wage.GetWageTemplate(TemplatesRow.WageTemplateID).BSNo.Length > 0 Then
                            If TemplatesRow.IsMainFactorColumn Then
                                If Me.DataGridview1.CurrentRow.Cells(TemplatesRow.ColumnName).EditedFormattedValue.ToString.Trim.Length <> 0 Then
                                    If Convert.ToDouble(Me.DataGridview1.CurrentRow.Cells(TemplatesRow.ColumnName).EditedFormattedValue) <> 0 Then
                                        fRecResult = 233
                                        ErrCell = TemplateCell
                                        If fShowErrMsg Then MyConverter.Messenger.Message(233).Show()
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    End If
                End Using
            Next
        End If
        Return fRecResult
    End Function

    ''' <summary>
    ''' Returns 239 when no main-factor cell of the current row contains any text. Because
    ''' CellFormatting shows zeros blank, a row whose values are all 0 also counts as having no wage
    ''' values.
    ''' </summary>
    Private Function HasRowWageValues(ByVal fShowErrMsg As Boolean) As Integer
        'Prüfung: Ob in der aktuellen Gridrow überhaupt Lohnwerte vorhanden sind.
        Dim fHasValues As Boolean = False
        Dim fRetVal As Integer = 0
        For Each TemplateCell As DataGridViewCell In Me.DataGridview1.CurrentRow.Cells
            Using ws_val As DataView = MyStore.ToshibaTec.Wage.WageDataTemplateColumnMappings(Me.DataGridview1.Columns(TemplateCell.ColumnIndex).Name)
                If ws_val IsNot Nothing AndAlso ws_val.Count > 0 Then
                    For Each TemplatesRowView As DataRowView In ws_val
                        Dim TemplatesRow As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(TemplatesRowView.Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                        If TemplatesRow.IsMainFactorColumn Then
                            If Me.DataGridview1.CurrentRow.Cells(TemplatesRow.ColumnName).EditedFormattedValue.ToString.Trim.Length <> 0 Then
                                fHasValues = True
                                Exit For
                            End If
                        End If
                    Next
                    If fHasValues Then Exit For
                End If
            End Using
        Next
        If Not fHasValues Then
            fRetVal = 239
            If fShowErrMsg Then MyConverter.Messenger.Message(fRetVal).Show()
        End If
        Return fRetVal
    End Function

    ''' <summary>
    ''' Goes through the mapping rows returned for each column of the current row. When they include
    ''' a second-factor column and the main value is non-zero while the second is empty or 0, such
    ''' as 8 hours with no rate, the first offending cell is returned in ErrCell with the wage
    ''' system's error number. Empty main values leave main_cfval at 0 and never trigger the error.
    ''' </summary>
    Friend Function IsWageSecondFactorMissingValue(ByVal fShowErrMsg As Boolean, ByRef ErrCell As DataGridViewCell) As Integer
        Dim ReturnVal As Integer = 0
        For Each c As DataGridViewCell In Me.DataGridview1.CurrentRow.Cells
            Dim t As DataView = MyStore.ToshibaTec.Wage.WageDataTemplateColumnMappings(Me.DataGridview1.Columns(c.ColumnIndex).Name)
            If t IsNot Nothing Then
                Dim fHasSecondFactor As Boolean = False
                Dim main_cfval As Double = 0
                Dim second_cfval As Double = 0
                For Each dtrView As DataRowView In t
                    Dim dtr As NorroDex.tabStoreWageDataTemplateColumnMappingRow = CType(dtrView.Row, NorroDex.tabStoreWageDataTemplateColumnMappingRow)
                    If dtr.IsMainFactorColumn _
                        AndAlso Me.DataGridview1.CurrentRow.Cells(dtr.ColumnName).EditedFormattedValue.ToString.Trim.Length <> 0 Then
                        main_cfval = Convert.ToDouble(Me.DataGridview1.CurrentRow.Cells(dtr.ColumnName).EditedFormattedValue)
                    End If
                    If dtr.IsSecondFactorColumn Then
                        fHasSecondFactor = True
                        If Me.DataGridview1.CurrentRow.Cells(dtr.ColumnName).EditedFormattedValue.ToString.Trim.Length <> 0 Then
                            second_cfval = Convert.ToDouble(Me.DataGridview1.CurrentRow.Cells(dtr.ColumnName).EditedFormattedValue)
                        End If
                    End If
                Next
                If fHasSecondFactor AndAlso ((Not main_cfval = 0) And second_cfval = 0) Then
                    Select Case MyConverter.WageSystem
                        Case "Datev Lohn & Gehalt", "Datev Lodas"
                            ReturnVal = 234
                        Case "SBS-Windows-Lohn"
                            ReturnVal = 235
                        Case "Addison"
                            ReturnVal = 502624
                    End Select
                    ErrCell = c
                    If fShowErrMsg Then
                        MyConverter.Messenger.Message(ReturnVal).Show()
                    End If
                    Exit For
                End If
                t.Dispose()
            End If
        Next
        Return ReturnVal
    End Function

    ''' <summary>
    ''' The converter raises ConverterSaving and ConverterSaved around a save; while IsSaving is
    ''' True, validation, parsing, formatting and the Shown rebuild skip their work.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        IsSaving = True
    End Sub

    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub

    Private Sub frmStoreWageData_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

    End Sub
End Class
