' Manages one store's ZalbeVia incoming invoices, from PDF import through conversion into booking
' rows to export for the configured accounting system. Assigning Store binds filtered views onto
' the converter's shared tables (properties, transcodings, import and export logs, protocols), and
' this must happen before any other member is used. ImportInvoices parses PDFs through
' clsPDFParser into two per-store tables in ZalbeViaAccountingDataSet. ConvertInvoices turns those
' rows into booking rows via account transcodings, and ExportAccountingData writes the bookings to
' a Datev, SBW or Sage file and records the export log. Import and conversion failures show
' messages in single-call mode and are appended to the store's global call log row.
Imports GarriZa.clsPDFParser

Friend Class ZalbeVia

    ''' <summary>
    ''' Created on the first import that reaches parsing and kept for later imports of this
    ''' instance; its PDFParser is stored in MyPdfParser so the Handles clauses below receive that
    ''' parser's init, progress and completion events.
    ''' </summary>
    Private MyPDFConverter As clsPDFConverter = Nothing
    ''' <summary>
    ''' Declared WithEvents so ParsingInit, ParsingProgress and ParsingComplete drive the progress
    ''' form; it stays Nothing, and no handler fires, until ImportInvoices assigns it.
    ''' </summary>
    Private WithEvents MyPdfParser As clsPDFParser = Nothing

#Region " Private Constants"

    ''' <summary>
    ''' Values of BookingAmountTypeID in a transcoding row: ConvertInvoices books the AmountBrut
    ''' column for 0 and the AmountNet column for 1, and rows created by SetAccountTranscoding
    ''' always start with 0.
    ''' </summary>
    Private Const BookAmountTypeBrutID As Integer = 0
    Private Const BookAmountTypeNetID As Integer = 1
    Private Const NoVatTypeID As Integer = 0
    ''' <summary>
    ''' Fixed business partner data handed, together with the store's CreditorNo, to every document
    ''' info built in GetAccountingDocuments for export with documents.
    ''' </summary>
    Private Const ZalbeViaName = "Quadato Quick Service Logistics GmbH &Co. KG"
    Private Const ZalbeViaStreet = "Otto-Hahn-Str. 11"
    Private Const ZalbeViaZIPCode = "61381"
    Private Const ZalbeViaCity = "Friedrichsdorf"
    Private Const ZalbeViaCountry = "DE"
    Private Const ZalbeViaUSTId = "DE814774252"

#End Region

#Region " Private Structures"

    Private Structure BookingDocumentMapping

        Dim AccountingDataID As Integer
        Dim InvoiceNo As Integer
        Dim ZalbeViaId As Integer

    End Structure

    Private Structure GetAmountValuesFromListResult

        Dim NetAmount As Double
        Dim VATAmount As Double
        Dim VATRPercent As Double

    End Structure

    ''' <summary>
    ''' Filled by GetInvoiceSums: fInvoiceNotFound starts True and turns False once at least one
    ''' assignment line is summed, and the tax amounts are split into one bucket per VAT rate of 5,
    ''' 7, 16 and 19 percent.
    ''' </summary>
    Private Structure GetInvoiceSumsResult

        Dim fInvoiceNotFound As Boolean
        Dim TotalNetAmount As Decimal
        Dim TotalGrosAmount As Decimal
        Dim RedTaxAmount7 As Decimal
        Dim FullTaxAmount19 As Decimal
        Dim RedTaxAmount5 As Decimal
        Dim FullTaxAmount16 As Decimal

    End Structure

#End Region

#Region " Private Class Variables"

    ''' <summary>
    ''' Set by the Store property and replaced by the converter's current store when
    ''' ExportAccountingData runs; nearly every member relies on it or on MyConverter taken from it,
    ''' so both are Nothing until Store is assigned.
    ''' </summary>
    Private MyStore As Store
    Private MyConverter As Converter
    ''' <summary>
    ''' The store's accounting properties row, taken as the first match of the StoreID filter in the
    ''' Store setter; paths, creditor, clearing account and flags such as TransCodeAlways,
    ''' BookAlways and ExportWithDocuments come from it.
    ''' </summary>
    Private MyAccountingProperties As NorroDex.tabStoreZalbeViaAccountingPropertiesRow = Nothing
    ''' <summary>
    ''' View over the shared transcodings table filtered to this store; SetAccountTranscoding adds
    ''' rows through its Table, and GetAccountTranscoding and AreAccountTranscodingsValid read it.
    ''' </summary>
    Private MyAccountingTranscodings As DataView = Nothing
    ''' <summary>
    ''' First import and export log rows of this store; ImportInvoices updates the import row after
    ''' a parse and ExportAccountingData rewrites the export row after each export.
    ''' </summary>
    Private MyImportLog As NorroDex.tabStoreZalbeViaImportLogRow
    Private MyExportLog As NorroDex.tabStoreZalbeViaExportLogRow
    ''' <summary>
    ''' Store-filtered views over the shared protocol tables; ConvertInvoices copies every import
    ''' protocol entry into the conversion protocol before writing its own lines.
    ''' </summary>
    Private MyInvoiceImportProtocol As DataView = Nothing
    Private MyInvoiceConversionProtocol As DataView = Nothing

    ''' <summary>
    ''' Cached row of the shared global call log for this store and the ZalbeVia data type; Nothing
    ''' until the Store setter finds one or SetGlobalCallLogEntry creates one, and reset to Nothing
    ''' by ClearGlobalCallLog.
    ''' </summary>
    Private MyGlobalCallLogRow As NorroDex.tabStoreGlobalCallLogRow = Nothing

    ''' <summary>
    ''' Progress form created with the instance; it is closed, disposed and set to Nothing when
    ''' parsing completes or the import fails, and ParsingInit creates a new one when needed.
    ''' </summary>
    Private MyfrmProg As New frmProgress

#End Region

#Region " Constructor"

    ''' <summary>
    ''' The constructor does no work; the object becomes usable only once the Store property is
    ''' assigned, since the other members read MyStore or the converter taken from it.
    ''' </summary>
    Friend Sub New()

    End Sub

#End Region

#Region " Friend Properties"

    ''' <summary>
    ''' Binds this object to a store: it caches the converter and builds every store-filtered view
    ''' from a filter string such as "StoreID=7". The properties, import-log and export-log lookups
    ''' take Item(0), so the store must already have a row in each of those tables or the setter
    ''' throws. Each assignment builds new views, replacing those of the previous store.
    ''' </summary>
    Friend WriteOnly Property Store() As Store

        Set(ByVal value As Store)

            Dim CurrStoreID As Integer
            Dim CurrStoreID_Str As String
            Dim AccProps As DataView
            Dim CurrImportLogView As DataView
            Dim CurrExportLogView As DataView

            MyStore = value
            MyConverter = MyStore.Converter
            CurrStoreID = MyStore.StoreID
            CurrStoreID_Str = MyStore.StoreID.ToString.Trim

            AccProps = New DataView(MyConverter.StoresZalbeViaAccountingProperties, _
                                    "StoreID=" & CurrStoreID_Str, "", DataViewRowState.CurrentRows)
            MyAccountingProperties = AccProps.Item(0).Row
            MyAccountingTranscodings = New DataView(MyConverter.StoresZalbeViaAccountingTranscodes, _
                                                    "StoreID=" & CurrStoreID_Str, "", _
                                                    DataViewRowState.CurrentRows)
            ' These defaults are set on the shared table columns, not on the view, so new rows
            ' added anywhere to these tables get the StoreID of the store assigned last;
            ' transcoding rows also default to value type All.
            MyAccountingTranscodings.Table.Columns("StoreID").DefaultValue = CurrStoreID
            MyAccountingTranscodings.Table.Columns("AccountingValueTypeID").DefaultValue = _
                                                        Converter.AccountingValueTypeIDs.All


            CurrImportLogView = New DataView(MyConverter.StoresZalbeViaImportLogs, _
                                            "StoreID=" & CurrStoreID_Str, "", DataViewRowState.CurrentRows)
            MyImportLog = CurrImportLogView.Item(0).Row
            CurrExportLogView = New DataView(MyConverter.StoresZalbeViaExportLogs, _
                                             "StoreID=" & CurrStoreID_Str, "", DataViewRowState.CurrentRows)
            MyExportLog = CurrExportLogView.Item(0).Row

            MyInvoiceImportProtocol = New DataView(MyConverter.StoresZalbeViaInvoiceImportProtocols, _
                                                   "StoreID=" & CurrStoreID_Str, "", _
                                                   DataViewRowState.CurrentRows)
            MyInvoiceImportProtocol.Table.Columns("StoreID").DefaultValue = CurrStoreID

            MyInvoiceConversionProtocol = New DataView(MyConverter.StoresZalbeViaInvoiceConversionProtocols, _
                                                       "StoreID=" & CurrStoreID_Str, "", _
                                                       DataViewRowState.CurrentRows)
            MyInvoiceConversionProtocol.Table.Columns("StoreID").DefaultValue = CurrStoreID

            ' Looks up an existing call log row for this store and the ZalbeVia data type; only
            ' the first match is kept, and when none exists the field stays Nothing so
            ' SetGlobalCallLogEntry creates the row on first use.
            Dim CallLogRows() As NorroDex.tabStoreGlobalCallLogRow = _
                MyConverter.StoresGlobalCallLog.Select("StoreID=" & MyStore.StoreID.ToString & _
                                                       " AND DataType=" & _
                                                       Convert.ToInt32(Converter.ImportDataTypes.ZalbeViaData).ToString)
            MyGlobalCallLogRow = Nothing
            If Not CallLogRows Is Nothing AndAlso CallLogRows.Length > 0 Then
                MyGlobalCallLogRow = CallLogRows(0)
            End If

        End Set

    End Property

    Friend ReadOnly Property AccountingProperties() As NorroDex.tabStoreZalbeViaAccountingPropertiesRow

        Get

            Return MyAccountingProperties

        End Get

    End Property

    Friend ReadOnly Property AccountingTranscodings() As DataView

        Get

            Return MyAccountingTranscodings

        End Get

    End Property

    ''' <summary>
    ''' Returns an unfiltered view of the store's invoice table; the table name already contains the
    ''' StoreNo, so no StoreID filter is needed. When no such table exists in the dataset, the
    ''' Tables lookup yields Nothing, the following access throws, the exception is swallowed and
    ''' Nothing is returned, which HasInvoiceData and Delete test for.
    ''' </summary>
    Friend ReadOnly Property Invoices() As DataView

        Get

            Dim InvoiceView As DataView = Nothing

            Try

                ' Setting the StoreID default makes rows added to this table through a bound view
                ' carry the current store's ID.
                MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceTableName).Columns("StoreID").DefaultValue = MyStore.StoreID
                InvoiceView = New DataView(MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceTableName), "", _
                                           "", DataViewRowState.CurrentRows)

            Catch ex As Exception

            End Try

            Return InvoiceView

        End Get

    End Property

    ''' <summary>
    ''' Unfiltered view of the store's assignment table; any exception while building it is
    ''' swallowed and yields Nothing, which Delete checks before removing the table.
    ''' </summary>
    Friend ReadOnly Property InvoiceAccountAssignments() As DataView

        Get

            Dim AssignmentsView As DataView = Nothing

            Try

                AssignmentsView = New DataView(MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceAccountingAssignmentsTableName), _
                                               "", "", DataViewRowState.CurrentRows)

            Catch ex As Exception

            End Try

            Return AssignmentsView

        End Get

    End Property

    ''' <summary>
    ''' Default property: the assignment lines of one invoice, filtered by store and InvoiceID and
    ''' sorted by Account, e.g. Me(5) gives the lines with InvoiceID 5; GetInvoiceSums sums these
    ''' lines, and a failure yields Nothing.
    ''' </summary>
    Default Friend ReadOnly Property InvoiceAccountingAssignments(ByVal InvoiceID As Integer) As DataView

        Get

            Dim AssignView As DataView = Nothing

            Try

                AssignView = New DataView(MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceAccountingAssignmentsTableName), _
                                          "StoreID=" & MyStore.StoreID.ToString & _
                                          " AND InvoiceID=" & InvoiceID.ToString, _
                                          "Account", DataViewRowState.CurrentRows)

            Catch ex As Exception

            End Try

            Return AssignView

        End Get

    End Property

    ''' <summary>
    ''' View of the booking rows that ConvertInvoices writes into the table named by
    ''' GetAccountingTableName; the export and HasAccountingData read it, and it is Nothing when
    ''' building the view throws.
    ''' </summary>
    Friend ReadOnly Property AccountingData() As DataView

        Get

            Dim DataView As DataView = Nothing

            Try

                DataView = New DataView(MyConverter.ZalbeViaAccountingDataSet.Tables(GetAccountingTableName), _
                                        "", "", DataViewRowState.CurrentRows)

            Catch ex As Exception

            End Try

            Return DataView

        End Get

    End Property

    Friend ReadOnly Property InvoicesConversionProtocol() As DataView

        Get

            Return MyInvoiceConversionProtocol

        End Get

    End Property

    Friend ReadOnly Property InvoicesImportProtocol() As DataView

        Get

            Return MyInvoiceImportProtocol

        End Get

    End Property

    Friend ReadOnly Property ImportLog() As NorroDex.tabStoreZalbeViaImportLogRow

        Get

            Return MyImportLog

        End Get

    End Property

    Friend ReadOnly Property ExportLog() As NorroDex.tabStoreZalbeViaExportLogRow

        Get

            Return MyExportLog

        End Get

    End Property

#End Region

