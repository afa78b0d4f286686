Imports System.Resources
Imports ixnoviaUniversal.clsAdditives
Imports ixnoviaUniversal.clsDataBase
Imports ixnoviaUniversal.clsTollerances

Friend Class AccountingConverterBasics
    Private MyConverter As Converter
    ''' <summary>
    ''' Set only through the Store property; CreateAccountingTable reads StoreNo and StoreID from it
    ''' when it builds the table.
    ''' </summary>
    Private MyStore As GarriZa.Store

    Friend Sub New()
    End Sub

    ''' <summary>
    ''' Setting this replaces both fields at once and reads value.Converter right away, so assigning
    ''' Nothing raises a NullReferenceException.
    ''' </summary>
    Friend WriteOnly Property Store() As Store
        Set(ByVal value As Store)
            MyStore = value
            MyConverter = MyStore.Converter
        End Set
    End Property


    Friend Sub CreateAccountingTable(ByVal DestDataSet As System.Data.DataSet, ByVal TableName As String)
        ' No table is created when StoreNo is zero or negative, and the data set is left
        ' untouched, so later AddToshibaCashRow or AddZalbeViaRow calls have no table to write to.
        ' The Store property must be set before this call, or MyStore is Nothing here.
        If MyStore.StoreNo > 0 Then
            'Create buchungstabelle
            Dim AccountTable As DataTable = New DataTable(TableName)
            '####Accounting-Table
            ' Create table
            Dim AccountingDataIDColumn As DataColumn = New DataColumn("AccountingDataID")
            AccountingDataIDColumn.DataType = GetType(Int32)
            AccountingDataIDColumn.AutoIncrement = True
            ' With seed 0 and step 1, each new table numbers its rows 0, 1, 2 and so on, so the
            ' third row added to a fresh table gets ID 2.
            AccountingDataIDColumn.AutoIncrementSeed = 0
            AccountingDataIDColumn.AutoIncrementStep = 1
            ' Unique and non-null, so the generated ID identifies exactly one row; AddCompleteRow
            ' returns it to callers.
            AccountingDataIDColumn.Unique = True
            AccountingDataIDColumn.AllowDBNull = False
            AccountTable.Columns.Add(AccountingDataIDColumn)
            'StoreID
            Dim StoreIDColumn = New DataColumn("StoreID", GetType(Int32))
            ' The default is taken from the store at the moment the table is built, but
            ' AddCompleteRow always overwrites it with its own StoreID argument.
            StoreIDColumn.DefaultValue = MyStore.StoreID
            AccountTable.Columns.Add(StoreIDColumn)
            ' Link AccountingTemoplateID to
            Dim AccountingTemplateIDColumn = New DataColumn("AccountingTemplateID", GetType(Int32))
            ' The -1 default marks a row with no template; AddZalbeViaRow always passes -1 here.
            AccountingTemplateIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(AccountingTemplateIDColumn)
            Dim SplitIDColumn = New DataColumn("SplitID", GetType(Int32))
            ' AddCompleteRow never writes SplitID, so every row it adds keeps -1.
            SplitIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(SplitIDColumn)
            'Date
            Dim DateColumn As DataColumn = New DataColumn("Date")
            DateColumn.DataType = GetType(System.DateTime)
            Dim defdat As DateTime
            ' defdat is never assigned, so the column default is the Date type's default value,
            ' DateTime.MinValue.
            DateColumn.DefaultValue = defdat
            ' Values stored in this column are kept with an unspecified DateTimeKind rather than
            ' as local or UTC time.
            DateColumn.DateTimeMode = DataSetDateTime.Unspecified
            AccountTable.Columns.Add(DateColumn)

            'Belegpositionen
            '############
            Dim AmountColumn = New DataColumn("Amount", GetType(Double))
            AmountColumn.DefaultValue = 0
            AccountTable.Columns.Add(AmountColumn)
            Dim CurrencyColumn = New DataColumn("Currency", GetType(String))
            ' Rows from AddZalbeViaRow always get "EUR"; AddToshibaCashRow stores whatever
            ' currency its caller passes.
            CurrencyColumn.DefaultValue = "EUR"
            AccountTable.Columns.Add(CurrencyColumn)
            Dim TaxCodeContraAccountColumn = New DataColumn("TaxCodeContraAccount", GetType(String))
            TaxCodeContraAccountColumn.DefaultValue = ""
            TaxCodeContraAccountColumn.AllowDBNull = True
            AccountTable.Columns.Add(TaxCodeContraAccountColumn)
            Dim TaxKeyContraAccountColumn = New DataColumn("TaxKeyContraAccount", GetType(String))
            TaxKeyContraAccountColumn.DefaultValue = ""
            TaxKeyContraAccountColumn.AllowDBNull = True
            AccountTable.Columns.Add(TaxKeyContraAccountColumn)
            Dim ContraAccountColumn = New DataColumn("ContraAccount", GetType(Int32))
            ' Account numbers are integers with 0 as the default, while the tax and cost fields
            ' next to them are free strings that may be null.
            ContraAccountColumn.DefaultValue = 0
            AccountTable.Columns.Add(ContraAccountColumn)
            Dim TaxKeyAccountColumn = New DataColumn("TaxKeyAccount", GetType(String))
            TaxKeyAccountColumn.DefaultValue = ""
            TaxKeyAccountColumn.AllowDBNull = True
            AccountTable.Columns.Add(TaxKeyAccountColumn)
            Dim AccountColumn = New DataColumn("Account", GetType(Int32))
            AccountColumn.DefaultValue = 0
            AccountTable.Columns.Add(AccountColumn)
            Dim CostCenterColumn = New DataColumn("CostCenter", GetType(String))
            CostCenterColumn.DefaultValue = ""
            CostCenterColumn.AllowDBNull = True
            AccountTable.Columns.Add(CostCenterColumn)
            Dim CostUnitColumn = New DataColumn("CostUnit", GetType(String))
            CostUnitColumn.DefaultValue = ""
            CostUnitColumn.AllowDBNull = True
            AccountTable.Columns.Add(CostUnitColumn)
            Dim DocNo1Column = New DataColumn("DocNo1", GetType(String))
            DocNo1Column.DefaultValue = ""
            DocNo1Column.AllowDBNull = True
            AccountTable.Columns.Add(DocNo1Column)
            Dim DocNo2Column = New DataColumn("DocNo2", GetType(String))
            DocNo2Column.DefaultValue = ""
            DocNo2Column.AllowDBNull = True
            AccountTable.Columns.Add(DocNo2Column)
            Dim BookingTextColumn = New DataColumn("BookingText", GetType(String))
            BookingTextColumn.DefaultValue = ""
            BookingTextColumn.AllowDBNull = True
            AccountTable.Columns.Add(BookingTextColumn)

            ' AddZalbeViaRow sets all four file ID columns to -1; only AddToshibaCashRow passes
            ' real file IDs.
            Dim D_T_FileIDColumn = New DataColumn("D_T_FileID", GetType(Int32))
            D_T_FileIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(D_T_FileIDColumn)

            Dim A_FileIDColumn = New DataColumn("A_FileID", GetType(Int32))
            A_FileIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(A_FileIDColumn)

            Dim L_FileIDColumn = New DataColumn("L_FileID", GetType(Int32))
            L_FileIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(L_FileIDColumn)

            Dim R_FileIDColumn = New DataColumn("R_FileID", GetType(Int32))
            R_FileIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(R_FileIDColumn)

            ' AddCompleteRow writes this column by the name "IsPettyCashValue", so a rename must
            ' change both places.
            Dim IsPettyCashColumn = New DataColumn("IsPettyCashValue", GetType(Boolean))
            IsPettyCashColumn.DefaultValue = False
            AccountTable.Columns.Add(IsPettyCashColumn)
            ' AddCompleteRow writes neither IsCompressed nor CanBeDeleted, so rows it adds keep
            ' False in both.
            Dim IsCompessedColumn = New DataColumn("IsCompressed", GetType(Boolean))
            IsCompessedColumn.DefaultValue = False
            AccountTable.Columns.Add(IsCompessedColumn)
            Dim CanBeDeletedColumn = New DataColumn("CanBeDeleted", GetType(Boolean))
            CanBeDeletedColumn.DefaultValue = False
            AccountTable.Columns.Add(CanBeDeletedColumn)

            ' AddToshibaCashRow always passes -1 here, so only AddZalbeViaRow rows carry an
            ' invoice ID.
            Dim ZalbeViaInvoiceIDColumn = New DataColumn("ZalbeViaInvoiceID", GetType(Int32))
            ZalbeViaInvoiceIDColumn.DefaultValue = -1
            AccountTable.Columns.Add(ZalbeViaInvoiceIDColumn)

            ' Decimal, unlike the Double Amount column; AddToshibaCashRow always passes 0.
            Dim VATPercentColumn = New DataColumn("VATPercent", GetType(Decimal))
            VATPercentColumn.DefaultValue = 0
            AccountTable.Columns.Add(VATPercentColumn)

            ' Accepting changes on the table and then on the data set marks the new, empty table
            ' as unchanged, so later change tracking only sees rows added afterwards. Tables.Add
            ' throws if DestDataSet already holds a table with this name.
            AccountTable.AcceptChanges()
            DestDataSet.Tables.Add(AccountTable)
            DestDataSet.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Passes every argument through to AddCompleteRow and fixes only ZalbeViaInvoiceID at -1 and
    ''' VATPercent at 0. Returns the new row's AccountingDataID.
    ''' </summary>
    Friend Function AddToshibaCashRow(ByVal AccTable As DataTable, ByVal StoreID As Integer, ByVal AccountingTemplateID As Integer, ByVal BookingDate As Date, ByVal Amount As Double, ByVal Currency As String, ByVal TaxCodeContraAccount As String, ByVal TaxKeyContraAccount As String, ByVal ContraAccount As Integer, ByVal TaxKeyAccount As String, ByVal Account As Integer, ByVal CostCenter As String, ByVal CostUnit As String, ByVal DocNo1 As String, ByVal DocNo2 As String, ByVal BookingText As String, ByVal D_T_FileID As Integer, ByVal A_FileID As Integer, ByVal L_FileID As Integer, ByVal R_FileID As Integer) As Integer
        Return AddCompleteRow(AccTable, StoreID, AccountingTemplateID, BookingDate, Amount, Currency, TaxCodeContraAccount, TaxKeyContraAccount, ContraAccount, TaxKeyAccount, Account, CostCenter, CostUnit, DocNo1, DocNo2, BookingText, D_T_FileID, A_FileID, L_FileID, R_FileID, -1, 0D)
    End Function

    ''' <summary>
    ''' Passes the arguments through to AddCompleteRow and fixes the template ID at -1, the currency
    ''' at "EUR" and all four file IDs at -1.
    ''' </summary>
    Friend Function AddZalbeViaRow(ByVal AccTable As DataTable, ByVal StoreID As Integer, ByVal BookingDate As Date, ByVal Amount As Double, ByVal TaxCodeContraAccount As String, ByVal TaxKeyContraAccount As String, ByVal ContraAccount As Integer, ByVal TaxKeyAccount As String, ByVal Account As Integer, ByVal CostCenter As String, ByVal CostUnit As String, ByVal DocNo1 As String, ByVal DocNo2 As String, ByVal BookingText As String, ByVal ZalbeViaInvoiceID As Integer, ByVal VATPercentage As Decimal) As Integer
        Return AddCompleteRow(AccTable, StoreID, -1, BookingDate, Amount, "EUR", TaxCodeContraAccount, TaxKeyContraAccount, ContraAccount, TaxKeyAccount, Account, CostCenter, CostUnit, DocNo1, DocNo2, BookingText, -1, -1, -1, -1, ZalbeViaInvoiceID, VATPercentage)
    End Function

    ''' <summary>
    ''' AccTable must have the column names that CreateAccountingTable defines, or the name lookups
    ''' below throw. NewRow fills in the column defaults, and the assignments then overwrite all of
    ''' them except the ID, SplitID, IsCompressed and CanBeDeleted.
    ''' </summary>
    Private Function AddCompleteRow(ByVal AccTable As DataTable, ByVal StoreID As Integer, ByVal AccountingTemplateID As Integer, ByVal BookingDate As Date, ByVal Amount As Double, ByVal Currency As String, ByVal TaxCodeContraAccount As String, ByVal TaxKeyContraAccount As String, ByVal ContraAccount As Integer, ByVal TaxKeyAccount As String, ByVal Account As Integer, ByVal CostCenter As String, ByVal CostUnit As String, ByVal DocNo1 As String, ByVal DocNo2 As String, ByVal BookingText As String, ByVal D_T_FileID As Integer, ByVal A_FileID As Integer, ByVal L_FileID As Integer, ByVal R_FileID As Integer, ByVal ZalbeViaInvoiceID As Integer, ByVal VATPercentage As Decimal) As Integer
        Dim AccountingRow As DataRow = AccTable.NewRow()
        Dim IsPettyCash As Boolean = False
        ' The -1 default on the file ID columns means no linked file. A row counts as petty cash
        ' as soon as an A or L file is linked. AddZalbeViaRow passes -1 for both, so its rows are
        ' never petty cash.
        If (A_FileID <> -1) Or (L_FileID <> -1) Then IsPettyCash = True
        AccountingRow("StoreID") = StoreID
        AccountingRow("AccountingTemplateID") = AccountingTemplateID
        AccountingRow("Date") = BookingDate
        AccountingRow("Amount") = Amount
        AccountingRow("Currency") = Currency


        AccountingRow("TaxCodeContraAccount") = TaxCodeContraAccount
        AccountingRow("TaxKeyContraAccount") = TaxKeyContraAccount
        AccountingRow("ContraAccount") = ContraAccount
        AccountingRow("TaxKeyAccount") = TaxKeyAccount
        AccountingRow("Account") = Account
        AccountingRow("CostCenter") = CostCenter
        AccountingRow("CostUnit") = CostUnit
        AccountingRow("DocNo1") = DocNo1
        AccountingRow("DocNo2") = DocNo2
        AccountingRow("BookingText") = BookingText
        AccountingRow("Costcenter") = CostCenter

        AccountingRow("D_T_FileID") = D_T_FileID
        AccountingRow("A_FileID") = A_FileID
        AccountingRow("L_FileID") = L_FileID
        AccountingRow("R_FileID") = R_FileID

        AccountingRow("IsPettyCashValue") = IsPettyCash

        AccountingRow("ZalbeViaInvoiceID") = ZalbeViaInvoiceID
        AccountingRow("VATPercent") = VATPercentage
        ' Adding the row is what assigns the next auto-increment AccountingDataID.
        AccTable.Rows.Add(AccountingRow)
        ' Marks the row as unchanged, so it will not show up as Added in a later GetChanges on the
        ' table or data set.
        AccountingRow.AcceptChanges()
        ' Reads back the ID generated by Rows.Add, which is why this must come after the row is
        ' added.
        Return Convert.ToInt32(AccountingRow("AccountingDataID"))
    End Function

End Class