#Region " Friend Methods"

    ''' <summary>
    ''' With OnlyExport False it removes the import results (invoice and assignment tables, import
    ''' protocol), resets the import log and, if ClearLog is set, the global call log; in every case
    ''' it then removes the accounting table, empties the conversion protocol and resets the export
    ''' log. ClearLog has no effect when OnlyExport is True. ImportInvoices calls it before parsing
    ''' and on failure, ConvertInvoices before converting and when conversion fails.
    ''' </summary>
    Friend Sub ClearData(ByVal OnlyExport As Boolean, ByVal ClearLog As Boolean)

        ' A call before Store is assigned does nothing instead of failing on MyConverter.
        If MyStore Is Nothing Then Exit Sub

        If Not OnlyExport Then

            'Tabelle mit ZalbeVia Rechnungsdaten entfernen
            Try
                ' DataTableCollection.Remove by name throws when no such table exists; the
                ' exception is swallowed so clearing works whether or not an import has run.
                MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(GetInvoiceTableName)
            Catch ex As Exception
            End Try

            'Tabelle mit ZalbeVia Rechnungs-Kontozuordnungen entfernen
            Try
                MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(GetInvoiceAccountingAssignmentsTableName)
            Catch ex As Exception
            End Try

            'Import-Protokoll löschen
            For Each ImportProtoRowView As DataRowView In InvoicesImportProtocol
                ImportProtoRowView.Row.Delete()
            Next
            ' AcceptChanges commits the deletions, so the protocol rows leave the table at once
            ' rather than staying in the Deleted state.
            InvoicesImportProtocol.Table.AcceptChanges()

            'Konvertierungs-Protokoll löschen
            For Each ConversionProtoRowView As DataRowView In InvoicesConversionProtocol
                ConversionProtoRowView.Row.Delete()
            Next
            InvoicesConversionProtocol.Table.AcceptChanges()

            'Import-Log
            With ImportLog
                .ImportDate = Nothing
                .ImportedInvoicesCount = 0
                .ImportedInvoicesTotalAmountBrut = 0
                ' LastImportMode is refreshed even when clearing, so it records the mode of the
                ' latest clear or import call.
                .LastImportMode = MyConverter.ImportMode
                .PeriodMonth = 0
                .PeriodYear = 0
            End With
            ' Committed right away so the reset values are not left as pending changes on the row.
            ImportLog.AcceptChanges()

            If ClearLog Then
                ClearGlobalCallLog()
            End If

        End If

        'Tabelle mit allgemeiner ZalbeVia Kontierungstabelle entfernen
        Try
            ' Same tolerant removal for the accounting table, which exists only after
            ' ConvertInvoices has created it.
            MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(GetAccountingTableName)
        Catch ex As Exception
        End Try

        'Konvertierungs-Protokoll löschen
        For Each ConversionProtoRowView As DataRowView In InvoicesConversionProtocol
            ConversionProtoRowView.Row.Delete()
        Next
        InvoicesConversionProtocol.Table.AcceptChanges()

        'Export-Log
        ClearExportLog()

    End Sub

    ''' <summary>
    ''' Resets the export log row to "no export" but does not accept the changes;
    ''' ExportAccountingData calls it and then writes and commits the new values in one edit.
    ''' </summary>
    Friend Sub ClearExportLog()

        If Not (Me.ExportLog Is Nothing) Then

            With Me.ExportLog
                .ExportDate = Nothing
                .ExportedBookingsCount = 0
                .ExportFileName = ""
                .ExportIniFileName = ""
            End With

        End If

    End Sub

    ''' <summary>
    ''' Deletes every global call log row of this store with the ZalbeVia data type.
    ''' </summary>
    Friend Sub ClearGlobalCallLog()

        ' The filter matches the same store and data type the Store setter uses for
        ' MyGlobalCallLogRow, so the cached row is among those deleted.
        Dim View As DataView = New DataView(MyConverter.StoresGlobalCallLog, _
                                            "StoreID=" & MyStore.StoreID.ToString & _
                                            " AND DataType=" & Convert.ToInt32(Converter.ImportDataTypes.ZalbeViaData).ToString, _
                                            "", DataViewRowState.CurrentRows)

        If Not (View Is Nothing) Then

            'Globalen Call-Log löschen
            For Each GlobalCallLogRowView As DataRowView In View
                Dim GlobalCallLogRow As NorroDex.tabStoreGlobalCallLogRow = GlobalCallLogRowView.Row
                GlobalCallLogRow.Delete()
            Next
            View.Table.AcceptChanges()
            ' The deleted row is gone; the next entry creates a new one.
            MyGlobalCallLogRow = Nothing

        End If

        View.Dispose()

    End Sub

    ''' <summary>
    ''' Drops everything that depends on the accounting system while keeping the imported invoices:
    ''' tax keys from GetVATKey and the document number field chosen in ConvertInvoices differ per
    ''' system, so the transcodings, conversion protocol, export log and accounting table are
    ''' removed. A new conversion rebuilds the bookings from the kept invoice tables.
    ''' </summary>
    Friend Sub ClearForSystemChange()

        'Einträge in Kontenumschlüsselungstabelle entfernen
        If Not (Me.AccountingTranscodings Is Nothing) AndAlso Me.AccountingTranscodings.Count > 0 Then

            For Each CurrView As DataRowView In AccountingTranscodings
                Dim CurrRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = _
                    CurrView.Row
                CurrRow.Delete()
            Next
            AccountingTranscodings.Table.AcceptChanges()

        End If

        'Export-Log löschen
        ClearExportLog()

        'Konvertierungs-Protokoll löschen
        If Not (Me.InvoicesConversionProtocol Is Nothing) AndAlso _
           Me.InvoicesConversionProtocol.Count > 0 Then

            For Each CurrView As DataRowView In InvoicesConversionProtocol
                Dim CurrRow As NorroDex.tabStoreZalbeViaInvoiceConversionProtocolRow = _
                    CurrView.Row
                CurrRow.Delete()
            Next
            InvoicesConversionProtocol.Table.AcceptChanges()
        End If

        'Möglicherweise vorhandene allgemeine ZalbeVia Buchungstabelle entfernen
        If Not (Me.AccountingData Is Nothing) AndAlso Not (Me.AccountingData.Count = 0) Then

            ' The accounting table is removed only when it has rows; an empty table stays in the
            ' dataset, and a missing one makes AccountingData Nothing and skips this step.
            MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(Me.AccountingData.Table)

        End If

        If Not (MyConverter Is Nothing) AndAlso Not (MyConverter.ZalbeViaAccountingDataSet Is Nothing) Then
            ' Commits pending changes on all tables of the ZalbeVia dataset, not only on the ones
            ' touched here.
            MyConverter.ZalbeViaAccountingDataSet.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Removes this store's ZalbeVia data: the properties row, transcodings, export log row, both
    ''' protocols and the invoice, assignment and accounting tables. Each part is skipped when its
    ''' view or row is Nothing, so it can run for a store that never imported or converted, but
    ''' Store must have been assigned.
    ''' </summary>
    Friend Sub Delete()

        'Store-spezifischen AccountingProperties Eintrag entfernen
        If Not (Me.AccountingProperties Is Nothing) Then

            ' The deletion is committed on the table of that name in MyConverter.Dataset, so the
            ' row leaves the table instead of staying marked Deleted.
            Dim TableName As String = Me.AccountingProperties.Table.TableName
            Me.AccountingProperties.Delete()
            MyConverter.Dataset.Tables(TableName).AcceptChanges()

        End If

        'AccountingTranscodes Eintrag entfernen

        If Not (Me.AccountingTranscodings Is Nothing) Then

            For Each CurrView As DataRowView In Me.AccountingTranscodings
                Dim CurrRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = _
                    CurrView.Row
                CurrRow.Delete()
            Next
            Me.AccountingTranscodings.Table.AcceptChanges()

        End If


        'ExportLog entfernen
        If Not (Me.ExportLog Is Nothing) Then

            Dim ExportedBookingsTableName As String = Me.ExportLog.Table.TableName
            Me.ExportLog.Delete()
            MyConverter.Dataset.Tables(ExportedBookingsTableName).AcceptChanges()

        End If

        'Import-Protokoll löschen
        If Not (Me.InvoicesImportProtocol Is Nothing) Then

            For Each CurrView As DataRowView In Me.InvoicesImportProtocol
                Dim CurrRow As NorroDex.tabStoreZalbeViaInvoiceImportProtocolRow = _
                    CurrView.Row
                CurrRow.Delete()
            Next
            Me.InvoicesImportProtocol.Table.AcceptChanges()

        End If

        'Konvertierungs-Protokoll löschen
        If Not (Me.InvoicesConversionProtocol Is Nothing) Then

            For Each CurrView As DataRowView In Me.InvoicesConversionProtocol
                Dim CurrRow As NorroDex.tabStoreZalbeViaInvoiceConversionProtocolRow = _
                    CurrView.Row
                CurrRow.Delete()
            Next
            Me.InvoicesConversionProtocol.Table.AcceptChanges()

        End If

        'Möglicherweise vorhandene Tabelle mit ZalbeVia Rechnungsdaten entfernen
        If Not (Me.Invoices Is Nothing) Then

            ' Removing via the view's Table drops the whole per-store invoice table from the
            ' ZalbeVia dataset.
            MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(Me.Invoices.Table)

        End If

        'Möglicherweise vorhandene Tabelle mit ZalbeVia Rechnungs-Kontozuordnungen entfernen
        If Not (Me.InvoiceAccountAssignments Is Nothing) Then

            MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(Me.InvoiceAccountAssignments.Table)

        End If

        'Möglicherweise vorhandene allgemeine ZalbeVia Buchungstabelle entfernen
        If Not (Me.AccountingData Is Nothing) Then

            MyConverter.ZalbeViaAccountingDataSet.Tables.Remove(Me.AccountingData.Table)

        End If

        If Not (MyConverter Is Nothing) AndAlso Not (MyConverter.ZalbeViaAccountingDataSet Is Nothing) Then
            MyConverter.ZalbeViaAccountingDataSet.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' False both when the accounting table does not exist and when it has no current rows.
    ''' </summary>
    Friend ReadOnly Property HasAccountingData() As Boolean

        Get

            Dim Yesno As Boolean = False

            If Not (Me.AccountingData Is Nothing) AndAlso Me.AccountingData.Count > 0 Then
                Yesno = True
            End If

            Return Yesno

        End Get

    End Property

    ''' <summary>
    ''' Same test applied to the invoice table of the last import.
    ''' </summary>
    Friend ReadOnly Property HasInvoiceData() As Boolean

        Get

            Dim Yesno As Boolean = False

            If Not (Me.Invoices Is Nothing) AndAlso Me.Invoices.Count > 0 Then
                Yesno = True
            End If

            Return Yesno

        End Get

    End Property

    ''' <summary>
    ''' The store's own import path wins when it is set and exists; otherwise the general ZalbeVia
    ''' import path is used under the same two conditions, and "" is returned when neither
    ''' qualifies. Example: a store path that is set but missing, with an existing general path,
    ''' returns the general path.
    ''' </summary>
    Friend Function GetImportPath() As String

        Dim ImportPath As String = ""

        If MyAccountingProperties.ImportPath.Length > 0 AndAlso _
           System.IO.Directory.Exists(MyAccountingProperties.ImportPath) Then

            ImportPath = MyAccountingProperties.ImportPath

        End If

        If ImportPath = "" AndAlso MyConverter.GeneralProperties.GeneralZalbeViaImportPath.Length > 0 AndAlso _
           System.IO.Directory.Exists(MyConverter.GeneralProperties.GeneralZalbeViaImportPath) Then

            ImportPath = MyConverter.GeneralProperties.GeneralZalbeViaImportPath

        End If

        Return ImportPath

    End Function

    ''' <summary>
    ''' Only the general work path is consulted, trimmed, and it must exist; with fShowMsgError
    ''' message 502613 is shown when it does not qualify, and "" is returned either way.
    ''' </summary>
    Friend Function GetWorkPath(ByVal fShowMsgError As Boolean) As String

        Dim WorkPath As String = ""

        If (MyConverter.GeneralProperties.GeneralZalbeViaWorkPath.Trim.Length > 0) AndAlso _
           IO.Directory.Exists(MyConverter.GeneralProperties.GeneralZalbeViaWorkPath.Trim) Then
            WorkPath = MyConverter.GeneralProperties.GeneralZalbeViaWorkPath.Trim
        End If

        If fShowMsgError AndAlso WorkPath = "" Then
            MyConverter.Messenger.Message(502613).Show()
        End If

        Return WorkPath

    End Function

    ''' <summary>
    ''' Unlike the import path, a configured archive path that does not exist is an error:
    ''' ArchivPathInvalidExcpetion is thrown instead of falling back. The general path is consulted
    ''' only when the store path is empty, and "" means archiving is off, which ImportInvoices takes
    ''' as leaving the PDFs in place.
    ''' </summary>
    Friend Function GetArchivePath() As String

        Dim ArchivPath As String = ""

        If MyAccountingProperties.ArchivePath.Trim.Length > 0 Then

            If Not System.IO.Directory.Exists(MyAccountingProperties.ArchivePath.Trim) Then

                Throw New ArchivPathInvalidExcpetion("Storespezifischer-Archivpfad für ZalbeVia-" & _
                                                     "Rechnungen " & _
                                                     MyAccountingProperties.ArchivePath & _
                                                     " ist ungültig oder existiert nicht mehr.")

            End If

            ArchivPath = MyAccountingProperties.ArchivePath.Trim

        End If

        If (ArchivPath.Length = 0) AndAlso _
           (MyConverter.GeneralProperties.GeneralZalbeViaArchivePath.Trim.Length > 0) Then

            If Not System.IO.Directory.Exists(MyConverter.GeneralProperties.GeneralZalbeViaArchivePath.Trim) Then

                Throw New ArchivPathInvalidExcpetion("Allgemeiner-Archivepfad für ZalbeVia Rechnungen " & _
                                                     MyConverter.GeneralProperties.GeneralZalbeViaArchivePath & _
                                                     " ist ungültig oder existiert nicht mehr.")

            End If

            ArchivPath = MyConverter.GeneralProperties.GeneralZalbeViaArchivePath.Trim

        End If

        Return ArchivPath

    End Function

    ''' <summary>
    ''' A non-empty store export path takes precedence and is used alone, even when it does not
    ''' exist; only an empty one falls back to the general export path. Both are normalized with
    ''' PathAdjust and must exist, and every failing case returns "" after optionally showing
    ''' message 446 (no general path), 447 (general path missing) or 448 (store path missing).
    ''' </summary>
    Friend Function GetAccountingDataExportPath(ByVal fShowMsgError As Boolean) As String

        Dim StorePath As String = ""
        Dim ExportPath As String = ""

        With Me.AccountingProperties

            If .ExportPath.Trim.Length = 0 Then

                With MyConverter.GeneralProperties

                    If (.GeneralAccountExportPath.Length = 0) Then
                        If fShowMsgError Then
                            MyConverter.Messenger.Message(446).Show()
                        End If
                    Else
                        StorePath = ixnoviaUniversal.Files.PathAdjust(.GeneralAccountExportPath)
                        If Not System.IO.Directory.Exists(StorePath) Then
                            If fShowMsgError Then
                                MyConverter.Messenger.Message(447).Show(StorePath)
                            End If
                        Else
                            ExportPath = StorePath
                        End If
                    End If

                End With

            Else

                StorePath = ixnoviaUniversal.Files.PathAdjust(.ExportPath)
                If Not System.IO.Directory.Exists(StorePath) Then
                    If fShowMsgError Then
                        MyConverter.Messenger.Message(448).Show(StorePath)
                    End If
                Else
                    ExportPath = StorePath
                End If

            End If

        End With

        Return ExportPath

    End Function

    ''' <summary>
    ''' Replaces the current store's transcodings with copies of the source store's rows and returns
    ''' how many were copied. Deletion uses MyStore's ID while the copies get the ID of DestStoreNo,
    ''' so the call expects MyStore to be the destination store. A source without rows leaves the
    ''' destination empty and returns 0.
    ''' </summary>
    Friend Function CopyAccountTranscodings(ByVal SourceStoreNo As Integer, _
                                            ByVal DestStoreNo As Integer) As Integer

        Dim CopyCount As Integer = 0

        'Alle Datensätze für Zielfiliale löschen

        Me.AccountingTranscodings.Table.AcceptChanges()

        Dim DestTranscodingsView As DataView = New DataView(MyConverter.StoresZalbeViaAccountingTranscodes, _
                                                            "StoreID=" & MyStore.StoreID.ToString, _
                                                            "", DataViewRowState.CurrentRows)
        For Each CurrView As DataRowView In DestTranscodingsView
            CurrView.Delete()
        Next

        ' Committing the deletes removes the old destination rows from the shared table before the
        ' copies are added.
        DestTranscodingsView.Table.AcceptChanges()

        'Alle Datensätze für Quellfiliale kopieren

        Dim SourceTranscodingsView As _
            DataView = _
            New DataView(MyConverter.StoresZalbeViaAccountingTranscodes, _
                         "StoreID=" & MyConverter.Store.GetStoreID(SourceStoreNo).ToString, _
                         "", DataViewRowState.CurrentRows)

        For Each CurrView As DataRowView In SourceTranscodingsView

            Dim SourceRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = CurrView.Row
            ' New rows come from the shared table, so the defaults set in the Store setter apply
            ' first and are then overwritten field by field.
            Dim DestRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = _
                   DestTranscodingsView.Table.NewRow

            With DestRow

                .StoreID = MyConverter.Store.GetStoreID(DestStoreNo)
                .AccountOrigin = SourceRow.AccountOrigin
                .AccountingValueTypeID = SourceRow.AccountingValueTypeID
                .VATTypeID = SourceRow.VATTypeID
                .TaxKeyAccount = SourceRow.TaxKeyAccount
                .BookingAmountTypeID = SourceRow.BookingAmountTypeID
                .AccountNew = SourceRow.AccountNew
                .CostCenter = SourceRow.CostCenter
                .CostUnit = SourceRow.CostUnit
                .BookWithoutCostCenter = SourceRow.BookWithoutCostCenter

            End With

            DestTranscodingsView.Table.Rows.Add(DestRow)

            CopyCount += 1

        Next

        ' Accepts all changes on the whole shared transcodings table, not only the copied rows.
        MyConverter.StoresZalbeViaAccountingTranscodes.AcceptChanges()

        DestTranscodingsView.Dispose()
        SourceTranscodingsView.Dispose()

        Return CopyCount

    End Function

    ''' <summary>
    ''' Appends Value as a new line to the store's global call log text, creating the row with empty
    ''' text on first use. Example: text "A" plus Value "B" becomes "A", CRLF, "B"; on an empty text
    ''' no separator is added. The row is accepted at once, so log entries are not left as pending
    ''' changes.
    ''' </summary>
    Friend Sub SetGlobalCallLogEntry(ByVal Value As String)

        If (MyGlobalCallLogRow Is Nothing) Then
            MyGlobalCallLogRow = MyConverter.StoresGlobalCallLog.NewtabStoreGlobalCallLogRow
            With MyGlobalCallLogRow
                .StoreID = MyStore.StoreID
                .DataType = Converter.ImportDataTypes.ZalbeViaData
                .LogText = ""
            End With
            ' The created row is added to the shared log table and cached, so later entries in the
            ' same run extend this row.
            MyConverter.StoresGlobalCallLog.Rows.Add(MyGlobalCallLogRow)
        End If

        With MyGlobalCallLogRow

            .BeginEdit()
            If .LogText.Length > 0 Then .LogText &= vbCrLf
            .LogText &= Value
            .EndEdit()

        End With

        MyGlobalCallLogRow.AcceptChanges()

    End Sub

    Friend ReadOnly Property GlobalCallLogRow() As NorroDex.tabStoreGlobalCallLogRow
        Get

            Return MyGlobalCallLogRow

        End Get

    End Property

    ''' <summary>
    ''' Example: StoreNo 12 under a system without a suffix gives "tab12ZalbeViaAccountingData";
    ''' two systems add their own suffix. With StoreNo 0 or below, only the suffix (or "")
    ''' remains.
    ''' </summary>
    Friend Function GetAccountingTableName() As String

        Dim TableName As String = ""

        If MyStore.StoreNo > 0 Then

            TableName = "tab" & MyStore.StoreNo.ToString.Trim & "ZalbeViaAccountingData"

        End If

        Select Case MyConverter.AccountingSystem

            Case "Datev Kanzlei-Rewe"
                TableName = TableName & "Datev"
            Case "SBW-Rewe 32"
                TableName = TableName & "SBS"
            Case Else

        End Select

        Return TableName

    End Function

#End Region

#Region " Private Methods"

    ''' <summary>
    ''' Raised by the parser when it finishes; closing and releasing the form here means the next
    ''' ParsingInit has to create a new one.
    ''' </summary>
    Private Sub MyPdfParser_ParsingComplete() Handles MyPdfParser.ParsingComplete

        If Not MyfrmProg Is Nothing Then
            MyfrmProg.Close()
            MyfrmProg.Dispose()
            MyfrmProg = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Sets up the progress form with the parser's range only in single-call mode, so batch runs
    ''' show no form; a form released by an earlier run is replaced first.
    ''' </summary>
    Private Sub MyPdfParser_ParsingInit(ByVal Min As Integer, ByVal Max As Integer) Handles MyPdfParser.ParsingInit

        If (MyConverter.ImportMode = Converter.ImportModes.SingleCall) Then

            If (MyfrmProg Is Nothing) Then
                MyfrmProg = New frmProgress
            End If
            With MyfrmProg
                .Min = Min
                .Max = Max
                .ProcesName = "Import ZalbeVia Eingangsrechnungen ..."
                .AutocloseWhenComplete = True
                .CurrentStepName = ""
            End With
            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                MyfrmProg.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the bar and step text, e.g. Value 3 with Max 10 shows "Importiere Eingangsrechnung 3
    ''' von 10"; without a form nothing happens.
    ''' </summary>
    Private Sub MyPdfParser_ParsingProgress(ByVal Value As Integer) Handles MyPdfParser.ParsingProgress
        If Not MyfrmProg Is Nothing Then
            MyfrmProg.Value = Value
            MyfrmProg.CurrentStepName = "Importiere Eingangsrechnung " & _
                                             Value.ToString & " von " & _
                                             MyfrmProg.Max.ToString
        End If
    End Sub

    ''' <summary>
    ''' Per-store table name such as "tab12ZalbeViaInvoices" for StoreNo 12, without the accounting
    ''' system suffix used for the accounting table; StoreNo 0 or below gives "".
    ''' </summary>
    Private Function GetInvoiceTableName() As String

        Dim InvoiceTableName As String = ""

        If MyStore.StoreNo > 0 Then
            InvoiceTableName = "tab" & MyStore.StoreNo.ToString.Trim & "ZalbeViaInvoices"
        End If

        Return InvoiceTableName

    End Function

    ''' <summary>
    ''' Gives "tab12ZalbeViaInvoiceAccountingAssignments" for StoreNo 12 and "" for StoreNo 0 or
    ''' below.
    ''' </summary>
    Private Function GetInvoiceAccountingAssignmentsTableName() As String

        Dim InvoiceAccountingAssignsTableName As String = ""

        If MyStore.StoreNo > 0 Then
            InvoiceAccountingAssignsTableName = "tab" & MyStore.StoreNo.ToString.Trim & _
                                                  "ZalbeViaInvoiceAccountingAssignments"
        End If

        Return InvoiceAccountingAssignsTableName

    End Function

    ''' <summary>
    ''' Adds one committed protocol line; InvoiceID -1 is used for lines that belong to the whole
    ''' run, such as headers and totals, and a real InvoiceID ties the line to one invoice row.
    ''' </summary>
    Friend Sub AddInvoiceConversionProtocolEntry(ByVal TableName As String, _
                                                 ByVal InvoiceID As Integer, _
                                                 ByVal Entry As String)

        Dim Tbl As DataTable = InvoicesConversionProtocol.Table
        Dim Row As NorroDex.tabStoreZalbeViaInvoiceConversionProtocolRow = Tbl.NewRow

        Row.StoreID = MyStore.StoreID
        Row.DataTableName = TableName
        Row.InvoiceID = InvoiceID
        Row.ProtocolText = Entry
        Tbl.Rows.Add(Row)
        Row.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Import counterpart; ImportInvoices writes parser entries with -1 and per-invoice conversion
    ''' messages with the invoice's ID.
    ''' </summary>
    Friend Sub AddInvoiceImportProtocolEntry(ByVal TableName As String, _
                                             ByVal InvoiceID As Integer, _
                                             ByVal Entry As String)

        Dim Tbl As DataTable = InvoicesImportProtocol.Table
        Dim Row As NorroDex.tabStoreZalbeViaInvoiceImportProtocolRow = Tbl.NewRow

        Row.StoreID = MyStore.StoreID
        Row.InvoiceID = InvoiceID
        Row.DataTableName = TableName
        Row.ProtocolText = Entry
        Tbl.Rows.Add(Row)
        Row.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Builds one fixed-column line for the invoice list in the conversion protocol: invoice number
    ''' padded to 16 characters, date padded up to column 38, then the gross amount. Example: "4711"
    ''' gets 12 spaces, the 10-character date fills columns 16 to 25 and 12 spaces follow. An
    ''' invoice number longer than 16 characters makes the padding count negative and
    ''' StringBuilder.Append throws. The result starts with a line break.
    ''' </summary>
    Friend Function InvoiceToInvoiceListString(ByVal Inv As DataRow) As String

        Dim Result As String = ""
        Dim SpaceChar As Char = " "
        Dim InfoString As New System.Text.StringBuilder

        InfoString.Append(Inv.Item("InvoiceNo"))
        InfoString.Append(SpaceChar, 16 - InfoString.Length)
        InfoString.Append(Format(Inv.Item("InvoiceDate"), "dd.MM.yyyy"))
        InfoString.Append(SpaceChar, 38 - InfoString.Length)
        ' The format uses the current culture's separators, e.g. 1234.5 becomes "1,234.50" or
        ' "1.234,50".
        InfoString.Append(Format(Inv.Item("InvoiceAmountBrut"), "###,###,##0.00"))

        Result &= vbCrLf & InfoString.ToString

        Return Result

    End Function

    ''' <summary>
    ''' Returns 0 when the import path is usable, otherwise the message number to show: 460 when no
    ''' path qualifies, 461 when it does not exist, 462 when it equals the general store data import
    ''' path. The comparison is an exact, case-sensitive string match, with only the general path
    ''' trimmed.
    ''' </summary>
    Private Function IsImportPathValid() As Integer

        Dim ReturnValue As Integer = 0

        Dim ImportPath As String = GetImportPath()

        If ImportPath.Length > 0 Then

            If System.IO.Directory.Exists(ImportPath) Then

                Dim GenStoreDataImportPath As String = MyConverter.GeneralProperties.GeneralStoreDataImportPath.Trim

                If GenStoreDataImportPath.Length > 0 AndAlso ImportPath = GenStoreDataImportPath Then

                    ReturnValue = 462

                End If

            Else

                ReturnValue = 461

            End If

        Else

            ReturnValue = 460

        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Moves a PDF into the archive folder by copy and delete, overwriting a file of the same name
    ''' there, and returns the new full path. Example: "C:\in\a.pdf" with "D:\arch" gives
    ''' "D:\arch\a.pdf". With FileName Nothing or an empty ArchivePath nothing is moved and "" is
    ''' returned.
    ''' </summary>
    Private Function ToArchive(ByVal FileName As String, _
                               ByVal ArchivePath As String) As String

        Dim NewFileFullName As String = ""

        If Not FileName Is Nothing And ArchivePath.Length > 0 Then

            ' Only the part after the last directory separator is kept as the file name.
            Dim ImportFileNameParts() As String = Split(FileName, IO.Path.DirectorySeparatorChar)
            Dim NewFileName As String
            If ArchivePath.EndsWith("\") Then
                NewFileName = ArchivePath & ImportFileNameParts(ImportFileNameParts.Length - 1)
            Else
                NewFileName = ArchivePath & "\" & ImportFileNameParts(ImportFileNameParts.Length - 1)
            End If

            ' Copying before deleting keeps the source file when the copy throws; if the delete
            ' throws after a successful copy, the file exists in both places and the exception
            ' propagates.
            System.IO.File.Copy(FileName, NewFileName, True)
            System.IO.File.Delete(FileName)
            NewFileFullName = NewFileName

        End If

        Return NewFileFullName

    End Function

    ''' <summary>
    ''' Creates the empty invoice and assignment tables under the store's names in the ZalbeVia
    ''' dataset. Tables.Add throws when a table of that name already exists, so ImportInvoices
    ''' removes the old ones with ClearData first. Both keys are auto-increment columns starting at
    ''' 0 with step 1, so the first invoice of a run gets InvoiceID 0.
    ''' </summary>
    Private Sub CreateImportTables()

        'Tabelle für Rechnungsdaten erstellen

        Dim InvoiceDataTbl As New DataTable(GetInvoiceTableName)

        ' InvoiceID links assignment rows, protocol entries and booking rows
        ' (ZalbeViaInvoiceID) to an invoice.
        Dim InvoiceIDColumn As New DataColumn("InvoiceID", GetType(Integer))
        With InvoiceIDColumn
            .AutoIncrement = True
            .AutoIncrementSeed = 0
            .AutoIncrementStep = 1
        End With
        InvoiceDataTbl.Columns.Add(InvoiceIDColumn)

        Dim InvoicePrimKey(1) As DataColumn
        InvoicePrimKey(0) = InvoiceIDColumn
        InvoiceDataTbl.PrimaryKey = InvoicePrimKey

        InvoiceDataTbl.Columns.Add("StoreID", GetType(Integer))
        InvoiceDataTbl.Columns.Add("StoreNo", GetType(String))
        InvoiceDataTbl.Columns.Add("InvoiceNo", GetType(String))
        InvoiceDataTbl.Columns.Add("InvoiceDate", GetType(Date))
        InvoiceDataTbl.Columns.Add("InvoiceAmountBrut", GetType(Double))
        InvoiceDataTbl.Columns.Add("InvoiceAmountBrutDetails", GetType(Double))
        InvoiceDataTbl.Columns.Add("DifferenceAmount", GetType(Double))
        InvoiceDataTbl.Columns.Add("PaginNo", GetType(Integer))
        InvoiceDataTbl.Columns.Add("FullFileName", GetType(String))
        InvoiceDataTbl.Columns.Add("FileName", GetType(String))

        InvoiceDataTbl.AcceptChanges()

        MyConverter.ZalbeViaAccountingDataSet.Tables.Add(InvoiceDataTbl)
        MyConverter.ZalbeViaAccountingDataSet.AcceptChanges()

        'Tabelle für Rechnungskontierungsdaten erstellen

        Dim InvoiceAccTbl As New DataTable(GetInvoiceAccountingAssignmentsTableName)

        Dim InvoiceAccountIDColumn As New DataColumn("InvoiceAccountingID", GetType(Integer))
        With InvoiceAccountIDColumn
            .AutoIncrement = True
            .AutoIncrementSeed = 0
            .AutoIncrementStep = 1
        End With
        InvoiceAccTbl.Columns.Add(InvoiceAccountIDColumn)

        Dim InvoiceAccountPrimKey(1) As DataColumn
        InvoiceAccountPrimKey(0) = InvoiceAccountIDColumn
        InvoiceAccTbl.PrimaryKey = InvoiceAccountPrimKey

        ' InvoiceID links each line to its invoice row; no relation or constraint enforces it, so
        ' the import loop sets it from the row it has just added.
        InvoiceAccTbl.Columns.Add("InvoiceID", GetType(Integer))
        InvoiceAccTbl.Columns.Add("StoreID", GetType(Integer))
        InvoiceAccTbl.Columns.Add("Account", GetType(Integer))
        InvoiceAccTbl.Columns.Add("AmountNet", GetType(Double))
        InvoiceAccTbl.Columns.Add("AmountBrut", GetType(Double))
        InvoiceAccTbl.Columns.Add("VATAmount", GetType(Double))
        InvoiceAccTbl.Columns.Add("VATPercent", GetType(Double))
        InvoiceAccTbl.Columns.Add("Bookingtext", GetType(String))
        InvoiceAccTbl.Columns.Add("IsMerchValue", GetType(Boolean))

        InvoiceAccTbl.AcceptChanges()

        MyConverter.ZalbeViaAccountingDataSet.Tables.Add(InvoiceAccTbl)
        MyConverter.ZalbeViaAccountingDataSet.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Runs the import in a fixed order: it checks the import path, work path, archive path,
    ''' transcodings and pagination counter, each only when the previous ones passed, then clears
    ''' earlier data, parses the PDFs, writes invoice and assignment rows, archives files and writes
    ''' protocols. Each reported failure shows its message only in single-call mode, is always
    ''' appended to the global call log, and makes the result False. Exceptions from GetArchivePath
    ''' other than ArchivPathInvalidExcpetion leave the method.
    ''' </summary>
    Friend Function ImportInvoices(ByVal CurrYear As Integer, ByVal CurrMonth As Integer) As Boolean

        Dim ImportOkAll As Boolean = True
        Dim ImportOkInternal As Boolean = True
        Dim ImportFilesCount As Integer = 0
        Dim ImportTotalAmountBrut As Double = 0
        Dim ErrCode As Integer = 0
        Dim ArchivePath As String = ""

        ErrCode = IsImportPathValid()

        ' ErrCode is the message number from IsImportPathValid; 0 lets the next checks run.
        If ErrCode > 0 Then
            ImportOkInternal = False
            ImportOkAll = False
            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                MyConverter.Messenger.Message(ErrCode).Show()
            End If
            SetGlobalCallLogEntry(MyConverter.Messenger.Message(ErrCode).Text)
        End If

        ' The work path is checked silently here, and 502583 is the message reported when it is
        ' missing.
        If ImportOkInternal AndAlso GetWorkPath(False) = "" Then
            ErrCode = 502583
            ImportOkInternal = False
            ImportOkAll = False
            If (MyConverter.ImportMode = Converter.ImportModes.SingleCall) Then
                MyConverter.Messenger.Message(ErrCode).Show()
            End If
            SetGlobalCallLogEntry(MyConverter.Messenger.Message(ErrCode).Text)
        End If

        If (ImportOkInternal) Then
            Try
                ArchivePath = GetArchivePath()
            Catch ex As Exception
                If TypeOf ex Is ArchivPathInvalidExcpetion Then
                    ErrCode = 502584
                Else
                    Throw ex
                End If
            End Try
            If ErrCode > 0 Then
                ImportOkInternal = False
                ImportOkAll = False
                If (MyConverter.ImportMode = Converter.ImportModes.SingleCall) Then
                    MyConverter.Messenger.Message(ErrCode).Show()
                End If
                SetGlobalCallLogEntry(MyConverter.Messenger.Message(ErrCode).Text)
            End If
        End If

        'Prüfen, ob verwendete Kontoumschlüsselungen richtig eingestellt sind
        If (ImportOkInternal AndAlso Not AreAccountTranscodingsValid()) Then
            ' AreAccountTranscodingsValid also sets column and row errors on every transcoding
            ' without a target account, so the rows that need one are marked.
            ImportOkAll = False
            ImportOkInternal = False
            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                MyConverter.Messenger.Message(426).Show()
            End If
            SetGlobalCallLogEntry(MyConverter.Messenger.Message(426).Text)
        End If

        ' Pagination is enabled but the general counter is still 0, which counts as unconfigured;
        ' a store-level counter is not considered in this check.
        If (ImportOkInternal AndAlso MyConverter.GeneralProperties.UseZalbeViaPaginNo _
            AndAlso MyConverter.GeneralProperties.NextZalbeViaPaginNo = 0) Then
            ImportOkAll = False
            ImportOkInternal = False
            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                MyConverter.Messenger.Message(502680).Show()
            End If
            SetGlobalCallLogEntry(MyConverter.Messenger.Message(502680).Text)
        End If

        If (ImportOkInternal) Then

            Dim MyResult As clsPDFParser.ParsePDFsResult

            GetImportPath()

            Try

                ' Removes the previous import, accounting table, protocols and the global call log
                ' before the new run; check failures above skip this block, so their log entries
                ' are not cleared.
                ClearData(False, True)

                CreateImportTables()

                If MyPDFConverter Is Nothing Then
                    MyPDFConverter = New clsPDFConverter
                    MyPdfParser = MyPDFConverter.PDFParser
                End If

                ' CurrMonth and CurrYear are ByVal, so zeroing them here does not change the
                ' caller's values.
                If MyStore.ZalbeVia.AccountingProperties.BookAlways Then
                    'Bei sofortiger Buchung immer alls PDF-Dateien einlesen unabhängig von Periode
                    CurrMonth = 0
                    CurrYear = 0
                End If
                ' Passes import and work path, period and store number to the parser; its events
                ' drive the progress form while it runs.
                MyResult = MyPDFConverter.PDFParser.ParsePDFs(GetImportPath(), GetWorkPath(False), _
                                                              CurrMonth, CurrYear, MyStore.StoreNo)

                ' No file read counts as a failure; message 502 gets the import path, store number
                ' and period text.
                If MyResult.FilesRead = 0 Then
                    If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                        MyConverter.Messenger.Message(502).Show(GetImportPath, MyStore.StoreNo.ToString, MyStore.CurrentPeriodText)
                    End If
                    SetGlobalCallLogEntry(MyConverter.Messenger.Message(502).Text(GetImportPath, _
                                                                                  MyStore.StoreNo.ToString, _
                                                                                  MyStore.CurrentPeriodText))
                    ImportOkInternal = False
                    ImportOkAll = False
                Else
                    ' With TransCodeAlways every booking line needs a transcoding, so
                    ' SetAccountingTranscodings adds missing ones with target account 0; if it
                    ' added any, the import stops with message 426 before invoice rows are
                    ' written, and the new transcodings have to be completed first.
                    If AccountingProperties.TransCodeAlways Then
                        If SetAccountingTranscodings(MyResult.Invoices) Then
                            ImportOkAll = False
                            ImportOkInternal = False
                            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                                MyConverter.Messenger.Message(426).Show()
                            End If
                            SetGlobalCallLogEntry(MyConverter.Messenger.Message(426).Text)
                        End If
                    End If
                End If

                If (ImportOkInternal) Then
                    ' Pagination numbers: the store counter replaces the general one when it is
                    ' above 0, and the counter that was used gets the next free number afterwards.
                    ' Example: general counter 100, store counter 0 and 3 invoices give PaginNo
                    ' 100, 101, 102 and a general counter of 103.
                    Dim NextPaginNo As Integer = 0
                    Dim CurrIgnoreStoreNo As Boolean = False
                    If MyConverter.GeneralProperties.UseZalbeViaPaginNo Then
                        NextPaginNo = MyConverter.GeneralProperties.NextZalbeViaPaginNo
                        If AccountingProperties.NextZalbeViaPaginNo > 0 Then
                            NextPaginNo = AccountingProperties.NextZalbeViaPaginNo
                            CurrIgnoreStoreNo = True
                        End If
                    End If
                    Dim CurrPaginNo As Integer = NextPaginNo
                    Dim NewDataRow As DataRow

                    Dim InvoiceDataTbl As DataTable
                    Dim InvoiceAccTbl As DataTable

                    InvoiceDataTbl = MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceTableName)
                    InvoiceAccTbl = MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceAccountingAssignmentsTableName)

                    ' Invoices are written in the parser's order, so InvoiceID and PaginNo rise
                    ' together.
                    For Each Invoice As clsPDFInvoice In MyResult.Invoices.Members

                        NewDataRow = InvoiceDataTbl.NewRow()

                        NewDataRow.Item("StoreID") = MyStore.StoreID
                        NewDataRow.Item("StoreNo") = Invoice.StoreNo
                        NewDataRow.Item("InvoiceNo") = Invoice.InvoiceNo
                        NewDataRow.Item("InvoiceDate") = Invoice.InvoiceDate
                        NewDataRow.Item("InvoiceAmountBrut") = Invoice.InvoiceAmountBrutto
                        NewDataRow.Item("InvoiceAmountBrutDetails") = Invoice.InvoiceBruttoSum
                        NewDataRow.Item("PaginNo") = CurrPaginNo
                        NewDataRow.Item("FileName") = Invoice.FileName
                        NewDataRow.Item("FulLFileName") = Invoice.FullFileName
                        ' Header gross minus the sum of the line grosses, e.g. 119.00 minus 118.99
                        ' gives 0.01; ConvertInvoices books this as a rounding difference when
                        ' BookDifferences is set.
                        NewDataRow.Item("DifferenceAmount") = CDbl(Decimal.Subtract(Invoice.InvoiceAmountBrutto, Invoice.InvoiceBruttoSum))
                        CurrPaginNo += 1

                        InvoiceDataTbl.Rows.Add(NewDataRow)
                        NewDataRow.AcceptChanges()

                        ' The InvoiceID assigned by the auto-increment column is written back to
                        ' the parsed invoice, so the assignment lines below and the per-invoice
                        ' protocol entries after the loop refer to this row.
                        Invoice.InvoiceID = CInt(NewDataRow.Item("InvoiceID"))

                        Dim InvoiceAccountingRow As DataRow

                        For Each InvoiceAccounting As clsPDFInvoiceAccounting In Invoice.InvoiceAccountings

                            InvoiceAccountingRow = InvoiceAccTbl.NewRow
                            InvoiceAccountingRow.Item("InvoiceID") = Invoice.InvoiceID
                            InvoiceAccountingRow.Item("StoreID") = MyStore.StoreID
                            InvoiceAccountingRow.Item("Account") = InvoiceAccounting.Account
                            InvoiceAccountingRow.Item("AmountNet") = InvoiceAccounting.AmountNetto
                            InvoiceAccountingRow.Item("AmountBrut") = InvoiceAccounting.AmountBrutto
                            InvoiceAccountingRow.Item("VATAmount") = InvoiceAccounting.VAT
                            InvoiceAccountingRow.Item("VATPercent") = InvoiceAccounting.VATPercentage
                            InvoiceAccountingRow.Item("BookingText") = InvoiceAccounting.AccountName
                            InvoiceAccountingRow.Item("IsMerchValue") = InvoiceAccounting.IsMerchValue
                            InvoiceAccTbl.Rows.Add(InvoiceAccountingRow)
                            InvoiceAccountingRow.AcceptChanges()

                        Next

                        ' Archiving happens after the rows are written; the row's file names then
                        ' point to the archived copy, whose FullFileName the document export uses.
                        If ArchivePath.Length > 0 Then
                            Dim NewFullPDFFileName As String = ToArchive(Invoice.FullFileName, ArchivePath)
                            Dim NewPDFFileName As String = New System.IO.FileInfo(NewFullPDFFileName).Name
                            NewDataRow.Item("FileName") = NewPDFFileName
                            NewDataRow.Item("FulLFileName") = NewFullPDFFileName
                            NewDataRow.AcceptChanges()
                        End If

                        ' The total is read back from the stored row and later goes into the
                        ' import log rounded to two places.
                        ImportTotalAmountBrut += CDbl(NewDataRow.Item("InvoiceAmountBrut"))
                        ImportFilesCount += 1

                    Next

                    InvoiceDataTbl.AcceptChanges()
                    InvoiceAccTbl.AcceptChanges()

                    If CurrIgnoreStoreNo Then
                        AccountingProperties.NextZalbeViaPaginNo = CurrPaginNo
                        AccountingProperties.AcceptChanges()
                    Else
                        MyConverter.GeneralProperties.NextZalbeViaPaginNo = CurrPaginNo
                        MyConverter.GeneralProperties.NextZalbeViaPaginNo = CurrPaginNo
                    End If

                End If

                ' The parser protocol, the import log update, the per-invoice protocol entries and
                ' closing the progress form all run only when the parser returned an error log
                ' collection.
                If Not MyResult.ErrorLogImport Is Nothing Then

                    'Import-Protokoll-Eintrag erzeugen

                    For Each ErrLogEntry As ParseErrorLog In MyResult.ErrorLogImport

                        Dim ErrCondition As Boolean = True

                        ' Entries with the codes Init, Store_NrErr and PeriodErr are left out of
                        ' the protocol; every other entry is written with InvoiceID -1 and a note
                        ' whether the file was imported.
                        If (ErrLogEntry.ErrCode = ParseErrCode.Init) Then
                            ErrCondition = False
                        End If

                        If ErrCondition Then
                            If ErrLogEntry.ErrCode = ParseErrCode.Store_NrErr Then
                                ErrCondition = False
                            End If
                            If ErrLogEntry.ErrCode = ParseErrCode.PeriodErr Then
                                ErrCondition = False
                            End If
                        End If

                        If ErrCondition Then

                            Dim LogText As String = ErrLogEntry.LogText

                            If Not ErrLogEntry.fImport Then
                                LogText &= vbCrLf & "Die Datei wurde nicht importiert"
                            Else
                                LogText &= vbCrLf & "Die Datei wurde importiert"
                            End If
                            AddInvoiceImportProtocolEntry(GetInvoiceTableName, -1, LogText)

                        End If

                    Next

                    'Import-Log-Eintrag erzeugen

                    With ImportLog
                        ' The logged period is the store's current period, not the CurrYear and
                        ' CurrMonth arguments, which may have been zeroed for BookAlways.
                        .ImportDate = Now
                        .PeriodYear = MyStore.CurrentPeriodYear
                        .PeriodMonth = MyStore.CurrentPeriodMonth
                        .ImportedInvoicesCount = ImportFilesCount
                        .ImportedInvoicesTotalAmountBrut = Math.Round(ImportTotalAmountBrut, 2)
                        .AcceptChanges()
                    End With

                    ' Per-invoice conversion messages from the parser are protocolled under the
                    ' InvoiceID set during the row loop.
                    For Each Invoice As clsPDFInvoice In MyResult.Invoices.Members
                        If Not Invoice.ErrorLog Is Nothing AndAlso _
                           Invoice.ErrorLog.Count > 0 Then
                            For Each ErrLog As clsPDFParser.ConversionErrorLog In Invoice.ErrorLog
                                AddInvoiceImportProtocolEntry(GetInvoiceTableName, Invoice.InvoiceID, ErrLog.LogText)
                            Next
                        End If
                    Next

                    If Not MyfrmProg Is Nothing Then
                        MyfrmProg.Close()
                        MyfrmProg.Dispose()
                        MyfrmProg = Nothing
                    End If

                End If 'Not MyResult.ErrorLogImport Is Nothing Then

            Catch ex As Exception

                ' Any exception after the checks closes the progress form, removes the partial
                ' import without touching the global call log, and reports message 423 with
                ' exception text and stack trace.
                If Not MyfrmProg Is Nothing Then
                    MyfrmProg.Close()
                    MyfrmProg.Dispose()
                    MyfrmProg = Nothing
                End If

                ImportOkAll = False

                ClearData(False, False)

                If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                    MyConverter.Messenger.Message(423).Show(ex.Message & vbCrLf & ex.StackTrace)
                End If

                SetGlobalCallLogEntry(MyConverter.Messenger.Message(423).Text(ex.Message & vbCrLf & _
                                                                              ex.StackTrace))

            End Try
        End If

        Return ImportOkAll

    End Function

    ''' <summary>
    ''' Looks up an invoice row by store and InvoiceID and converts its InvoiceNo text with CInt; -1
    ''' means no row. A non-numeric invoice number makes CInt throw.
    ''' </summary>
    Friend Function GetInvoiceNo(ByVal InvoiceID As Integer) As Integer
        Dim Result As Integer = -1
        Dim InvoiceView As DataView = New DataView(MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceTableName), _
                                                   "StoreID=" & MyStore.StoreID.ToString & _
                                                   " AND InvoiceID=" & InvoiceID.ToString, _
                                                   "", DataViewRowState.CurrentRows)
        If InvoiceView.Count > 0 Then
            Result = CInt(InvoiceView.Item(0).Row.Item("InvoiceNo"))
        End If
        InvoiceView.Dispose()

        Return Result
    End Function

    ''' <summary>
    ''' Visits every assignment line of every parsed invoice without stopping early, so all missing
    ''' transcodings are added in one pass; returns True if at least one was added.
    ''' </summary>
    Friend Function SetAccountingTranscodings(ByVal Invoices As clsPDFInvoices) As Boolean

        Dim IsNewKontoEntry As Boolean = False

        For Each Invoice As clsPDFInvoice In Invoices.Members
            For Each InvoiceAcc As clsPDFInvoiceAccounting In Invoice.InvoiceAccountings
                If Me.SetAccountTranscoding(InvoiceAcc.Account, InvoiceAcc.IsMerchValue, CDbl(InvoiceAcc.VATPercentage)) Then
                    IsNewKontoEntry = True
                End If
            Next
        Next

        Return IsNewKontoEntry

    End Function

    ''' <summary>
    ''' Adds a transcoding for an account, merch flag and VAT rate unless a matching one exists, and
    ''' returns True only when it added a row. A row matches when AccountOrigin and VAT type are
    ''' equal and its value type is All, or MerchValueOnly for a merch line, or NoMerchValueOnly for
    ''' a cost line. Example: a row for account 3300 with NoMerchValueOnly does not cover a merch
    ''' line on 3300 at the same rate, so a MerchValueOnly row is added.
    ''' </summary>
    Friend Function SetAccountTranscoding(ByVal Account As Integer, _
                                          ByVal IsMerchValue As Boolean, _
                                          ByVal VATPercent As Double) As Boolean

        Dim AccountingTranscodingNew As NorroDex.tabStoreZalbeViaAccountingTranscodesRow

        Dim Result As Boolean = False
        Dim AccTranscodeExists As Boolean = False

        ' -1 means the converter has no VAT type for this rate, which aborts with
        ' MissingVATInfoException before any row is examined.
        Dim VATTypeID As Integer = MyConverter.GetVATTypeID(VATPercent)

        If VATTypeID = -1 Then
            Throw New MissingVATInfoException("Information zu Mehrwertsteuersatz " & _
                                              VATPercent.ToString & _
                                              " nicht gefunden.")
        End If

        'Ist Kontoumschlüsselunginformatin bereits vorhanden?

        For Each CurrView As DataRowView In AccountingTranscodings
            Dim CurrRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = _
                CurrView.Row
            If CurrRow.AccountOrigin = Account AndAlso _
               CurrRow.VATTypeID = VATTypeID Then
                Select Case CurrRow.AccountingValueTypeID
                    Case Converter.AccountingValueTypeIDs.All
                        'immer
                        AccTranscodeExists = True
                    Case Converter.AccountingValueTypeIDs.MerchValueOnly
                        'nur Wareneinkaufsbuchungen
                        If IsMerchValue Then
                            AccTranscodeExists = True
                        End If
                    Case Converter.AccountingValueTypeIDs.NoMerchValueOnly
                        'nur Kostenbuchungen
                        If Not IsMerchValue Then
                            AccTranscodeExists = True
                        End If
                End Select
                If AccTranscodeExists Then Exit For
            End If
        Next

        If Not AccTranscodeExists Then

            ' A new row books gross amounts, has no target account (AccountNew 0) and takes its
            ' tax key from GetVATKey, so AreAccountTranscodingsValid treats it as invalid until a
            ' target account is entered.
            AccountingTranscodingNew = _
                    MyConverter.StoresZalbeViaAccountingTranscodes.NewtabStoreZalbeViaAccountingTranscodesRow

            With AccountingTranscodingNew
                .StoreID = MyStore.StoreID
                .AccountOrigin = Account
                If IsMerchValue Then
                    .AccountingValueTypeID = Converter.AccountingValueTypeIDs.MerchValueOnly
                End If
                If Not IsMerchValue Then
                    ' nur Kostenbuchungen
                    .AccountingValueTypeID = Converter.AccountingValueTypeIDs.NoMerchValueOnly
                End If
                .BookingAmountTypeID = ZalbeVia.BookAmountTypeBrutID
                .AccountNew = 0
                .TaxKeyAccount = Me.GetVATKey(Account, VATPercent)
                .BookWithoutCostCenter = False
                .VATTypeID = VATTypeID
            End With

            AccountingTranscodings.Table.Rows.Add(AccountingTranscodingNew)
            AccountingTranscodingNew.AcceptChanges()
            AccountingTranscodings.Table.AcceptChanges()
            Result = True

        End If

        Return Result

    End Function

    ''' <summary>
    ''' Returns True only when every transcoding of the store has a target account other than 0; an
    ''' empty list is valid. Earlier errors are cleared on each row first, so rows that have been
    ''' completed lose their marks.
    ''' </summary>
    Friend Function AreAccountTranscodingsValid() As Boolean

        Dim TranscodingsValid As Boolean = True

        For Each CurrView As DataRowView In AccountingTranscodings

            Dim CurrRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = CurrView.Row
            CurrRow.SetColumnError("AccountNew", "")
            CurrRow.RowError = ""
            If CurrRow.AccountNew = 0 Then
                TranscodingsValid = False
                CurrRow.SetColumnError("AccountNew", MyConverter.Messenger.Message(428).Text)
                CurrRow.RowError = MyConverter.Messenger.Message(429).Text
            End If

        Next

        Return TranscodingsValid

    End Function

    ''' <summary>
    ''' Turns the imported invoices into booking rows. Creditor number and clearing account must
    ''' both be positive; both checks run, so two messages can appear, and fShowErrMsg only controls
    ''' these two. Then the old accounting table is replaced, the protocol is started, each invoice
    ''' is booked line by line or, without lines, on the clearing account, and summary lines close
    ''' the protocol. Any exception clears the partial result, reports message 437 in single-call
    ''' mode, logs it and returns False.
    ''' </summary>
    Friend Function ConvertInvoices(ByVal fShowErrMsg As Boolean) As Boolean

        Dim ConvertOkAll As Boolean = True
        Dim ConvertOkInternal As Boolean = True

        Try

            'Prüfen, ob grundlegende Informationen vorhanden sind

            If AccountingProperties.CreditorNo <= 0 Then
                ConvertOkInternal = False
                ConvertOkAll = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(435).Show()
                End If
            End If

            If AccountingProperties.ClearingAccount <= 0 Then
                ConvertOkInternal = False
                ConvertOkAll = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(502665).Show()
                End If
            End If

            'Eventuell vorhandene finanzbuchhaltungstabelle löschen und neu erstellen

            Dim MyAccountingConverter As AccountingConverterBasics = Nothing
            Dim CurrCreditorNo As Integer = 0
            Dim CurrImmediateCostCenter As String = ""
            Dim CurrImmediateCostUnit As String = ""
            Dim SummarySectionIsMulti As Boolean = False
            Dim InvoicesCount As Integer = 0
            Dim TotalAmountBrutto As Double = 0
            Dim CurrInvoicesList As String = ""

            ' ClearData with OnlyExport True removes the previous conversion output, conversion
            ' protocol and export log while keeping the imported invoices, and an empty accounting
            ' table is then created under the name GetAccountingTableName gives later lookups.
            If ConvertOkInternal Then

                'Eventuell vorhandene allgemeine ZalbeVia Tabelle löschen und neu aufbauen
                ClearData(True, True)

                MyAccountingConverter = New AccountingConverterBasics
                MyAccountingConverter.Store = MyStore
                MyAccountingConverter.CreateAccountingTable(MyConverter.ZalbeViaAccountingDataSet, GetAccountingTableName)
            End If

            If ConvertOkInternal Then

                Dim CurrMsgText As String
                Dim InvoiceDataTbl As DataTable
                Dim InvoiceAccountingsTbl As DataTable
                Dim AccountingTbl As DataTable

                Dim CurrInvoiceNo As String
                Dim CurrDocNo1 As String
                Dim CurrDocNo2 As String
                Dim CurrDocDate As Date
                Dim CurrBookingDate As Date
                Dim InvoiceAmountBrut As Decimal
                Dim ErrorText As String

                ' The first protocol line (message 438) carries store number, period, import date
                ' and the current time.
                With ImportLog
                    CurrMsgText = MyConverter.Messenger.Message(438).Text( _
                            MyStore.StoreNo.ToString, MyStore.CurrentPeriodText, _
                            .ImportDate.Date.ToString, Now.ToString.Trim)
                    AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                      -1, _
                                                      CurrMsgText)
                End With

                ' SummarySectionIsMulti becomes True as soon as one import protocol entry exists;
                ' it later selects the closing message 440 instead of 439.
                For Each ImportProtoRowView As DataRowView In InvoicesImportProtocol
                    SummarySectionIsMulti = True
                    Dim ImportProtocolRow As NorroDex.tabStoreZalbeViaInvoiceImportProtocolRow = ImportProtoRowView.Row
                    AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                      ImportProtocolRow.InvoiceID, _
                                                      ImportProtocolRow.ProtocolText)
                Next

                InvoiceDataTbl = MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceTableName)
                InvoiceAccountingsTbl = MyConverter.ZalbeViaAccountingDataSet.Tables(GetInvoiceAccountingAssignmentsTableName)
                AccountingTbl = MyConverter.ZalbeViaAccountingDataSet.Tables(GetAccountingTableName)

                CurrCreditorNo = AccountingProperties.CreditorNo
                ' The store's account prolongation is appended as digits, e.g. creditor 70001 with
                ' prolongation "01" becomes 7000101; a result beyond the Integer range makes CInt
                ' throw and aborts the conversion.
                CurrCreditorNo = CInt(CurrCreditorNo.ToString & MyStore.AccountingProperties.AccountProlongation.Trim)
                Dim CurrPaginNo As Integer

                If MyStore.HasCostCenter Then
                    CurrImmediateCostCenter = MyStore.Properties.StoreCostCenter
                    CurrImmediateCostUnit = MyStore.Properties.StoreCostUnit
                End If

                InvoicesCount = InvoiceDataTbl.Rows.Count
                For Each InvoiceRow As DataRow In InvoiceDataTbl.Rows

                    CurrDocDate = CDate(InvoiceRow.Item("InvoiceDate"))
                    CurrBookingDate = CurrDocDate.Date
                    CurrInvoiceNo = InvoiceRow.Item("InvoiceNo").ToString
                    CurrPaginNo = InvoiceRow.Item("PaginNo")
                    CurrDocNo1 = ""
                    CurrDocNo2 = ""

                    ' Picks the document number field per accounting system: Datev and Sage use
                    ' DocNo1, SBW uses DocNo2; any other system throws and aborts the whole
                    ' conversion. GetAccountingDocuments checks the same fields during export.
                    Select Case Me.MyConverter.AccountingSystem

                        Case "Datev Kanzlei-Rewe"
                            CurrDocNo1 = CurrInvoiceNo
                            CurrDocNo2 = ""

                        Case "SBW-Rewe 32"
                            CurrDocNo1 = ""
                            CurrDocNo2 = CurrInvoiceNo

                        Case "Sage Office Line"
                            CurrDocNo1 = CurrInvoiceNo
                            CurrDocNo2 = ""

                        Case Else

                            Throw New ApplicationException("Anfordeurng Beleg-Nr. ZalbeVia für unbekanntes Finanzbuchhaltungssystem!")

                    End Select

                    Dim fHasInvoiceAccountAssignments As Boolean = False

                    ' The view over this invoice's lines is disposed by the Using block once they
                    ' are processed.
                    Using InvoiceAccountingsView As DataView = _
                        New DataView(InvoiceAccountingsTbl, "InvoiceID=" & _
                                                           InvoiceRow.Item("InvoiceID").ToString.Trim, _
                                                           "", DataViewRowState.CurrentRows)

                        If Not (InvoiceAccountingsView Is Nothing) AndAlso _
                           InvoiceAccountingsView.Count > 0 Then

                            fHasInvoiceAccountAssignments = True
                            Dim VATP As Decimal = 0
                            Dim AccNo As String = ""
                            Dim AmountBrut As Decimal = 0
                            Dim DestAccount As Integer = 0
                            Dim TranscodeDestAccount As Integer = 0
                            Dim CCenter As String = ""
                            Dim CUnit As String = ""

                            ' Lines are processed in view order, and DestAccount, tax key, cost
                            ' center, cost unit and VATP keep the values left by the last line
                            ' that set them, which the difference booking reuses.
                            For Idx As Integer = 0 To InvoiceAccountingsView.Count - 1

                                Dim InvoiceAccount As DataRow = InvoiceAccountingsView(Idx).Row

                                ' Lines with a net amount of 0 create no booking, though the
                                ' rounding-difference step below still runs on the last line.
                                If Not (CDec(InvoiceAccount.Item("AmountNet")) = 0) Then

                                    AccNo = InvoiceAccount.Item("BookingText").ToString
                                    ' With pagination the booking text is prefixed, e.g. PaginNo
                                    ' 57 and text "Fracht" give "#57# Fracht"; PaginNo 0 leaves it
                                    ' unchanged.
                                    If (CurrPaginNo > 0) Then
                                        AccNo = "#" & CurrPaginNo.ToString & "# " & AccNo
                                    End If

                                    VATP = CDec(InvoiceAccount.Item("VATPercent"))

                                    ' With TransCodeAlways a missing transcoding throws here and
                                    ' aborts the conversion; otherwise Nothing selects the
                                    ' untranscoded booking below.
                                    Dim TranscodeRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = _
                                            GetAccountTranscoding(CInt(InvoiceAccount.Item("Account")), _
                                                                  CBool(InvoiceAccount.Item("IsMerchValue")), _
                                                                  CDbl(InvoiceAccount.Item("VATPercent")))

                                    ' Each line starts without cost center and cost unit.
                                    CCenter = ""
                                    CUnit = ""
                                    If Not TranscodeRow Is Nothing Then
                                        ' Brut books the AmountBrut column and net the AmountNet
                                        ' column.
                                        Select Case TranscodeRow.BookingAmountTypeID
                                            Case ZalbeVia.BookAmountTypeBrutID
                                                AmountBrut = CDec(InvoiceAccount.Item("AmountBrut"))
                                            Case ZalbeVia.BookAmountTypeNetID
                                                AmountBrut = CDec(InvoiceAccount.Item("AmountNet"))
                                        End Select
                                        ' An empty TaxKeyAccount becomes tax key 0.
                                        TranscodeDestAccount = If(TranscodeRow.Item("TaxKeyAccount").ToString.Trim.Length > 0, CInt(TranscodeRow.Item("TaxKeyAccount")), 0)
                                        DestAccount = CInt(TranscodeRow.Item("AccountNew").ToString)
                                        ' Cost center and unit apply only for stores with cost
                                        ' centers and transcodings not marked
                                        ' BookWithoutCostCenter; empty values in the transcoding
                                        ' fall back to the store's own cost center and unit.
                                        If MyStore.HasCostCenter AndAlso Not CBool(TranscodeRow.Item("BookWithoutCostCenter")) Then
                                            CCenter = TranscodeRow.Item("CostCenter").ToString.Trim
                                            If CCenter.Length = 0 Then
                                                CCenter = CurrImmediateCostCenter
                                            End If
                                            CUnit = TranscodeRow.Item("CostUnit").ToString.Trim
                                            If CUnit.Length = 0 Then
                                                CUnit = CurrImmediateCostUnit
                                            End If
                                        End If
                                    Else
                                        ' Without a transcoding the original account is booked
                                        ' with the gross amount, no cost center, and the tax key
                                        ' GetVATKey gives for that account and rate, or 0 when it
                                        ' returns "".
                                        DestAccount = CInt(InvoiceAccount.Item("Account"))
                                        AmountBrut = CDec(InvoiceAccount.Item("AmountBrut"))
                                        VATP = CDec(InvoiceAccount.Item("VATPercent"))
                                        Dim VATKey As String = Me.GetVATKey(DestAccount, CDbl(VATP))
                                        If VATKey.Trim.Length > 0 Then
                                            TranscodeDestAccount = CInt(VATKey)
                                        Else
                                            TranscodeDestAccount = 0
                                        End If
                                    End If

                                    ' A chosen amount of 0 produces no booking.
                                    If Not (AmountBrut = 0) Then

                                        ' The prolongation is appended to the target account, e.g.
                                        ' 3300 with "01" gives 330001; DestAccount keeps this
                                        ' value, so a following difference booking uses the
                                        ' prolonged account.
                                        DestAccount = CInt(DestAccount.ToString.Trim & _
                                                           MyStore.AccountingProperties.AccountProlongation.Trim)

                                        ' Amounts are passed with reversed sign, e.g. a gross
                                        ' 119.00 is handed over as -119.00, together with the
                                        ' creditor number, document numbers, booking text and the
                                        ' invoice's ID.
                                        MyAccountingConverter.AddZalbeViaRow(AccountingTbl, _
                                                                            MyStore.StoreID, _
                                                                            CurrBookingDate, _
                                                                            CDbl(Decimal.Multiply(AmountBrut, -1)), _
                                                                            "", _
                                                                            TranscodeDestAccount.ToString, _
                                                                            DestAccount, _
                                                                            "", _
                                                                            CurrCreditorNo, _
                                                                            CCenter, _
                                                                            CUnit, _
                                                                            CurrDocNo1, _
                                                                            CurrDocNo2, _
                                                                            AccNo, _
                                                                            CInt(InvoiceRow.Item("InvoiceID")), _
                                                                            VATP)
                                    End If

                                End If

                                ' On the invoice's last line, with BookDifferences set, a non-zero
                                ' DifferenceAmount from the import is booked with reversed sign
                                ' using the account, tax key, cost center and VAT rate left by the
                                ' lines, and noted in the protocol. Example: a difference of 0.01
                                ' gives a booking of -0.01 with text "Rundungsdifferenz".
                                If Idx = InvoiceAccountingsView.Count - 1 AndAlso MyStore.ZalbeVia.AccountingProperties.BookDifferences Then

                                    ' Rundungsdifferenz ausbuchen
                                    Dim DifferenceAmount As Double = CDbl(InvoiceRow.Item("DifferenceAmount"))

                                    If Not (DifferenceAmount = 0) Then

                                        MyAccountingConverter.AddZalbeViaRow(AccountingTbl, _
                                                                            MyStore.StoreID, _
                                                                            CurrBookingDate, _
                                                                            DifferenceAmount * -1, _
                                                                            "", _
                                                                            TranscodeDestAccount.ToString, _
                                                                            DestAccount, _
                                                                            "", _
                                                                            CurrCreditorNo, _
                                                                            CCenter, _
                                                                            CUnit, _
                                                                            CurrDocNo1, _
                                                                            CurrDocNo2, _
                                                                            "Rundungsdifferenz", _
                                                                            CInt(InvoiceRow.Item("InvoiceID")), _
                                                                            VATP)

                                        ' Example text: "Rechnung-Nr.4711: Rundungsdifferenz 0.01
                                        ' € wurde ausgebucht. (Kto. 330001)", with the decimal
                                        ' separator of the current culture.
                                        Dim DifferenceText As String = "Rechnung-Nr." & InvoiceRow.Item("InvoiceNo").ToString & _
                                                                       ": Rundungsdifferenz " & Format(DifferenceAmount, "0.00") & _
                                                                       " € wurde ausgebucht. (Kto. " & DestAccount.ToString & ")"
                                        AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                                          CInt(InvoiceRow.Item("InvoiceID")), _
                                                                          DifferenceText)

                                    End If

                                End If
                            Next
                        End If

                    End Using

                    ' An invoice without any assignment lines and with non-zero gross is booked in
                    ' full on the clearing account, without tax key and with VAT 0, and the
                    ' protocol asks for manual booking. An invoice whose lines all had net 0 still
                    ' counts as having lines and gets no booking here.
                    If Not fHasInvoiceAccountAssignments AndAlso Not (CType(InvoiceRow.Item("InvoiceAmountBrut"), Decimal) = 0) Then

                        ' Rechnungskopfdaten übertragen

                        InvoiceAmountBrut = CType(InvoiceRow.Item("InvoiceAmountBrut"), Decimal)

                        MyAccountingConverter.AddZalbeViaRow(AccountingTbl, _
                                                            MyStore.StoreID, _
                                                            CurrBookingDate, _
                                                            CDbl(Decimal.Multiply(InvoiceAmountBrut, -1)), _
                                                            "", _
                                                            "", _
                                                            CInt(AccountingProperties.ClearingAccount), _
                                                            "", _
                                                            CurrCreditorNo, _
                                                            CurrImmediateCostCenter, _
                                                            CurrImmediateCostUnit, _
                                                            CurrDocNo1, _
                                                            CurrDocNo2, _
                                                            "Gesamtsumme Rechnung", _
                                                            CInt(InvoiceRow.Item("InvoiceID")), _
                                                            0D)

                        ErrorText = "Rechnung-Nr.{0}: Die Rechnung enthält keine Kontierungsinformationen und wurde deshalb auf das Klärungskonto gebucht!" & vbCrLf & "Die Rechnung muss von Hand gebucht werden!"
                        ErrorText = String.Format(ErrorText, InvoiceRow.Item("InvoiceNo").ToString)
                        AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                          CInt(InvoiceRow.Item("InvoiceID")), _
                                                          ErrorText)

                    End If

                    ' The total and the invoice list include every invoice row, also those that
                    ' produced no booking.
                    TotalAmountBrutto += CDbl(CDec(InvoiceRow.Item("InvoiceAmountBrut")))

                    If CurrInvoicesList = "" Then
                        CurrInvoicesList = InvoiceToInvoiceListString(InvoiceRow)
                    Else
                        CurrInvoicesList &= vbCrLf & InvoiceToInvoiceListString(InvoiceRow)
                    End If

                Next

                AccountingTbl.AcceptChanges()

                ' The header's column positions match the padding in InvoiceToInvoiceListString.
                CurrInvoicesList = "Liste der gebuchten Rechnungen:" & _
                                   vbCrLf & vbCrLf & _
                                   "Rechnungs-Nr.   Rechnungs-Datum       Gesamt-Brutto" & _
                                   CurrInvoicesList

                AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                  -1, _
                                                  CurrInvoicesList)

                ' Rounded to two places before message 443 receives the invoice count and the
                ' formatted total.
                TotalAmountBrutto = Math.Round(TotalAmountBrutto, 2)
                CurrMsgText = MyConverter.Messenger.Message(443).Text(InvoicesCount.ToString, _
                                                                      Format(TotalAmountBrutto, "###,###,##0.00"))
                AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                  -1, _
                                                  CurrMsgText)
                If Not SummarySectionIsMulti Then
                    CurrMsgText = MyConverter.Messenger.Message(439).Text
                    AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                      -1, _
                                                      CurrMsgText)
                Else
                    CurrMsgText = MyConverter.Messenger.Message(440).Text()
                    AddInvoiceConversionProtocolEntry(GetAccountingTableName, _
                                                      -1, _
                                                      CurrMsgText)
                End If

            End If

        Catch ex As Exception
            ' The handler removes the partial accounting table and conversion protocol but keeps
            ' the global call log, to which the error with stack trace is then appended.
            ConvertOkAll = False
            ClearData(True, False)
            If MyConverter.ImportMode = Converter.ImportModes.SingleCall Then
                MyConverter.Messenger.Message(437).Show(ex.Message & vbCrLf & ex.StackTrace)
            End If
            SetGlobalCallLogEntry(MyConverter.Messenger.Message(437).Text(ex.Message & vbCrLf & _
                                                                          ex.StackTrace))
        End Try

        Return ConvertOkAll

    End Function

    ''' <summary>
    ''' Returns the first transcoding matching account, VAT type and merch flag by the same rules
    ''' SetAccountTranscoding uses. Without a match it returns Nothing, unless TransCodeAlways is
    ''' set, in which case it throws MissingAccountTranscodingException naming account and rate,
    ''' e.g. "7.00 %" with the culture's separator.
    ''' </summary>
    Private Function GetAccountTranscoding(ByVal AccountOrigin As Integer, _
                                           ByVal IsMerch As Boolean, _
                                           ByVal VATPercent As Double) _
                                           As NorroDex.tabStoreZalbeViaAccountingTranscodesRow

        Dim AccountingTranscodeRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = Nothing
        Dim Match As Boolean = False

        For Each TranscodeRowView As DataRowView In AccountingTranscodings

            Dim TranscodeRow As NorroDex.tabStoreZalbeViaAccountingTranscodesRow = TranscodeRowView.Row

            If TranscodeRow.AccountOrigin = AccountOrigin AndAlso _
               MyConverter.GetVATTypeID(VATPercent) = TranscodeRow.VATTypeID Then

                If TranscodeRow.AccountingValueTypeID = _
                    Converter.AccountingValueTypeIDs.All Then
                    Match = True
                End If

                If TranscodeRow.AccountingValueTypeID = _
                    Converter.AccountingValueTypeIDs.MerchValueOnly And _
                    IsMerch Then
                    Match = True
                End If

                If TranscodeRow.AccountingValueTypeID = _
                    Converter.AccountingValueTypeIDs.NoMerchValueOnly And _
                    Not IsMerch Then
                    Match = True
                End If

            End If

            If Match Then
                AccountingTranscodeRow = TranscodeRow
                Exit For
            End If

        Next

        If AccountingProperties.TransCodeAlways AndAlso AccountingTranscodeRow Is Nothing Then
            Throw New MissingAccountTranscodingException("Kontenumschlüsselung für Konto " & _
                                                         AccountOrigin.ToString & " und Steuersatz " & _
                                                         Format(VATPercent, "0.00") & _
                                                         " % nicht gefunden!")
        End If

        Return AccountingTranscodeRow

    End Function

    ''' <summary>
    ''' Exports the current booking rows to a file for the configured accounting system. The checks
    ''' run in order, each only if the previous passed: bookings present, mandate number, for Datev
    ''' the consultant number and impersonal account length, cost center, export path and, for
    ''' export with documents, work path and document infos. On success the export log gets file
    ''' name, time and count. Messages for the plain checks depend on fShowErrMsg, while the
    ''' document and exception messages are always shown.
    ''' </summary>
    Friend Function ExportAccountingData(ByVal fShowErrMsg As Boolean) As Boolean

        Dim ExportOkAll As Boolean = True

        Dim MandateNo As Integer = 0
        Dim DatevBeraterNo As Integer = 0
        Dim ExportPath As String = ""
        Dim WorkingPath As String = ""
        Dim CostCircle As Integer = 0
        Dim ExportedCounter As Integer = 0
        Dim ExportFileName As String = ""

        Dim ExpAccountingDataView As DataView = AccountingData
        Dim DocInfos As List(Of AccountingExportConverter.AccountingDocumentInfo) = Nothing

        Try

            ' The store is replaced by the converter's current store; the views and rows cached by
            ' the Store setter are not rebuilt here.
            MyStore = MyConverter.Store

            Dim MyAccountingExportConverter As New AccountingExportConverter(MyConverter)
            ' Largest account number that fits the impersonal account length, e.g. length 4 gives
            ' 10^4 - 1 = 9999; it is passed to the Datev XML writer.
            Dim MaxImpersonalAccount As Integer = CInt(Math.Pow(10, MyStore.AccountingProperties.ImpersonalAccountsLength)) - 1

            'Fehler, wenn keine exportierbaren Buchungen gefunden wurden

            If (ExpAccountingDataView Is Nothing OrElse ExpAccountingDataView.Count <= 0) Then

                ExportOkAll = False
                If fShowErrMsg Then
                    MyConverter.Messenger.Message(449).Show()
                End If

            End If

            If ExportOkAll Then

                ' GetMandateNo and the getters below show their own messages when fShowErrMsg is
                ' set and signal failure by 0, a negative length or an invalid result.
                MandateNo = MyStore.GetMandateNo(fShowErrMsg)
                If MandateNo = 0 Then
                    ExportOkAll = False
                End If

            End If

            If ExportOkAll AndAlso (MyConverter.AccountingSystem = "Datev Kanzlei-Rewe") Then

                DatevBeraterNo = MyConverter.GetDatevBeraterNo(fShowErrMsg)
                If DatevBeraterNo = 0 Then
                    ExportOkAll = False
                End If

            End If

            If ExportOkAll AndAlso MyConverter.AccountingSystem = "Datev Kanzlei-Rewe" Then

                If MyStore.GetImpersonalAccountLength(fShowErrMsg) < 0 Then ExportOkAll = False

            End If

            'Wenn Nicht-ZalbeVia Konto nach Kontolänge->Kostenkreis-Tabelle sucht, Konto ohne Verlängerung aufbauen

            If ExportOkAll Then

                ' The cost center circle is passed on only to the SBW export.
                Dim CostCenterResult As Store.GetCostCenterResult = MyStore.GetCostCenter(fShowErrMsg)
                If Not CostCenterResult.IsValid Then
                    ExportOkAll = False
                Else
                    CostCircle = CostCenterResult.CostCenterCircle
                End If

            End If

            If ExportOkAll Then

                ExportPath = GetAccountingDataExportPath(fShowErrMsg)
                If ExportPath = "" Then
                    ExportOkAll = False
                End If

            End If

            'Export mit Belegen - Arbeitspfad und Belegzuordnungen ermitteln

            If AccountingProperties.ExportWithDocuments Then

                If ExportOkAll Then

                    WorkingPath = GetWorkPath(True)
                    If WorkingPath = "" Then
                        ExportOkAll = False
                    End If

                End If

                If ExportOkAll Then

                    Try

                        ' GetAccountingDocuments throws when a booking cannot be matched to an
                        ' invoice or fails its date or document number check; an empty list counts
                        ' as failure with message 502614.
                        DocInfos = GetAccountingDocuments(ExpAccountingDataView)
                        If DocInfos Is Nothing OrElse DocInfos.Count <= 0 Then
                            MyConverter.Messenger.Message(502614).Show()
                            ExportOkAll = False
                        End If

                    Catch ex As Exception

                        ExportOkAll = False
                        Dim DocInfoAlreadyShown As Boolean = False

                        ' A missing invoice row is shown with message 502608 and the exception
                        ' text; other exceptions are shown with 502609.
                        If TypeOf ex Is InvoiceDocInfoNotFoundException Then
                            DocInfoAlreadyShown = True
                            MyConverter.Messenger.Message(502608).Show(ex.Message)
                        End If

                        If TypeOf ex Is InvoiceDocInfoNotFoundException Then
                            DocInfoAlreadyShown = True
                            MyConverter.Messenger.Message(502608).Show(ex.Message)
                        End If

                        If Not (DocInfoAlreadyShown) Then
                            MyConverter.Messenger.Message(502609).Show(ex.Message)
                        End If

                    End Try

                End If

                If ExportOkAll Then

                    Dim CheckDocumentFields As Boolean = True

                    If AccountingProperties.ExportWithDocuments Then
                        CheckDocumentFields = False
                    End If

                    If MyConverter.AccountingSystem = "SBW-Rewe 32" Then
                        CheckDocumentFields = False
                    End If

                    If CheckDocumentFields Then

                        Dim DebitCounter As Integer = 0
                        Dim CreditCounter As Integer = 0

                        For Each CurrView As DataRowView In AccountingData

                            Dim CUrrRow As DataRow = CurrView.Row

                            Dim Account As Integer = CInt(CUrrRow.Item("Account"))
                            Dim ContraAccount As Integer = CInt(CUrrRow.Item("ContraAccount"))
                            Dim DocNo1 As String = CUrrRow.Item("DocNo1").ToString.Trim
                            Dim Amount As Decimal = CDec(CInt(CUrrRow.Item("Amount")))
                            Dim DocDate As Date = CDate(CUrrRow.Item("BookingDate"))
                            Dim VATPercent As Decimal = CType(CUrrRow.Item("VATPercent"), Decimal)

                            If DocNo1.Trim.Length = 0 Then
                                Dim Msg As String = "Buchung vom " & Format(DocDate, "dd.MM.yyyy") & ", Betrag " & Format(Amount, "0.00")
                                MyConverter.Messenger.Message(502611).Show(Msg)
                                ExportOkAll = False
                                Exit For
                            End If

                            If VATPercent = 0 Then
                                MyConverter.Messenger.Message(502612).Show(DocNo1)
                                ExportOkAll = False
                                Exit For
                            End If

                            If (Account <= MaxImpersonalAccount) Then DebitCounter += 1
                            If (Account > MaxImpersonalAccount) Then CreditCounter += 1
                            If (ContraAccount <= MaxImpersonalAccount) Then DebitCounter += 1
                            If (ContraAccount > MaxImpersonalAccount) Then CreditCounter += 1

                            If Not (CreditCounter = 1) Or Not (DebitCounter = 1) Then
                                ExportOkAll = False
                                MyConverter.Messenger.Message(502610).Show(DocNo1)
                                Exit For
                            End If

                        Next

                    End If

                End If

            End If

            If ExportOkAll Then

                Select Case MyConverter.AccountingSystem

                    ' Datev without documents writes the PV or CSV format chosen in the general
                    ' properties; with another format ID nothing is written and the export log
                    ' gets count 0 and an empty file name.
                    Case "Datev Kanzlei-Rewe"

                        If Not AccountingProperties.ExportWithDocuments Then

                            'Ohne Belege

                            If MyConverter.GeneralProperties.AccountingExportFormatID = _
                                Converter.AccountingExportFormatIDs.DatevPV Then

                                Dim CreateDatevReweFileResult As AccountingExportConverter.CreateDatevReweFileResult = _
                                    MyAccountingExportConverter.CreateDatevReweFilePV(ExpAccountingDataView, _
                                                                                  ExportPath, _
                                                                                  MandateNo, _
                                                                                  DatevBeraterNo, _
                                                                                  MyStore.AccountingProperties.ImpersonalAccountsLength, _
                                                                                  MyStore.CurrentPeriodYear, _
                                                                                  MyStore.CurrentPeriodMonth, _
                                                                                  MyStore.AccountingProperties.FinancialYearBeginMonth)

                                ExportedCounter = CreateDatevReweFileResult.WriteCounter
                                ExportFileName = CreateDatevReweFileResult.CreatedFileName

                            End If

                            If MyConverter.GeneralProperties.AccountingExportFormatID = _
                                Converter.AccountingExportFormatIDs.DatevCSV Then

                                Dim CreateDatevReweFileResult As AccountingExportConverter.CreateDatevReweFileResult = _
                                    MyAccountingExportConverter.CreateDatevReweFileCSV(ExpAccountingDataView, _
                                                                                  ExportPath, _
                                                                                  MandateNo, _
                                                                                  DatevBeraterNo, _
                                                                                  MyStore.AccountingProperties.ImpersonalAccountsLength, _
                                                                                  MyStore.CurrentPeriodYear, _
                                                                                  MyStore.CurrentPeriodMonth, _
                                                                                  MyStore.StoreNo, _
                                                                                  MyStore.AccountingProperties.FinancialYearBeginMonth, _
                                                                                  "ZalbeVia")

                                ExportedCounter = CreateDatevReweFileResult.WriteCounter
                                ExportFileName = CreateDatevReweFileResult.CreatedFileName

                            End If

                        Else

                            'Mit Belegen

                            Dim DatevWriter As New clsDatevXMLWriter(MyConverter, _
                                                                     DatevBeraterNo, _
                                                                     MandateNo, _
                                                                     clsDatevXMLWriter.DatevXMLDocTypes.Eingangsrechnungen, _
                                                                     WorkingPath, _
                                                                     ExportPath, _
                                                                     AccountingData, _
                                                                     DocInfos, _
                                                                     MaxImpersonalAccount)

                            ' With documents the XML writer receives the booking view, the
                            ' document infos and MaxImpersonalAccount, and returns the written
                            ' booking count and file name.
                            Dim WriteResult As clsDatevXMLWriter.WriteResult = DatevWriter.Write

                            ExportedCounter = WriteResult.WrittenBookings
                            ExportFileName = WriteResult.ExportFileName

                            GC.Collect()

                        End If

                    Case "SBW-Rewe 32"

                        ' SBW receives DocInfos, which are filled only when exporting with
                        ' documents and Nothing otherwise.
                        Dim CreateSBSFileResult As AccountingExportConverter.CreateSBSFileResult = _
                            MyAccountingExportConverter.CreateSBSFile(ExpAccountingDataView, _
                                                                      Converter.AccountingDataTypes.ZalbeViaData, _
                                                                      DocInfos, _
                                                                      ExportPath, _
                                                                      MandateNo, _
                                                                      MyStore.CurrentPeriodYear, _
                                                                      MyStore.CurrentPeriodMonth, _
                                                                      MyStore.AccountingProperties.FinancialYearBeginMonth, _
                                                                      CostCircle)
                        ExportedCounter = CreateSBSFileResult.WriteCounter
                        ExportFileName = CreateSBSFileResult.CreatedFileName

                    Case "Sage Office Line"

                        Dim CreateSageFileResult As AccountingExportConverter.CreateSageFileResult = _
                            MyAccountingExportConverter.CreateSageFile(ExpAccountingDataView, _
                                                                       Converter.AccountingDataTypes.ZalbeViaData, _
                                                                       ExportPath, _
                                                                       MandateNo)
                        ExportedCounter = CreateSageFileResult.WriteCounter
                        ExportFileName = CreateSageFileResult.CreatedFileName

                    ' An unknown accounting system writes nothing, but the export log below is
                    ' still rewritten with count 0.
                    Case Else

                End Select

                'Export-Log-Eintrag vorbereiten

                ClearExportLog()

                'Export-Log-Eintrag erzeugen

                With ExportLog

                    ' The new values are set in one edit and committed on row and table, so the
                    ' export log holds only the latest export.
                    .BeginEdit()
                    .ExportFileName = ExportFileName
                    .ExportDate = Now
                    .ExportedBookingsCount = ExportedCounter
                    .EndEdit()
                    .AcceptChanges()

                    .Table.AcceptChanges()

                End With

            End If

        Catch ex As Exception
            ' Any exception makes the export fail and always shows message 450 with exception text
            ' and stack trace, regardless of fShowErrMsg.
            ExportOkAll = False
            MyConverter.Messenger.Message(450).Show(ex.Message & vbCrLf & _
                                                    ex.StackTrace)
        End Try

        Return ExportOkAll

    End Function

    ''' <summary>
    ''' Derives the tax key text for an account and VAT rate. Accounts 3300 to 3309 and 3400 to 3409
    ''' get "40" only at the no-VAT type and no key at other rates; all other accounts get a key
    ''' only for the full and reduced types: "8" and "9" under Datev, "1" and "2" under SBW, and ""
    ''' elsewhere. Example: account 3402 at the no-VAT type gives "40", account 4000 at the reduced
    ''' type under SBW gives "2". An unknown rate throws MissingVATInfoException.
    ''' </summary>
    Friend Function GetVATKey(ByVal Account As Integer, ByVal VAtPercent As Double) As String

        Dim VatKey As String = ""

        Dim VATTypeID As Integer = MyConverter.GetVATTypeID(VAtPercent)

        If VATTypeID = -1 Then
            Throw New MissingVATInfoException("Information zu Mehrwertsteuersatz " & _
                                              VAtPercent.ToString & _
                                              " nicht gefunden.")
        End If

        Dim fIsImpersonalAccount As Boolean = False

        If Account >= 3300 And Account <= 3309 Then fIsImpersonalAccount = True
        If Account >= 3400 And Account <= 3409 Then fIsImpersonalAccount = True

        Select Case VATTypeID

            Case Converter.VATTypeID.NoVATID
                If fIsImpersonalAccount Then
                    VatKey = "40"
                End If

            Case Converter.VATTypeID.FullVatID

                If Not fIsImpersonalAccount Then

                    Select Case MyConverter.AccountingSystem

                        Case "Datev Kanzlei-Rewe"
                            VatKey = "8"
                        Case "SBW-Rewe 32"
                            VatKey = "1"
                        Case Else

                    End Select

                End If

            Case Converter.VATTypeID.RedVATID
                If Not fIsImpersonalAccount Then

                    Select Case MyConverter.AccountingSystem

                        Case "Datev Kanzlei-Rewe"
                            VatKey = "9"
                        Case "SBW-Rewe 32"
                            VatKey = "2"
                        Case Else

                    End Select

                End If

            Case Else

        End Select

        Return VatKey

    End Function

    ''' <summary>
    ''' Builds one document info per invoice from the booking rows, for exports with documents. For
    ''' each booking it finds the invoice row with the same ID by scanning all invoices, computes
    ''' the invoice's sums, checks the booking date and document number against the invoice, and
    ''' either appends the booking's AccountingDataID to that invoice's entry or creates the entry
    ''' with it. Any booking that cannot be matched or fails a check aborts the whole list by
    ''' throwing.
    ''' </summary>
    Private Function GetAccountingDocuments(ByVal AccountingData As DataView) As List(Of AccountingExportConverter.AccountingDocumentInfo)

        Dim BookingDocumentMapList As New List(Of AccountingExportConverter.AccountingDocumentInfo)
        Dim BusinessPartner As New AccountingExportConverter.PersonalAccountMasterData(AccountingProperties.CreditorNo, _
                                                                                        ZalbeViaName, _
                                                                                        ZalbeViaStreet, _
                                                                                        ZalbeViaZIPCode, _
                                                                                        ZalbeViaCity, _
                                                                                        ZalbeViaCountry, _
                                                                                        ZalbeViaUSTId)

        For Each AcountingRowView As DataRowView In AccountingData

            Dim fInvoiceInfoValid As Boolean = True ' Annehme, dass Rechnungsdaten richtig sind, bis Gegenteil bewiesen
            Dim fDocInfoFound As Boolean = False
            Dim fInvoiceSumsFound As Boolean = False

            Dim CurrAccountingRow As DataRow = AcountingRowView.Row

            Dim AccountingDataID As Integer = CInt(CurrAccountingRow.Item("AccountingDataID"))
            Dim ZalbeViaInvoiceID As Integer = CInt(CurrAccountingRow.Item("ZalbeViaInvoiceID"))
            Dim DocDate As Date = CDate(CurrAccountingRow.Item("Date"))
            Dim DocNo1 As String = CurrAccountingRow.Item("DocNo1").ToString.Trim
            Dim DocNo2 As String = CurrAccountingRow.Item("DocNo2").ToString.Trim
            Dim CurrDocNo As String = DocNo1
            ' When both fields are set they are joined for messages, e.g. "4711 / 12"; otherwise
            ' DocNo1 alone is used, even when it is empty.
            If CurrDocNo.Trim.Length > 0 And DocNo2.Trim.Length > 0 Then
                CurrDocNo &= " / " & DocNo2
            End If

            Dim InvoiceNo As String = ""
            Dim InvoiceDate As Date
            Dim InvoiceAmountBrutto As Decimal = 0
            Dim InvoiceFullFileName As String = ""

            ' The loop overwrites number, date, amount and file name on every visited row and
            ' stops at the matching ID, so these hold the matched invoice's values only when one
            ' was found.
            For Each InvoiceRowView As DataRowView In Invoices

                Dim InvoiceRow As DataRow = InvoiceRowView.Row
                Dim ZalbeViaInvoiceID_Candidate As Integer = CInt(InvoiceRow.Item("InvoiceID"))
                InvoiceNo = InvoiceRow.Item("InvoiceNo").ToString.Trim
                InvoiceDate = CDate(InvoiceRow.Item("InvoiceDate"))
                InvoiceAmountBrutto = CDec(InvoiceRow.Item("InvoiceAmountBrut"))
                InvoiceFullFileName = InvoiceRow.Item("FullFileName").ToString

                If ZalbeViaInvoiceID_Candidate = ZalbeViaInvoiceID Then
                    fDocInfoFound = True
                    fInvoiceInfoValid = False
                    Exit For
                End If

            Next

            Dim InvoiceSumsResult As GetInvoiceSumsResult

            If fDocInfoFound Then

                fInvoiceInfoValid = False

                ' An invoice without assignment lines, which ConvertInvoices booked on the
                ' clearing account, gets zero tax sums and the header gross as total so it still
                ' yields a document; other exceptions propagate.
                Try
                    InvoiceSumsResult = GetInvoiceSums(ZalbeViaInvoiceID)
                Catch ex As Exception
                    If TypeOf ex Is InvoiceHasNoAccountingsException Then
                        InvoiceSumsResult.fInvoiceNotFound = False
                        InvoiceSumsResult.FullTaxAmount16 = 0
                        InvoiceSumsResult.RedTaxAmount5 = 0
                        InvoiceSumsResult.FullTaxAmount19 = 0
                        InvoiceSumsResult.RedTaxAmount7 = 0
                        InvoiceSumsResult.TotalGrosAmount = InvoiceAmountBrutto
                        InvoiceSumsResult.TotalNetAmount = 0
                    Else
                        Throw
                    End If
                End Try


                If Not InvoiceSumsResult.fInvoiceNotFound Then
                    fInvoiceSumsFound = True
                    fInvoiceInfoValid = True
                End If

            End If

            ' A booking without invoice row throws InvoiceDocInfoNotFoundException; one whose
            ' invoice yielded no sums throws InvoiceSumsNotFoundException.
            If Not (fDocInfoFound = True) Or Not (fInvoiceSumsFound = True) Then
                If Not fDocInfoFound Then
                    Throw New InvoiceDocInfoNotFoundException("Detaildaten zu Rechnung-Nr.: " & _
                                                              CurrDocNo & _
                                                              " konnten nicht ermittelt werden!")
                End If
                If Not fInvoiceSumsFound Then
                    Throw New InvoiceSumsNotFoundException("Gesamtsummen Rechnung-Nr.: " & _
                                                           CurrDocNo & _
                                                           " konnten nicht ermittelt werden!")
                End If
            End If

            If fInvoiceInfoValid Then

                ' The booking's Date must equal the invoice date exactly, time of day included.
                If Not DocDate = InvoiceDate Then
                    Throw New ApplicationException("Abweichung zwischen Buchungs- und Rechnungsdatum bei Rechnung-Nr." & _
                                                   CurrDocNo)
                End If

                ' Datev requires the invoice number in DocNo1; SBW accepts it in either field;
                ' other systems are not checked here.
                Select Case MyConverter.AccountingSystem

                    Case "Datev Kanzlei-Rewe"
                        If Not (DocNo1 = InvoiceNo) Then
                            Throw New ApplicationException("Rechnung-Nr. " & _
                                                            InvoiceNo & _
                                                            ": Belegfeld 1 enthält falschen Wert (" & _
                                                            CurrDocNo & _
                                                            ")")
                        End If

                    Case "SBW-Rewe 32"
                        If Not (DocNo2 = InvoiceNo) AndAlso Not (DocNo1 = InvoiceNo) Then
                            Throw New ApplicationException("Rechnung-Nr. " & _
                                                            InvoiceNo & _
                                                            ": Belegfeld 2 enthält falschen Wert (" & _
                                                            CurrDocNo & _
                                                            ")")
                        End If

                End Select

            End If

            If fInvoiceInfoValid Then

                Dim fIsInList As Boolean = False

                ' Bookings of the same invoice are grouped: an existing entry only collects the
                ' AccountingDataID, so each invoice appears once, with the sums computed for its
                ' first booking.
                For Each CurrBookDocMapping As AccountingExportConverter.AccountingDocumentInfo In BookingDocumentMapList

                    If CurrBookDocMapping.DocID = ZalbeViaInvoiceID Then

                        CurrBookDocMapping.AccountingDataIDs.Add(AccountingDataID)
                        fIsInList = True
                        Exit For

                    End If

                Next


                If Not fIsInList Then

                    Dim NewDocInfoElement As AccountingExportConverter.AccountingDocumentInfo = _
                        New AccountingExportConverter.AccountingDocumentInfo(ZalbeViaInvoiceID, _
                                                                             InvoiceFullFileName, _
                                                                             InvoiceNo.ToString.Trim, _
                                                                             InvoiceDate, _
                                                                             InvoiceSumsResult.TotalNetAmount, _
                                                                             InvoiceSumsResult.TotalGrosAmount, _
                                                                             InvoiceSumsResult.RedTaxAmount5, _
                                                                             InvoiceSumsResult.FullTaxAmount16, _
                                                                             InvoiceSumsResult.RedTaxAmount7, _
                                                                             InvoiceSumsResult.FullTaxAmount19, _
                                                                             BusinessPartner, _
                                                                             AccountingDataID)
                    BookingDocumentMapList.Add(NewDocInfoElement)

                End If

            End If

        Next

        Return BookingDocumentMapList

    End Function

    ''' <summary>
    ''' Sums one invoice's assignment lines into net and gross totals and splits the VAT, taken as
    ''' gross minus net per line, by rate. Example: lines of 100.00 net / 107.00 gross at 7 and
    ''' 50.00 / 59.50 at 19 give net 150.00, gross 166.50, 7.00 at 7 percent and 9.50 at 19 percent.
    ''' A rate other than 5, 7, 16 or 19 throws ApplicationException, and an invoice without lines
    ''' throws InvoiceHasNoAccountingsException.
    ''' </summary>
    Private Function GetInvoiceSums(ByVal InvoiceID As Integer) As GetInvoiceSumsResult

        Dim Result As New GetInvoiceSumsResult
        Result.fInvoiceNotFound = True
        Result.TotalNetAmount = 0
        Result.TotalGrosAmount = 0
        Result.RedTaxAmount7 = 0
        Result.FullTaxAmount19 = 0
        Result.RedTaxAmount5 = 0
        Result.FullTaxAmount16 = 0

        ' The Using block disposes the view from the default property; a Nothing view is treated
        ' like an invoice without lines.
        Using InvoiceAccView As DataView = Me.InvoiceAccountingAssignments(InvoiceID)

            If Not (InvoiceAccView Is Nothing) AndAlso _
               InvoiceAccView.Count > 0 Then

                For Each InvoiceAccRowView As DataRowView In InvoiceAccView

                    Dim InvoiceAccRow As DataRow = InvoiceAccRowView.Row
                    Dim NetAmount As Decimal = _
                        CDec(InvoiceAccRow.Item("AmountNet"))
                    Dim BrutAmount As Decimal = _
                        CDec(InvoiceAccRow.Item("AmountBrut"))
                    Dim VATAmount As Decimal = BrutAmount - NetAmount

                    Result.TotalNetAmount += NetAmount
                    Result.TotalGrosAmount += BrutAmount

                    Select Case CDec(InvoiceAccRow.Item("VATPercent"))
                        Case 5
                            Result.RedTaxAmount5 += VATAmount
                        Case 7
                            Result.RedTaxAmount7 += VATAmount
                        Case 16
                            Result.FullTaxAmount16 += VATAmount
                        Case 19
                            Result.FullTaxAmount19 += VATAmount
                        Case Else
                            Throw New ApplicationException("Unbekannter Steuersatz " & _
                                                           CDec(InvoiceAccRow.Item("VATPercent")).ToString & _
                                                           " in ZalbeVia-Rechnung. ID=" & InvoiceID.ToString)
                    End Select
                    Result.fInvoiceNotFound = False

                Next

            Else

                Throw New InvoiceHasNoAccountingsException

            End If

        End Using

        Return Result

    End Function

#Region " Exceptions"

    ''' <summary>
    ''' Thrown by SetAccountTranscoding and GetVATKey when the converter knows no VAT type for a
    ''' rate; the handlers in this class treat it like any other exception.
    ''' </summary>
    Friend Class MissingVATInfoException

        Inherits ApplicationException

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Thrown by GetAccountTranscoding under TransCodeAlways; ConvertInvoices reports it through
    ''' its general handler with message 437.
    ''' </summary>
    Friend Class MissingAccountTranscodingException

        Inherits ApplicationException

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Thrown by GetArchivePath for a configured but missing archive folder; ImportInvoices turns
    ''' it into message 502584.
    ''' </summary>
    Friend Class ArchivPathInvalidExcpetion

        Inherits ApplicationException

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Thrown by GetAccountingDocuments when a booking's invoice ID has no invoice row;
    ''' ExportAccountingData shows it with message 502608.
    ''' </summary>
    Friend Class InvoiceDocInfoNotFoundException

        Inherits ApplicationException

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Thrown by GetAccountingDocuments when no sums were found for a matched invoice;
    ''' ExportAccountingData shows it with message 502609.
    ''' </summary>
    Friend Class InvoiceSumsNotFoundException

        Inherits ApplicationException

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub

    End Class

    ''' <summary>
    ''' Thrown by GetInvoiceSums for an invoice without assignment lines; GetAccountingDocuments
    ''' catches it and falls back to the header gross.
    ''' </summary>
    Friend Class InvoiceHasNoAccountingsException

        Inherits ApplicationException

        Public Sub New()
            MyBase.New()
        End Sub

    End Class


#End Region

#End Region

End Class
