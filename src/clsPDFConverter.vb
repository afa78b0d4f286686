Imports GarriZa.clsPDFParser

Friend Class clsPDFConverter
	Private MyInvoices As clsPDFInvoices = Nothing
	Private WithEvents MyPDFParser As clsPDFParser = Nothing

	''' <summary>
	''' Gespeicherte Rechnungsdaten
	''' </summary>
	Friend ReadOnly Property Invoices As clsPDFInvoices
		Get
			If MyInvoices Is Nothing Then
				MyInvoices = New clsPDFInvoices
			End If
			Return MyInvoices
		End Get
	End Property

	Friend ReadOnly Property PDFParser As clsPDFParser
		Get
			If MyPDFParser Is Nothing Then
				MyPDFParser = New clsPDFParser(Me)
			End If
			Return MyPDFParser
		End Get
	End Property


End Class

Friend Class clsPDFInvoice
	Implements IDisposable

	Private MyStoreNo As Integer
	Private MyInvoiceDate As DateTime
	Private MyInvoiceNo As Integer
	Private MyInvoiceID As Integer = -1
	Private MyInvoiceAccountings As List(Of clsPDFInvoiceAccounting)
	Private MyInvoiceBruttoSum As Decimal
	Private MyInvoiceBruttoSingleSum As Decimal
	Private MyFileName As String
	Private MyFullFileName As String
	Private MyErrLog As List(Of ConversionErrorLog)
	Public Sub New()
		MyInvoiceAccountings = New List(Of clsPDFInvoiceAccounting)
		MyInvoiceDate = Nothing
		MyStoreNo = 0
		MyInvoiceNo = 0
	End Sub

	Friend Sub New(StoreNo As Integer,
				   InvoiceDate As DateTime,
				   InvoiceNo As Integer,
				   InvoiceAccountings As List(Of clsPDFInvoiceAccounting),
				   NettoSingleSum As Decimal,
				   InvoiceNettoSum As Decimal,
				   InvoiceVATSum As Decimal,
				   InvoiceBruttoSum As Decimal,
				   InvoiceBruttoSingleSum As Decimal,
				   FileName As String,
				   FullFileName As String,
				   ErrorLog As List(Of ConversionErrorLog))
		MyInvoiceAccountings = InvoiceAccountings
		MyInvoiceDate = InvoiceDate
		MyInvoiceNo = InvoiceNo
		MyStoreNo = StoreNo
		MyInvoiceBruttoSum = InvoiceBruttoSum
		MyInvoiceBruttoSingleSum = InvoiceBruttoSingleSum
		MyFileName = FileName
		MyFullFileName = FullFileName
		MyErrLog = ErrorLog
	End Sub

	Friend ReadOnly Property StoreNo As Integer
		Get
			Return MyStoreNo
		End Get
	End Property

	Friend ReadOnly Property InvoiceDate As DateTime
		Get
			Return MyInvoiceDate
		End Get
	End Property

	Friend ReadOnly Property InvoiceNo As Integer
		Get
			Return MyInvoiceNo
		End Get
	End Property

	Friend Property InvoiceID As Integer
		Get
			Return MyInvoiceID
		End Get
		Set(value As Integer)
			MyInvoiceID = value
		End Set
	End Property

	Friend ReadOnly Property InvoiceAccountings As List(Of clsPDFInvoiceAccounting)
		Get
			Return MyInvoiceAccountings
		End Get
	End Property

	Friend ReadOnly Property InvoiceAmountBrutto As Decimal
		Get
			Return MyInvoiceBruttoSum
		End Get
	End Property

	Friend ReadOnly Property InvoiceBruttoSum As Decimal
		Get
			Return MyInvoiceBruttoSingleSum
		End Get
	End Property

	Friend ReadOnly Property FileName As String
		Get
			Return MyFileName
		End Get
	End Property

	Friend ReadOnly Property FullFileName As String
		Get
			Return MyFullFileName
		End Get
	End Property

	Friend ReadOnly Property ErrorLog As List(Of ConversionErrorLog)
		Get
			Return MyErrLog
		End Get
	End Property


	Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

	' IDisposable
	Protected Overridable Sub Dispose(disposing As Boolean)
		If Not Me.disposedValue Then
			If MyInvoiceAccountings IsNot Nothing Then
				MyInvoiceAccountings.Clear()
				MyInvoiceAccountings = Nothing
				GC.Collect()
			End If
		End If
		Me.disposedValue = True
	End Sub


	' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster korrekt zu implementieren.
	Public Sub Dispose() Implements IDisposable.Dispose
		' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(disposing As Boolean) Bereinigungscode ein.
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
End Class

Friend Class clsPDFInvoices
	Private MyInvoiceMembers As List(Of clsPDFInvoice)
	Friend Sub New()
		MyInvoiceMembers = Nothing
	End Sub
	Friend Sub New(Invoices As List(Of clsPDFInvoice))
		MyInvoiceMembers = Invoices
	End Sub

	Public ReadOnly Property Members As List(Of clsPDFInvoice)
		Get
			Return MyInvoiceMembers
		End Get
	End Property

End Class
Friend Class clsPDFInvoiceAccounting
	Private _AccountName As String
	Private _Account As Integer
	Private _AmountNetto As Decimal
	Private _AmountBrutto As Decimal
	Private _VAT As Decimal
	Private _VATPercentage As Decimal
	Private _MearchValue As Boolean

	Friend Sub New(Account As Integer, AmountNetto As Decimal, AmountBrutto As Decimal, VAT As Decimal, VatPercentage As Decimal, AccountName As String, Merchvalue As Boolean)
		_Account = Account
		_AmountNetto = AmountNetto
		_AmountBrutto = AmountBrutto
		_VAT = VAT
		_VATPercentage = VatPercentage
		_AccountName = AccountName
		_MearchValue = Merchvalue
	End Sub
	Friend ReadOnly Property toString As String
		Get
			Dim outval As String = "KontoName: " & _AccountName & "   " &
								   "DATEV Konto: " & _Account.ToString &
								   " Nettobetrag: " & _AmountNetto.ToString &
								   "   MWST: " & _VAT.ToString &
								   "   MWSTBetrag: " & _VATPercentage.ToString &
								   "Herkunft: "
			If _MearchValue Then
				outval = outval & "Warenwert"
			Else
				outval = outval & "Nebenkosten"
			End If
			Return outval
		End Get
	End Property

	Friend ReadOnly Property Account As Integer
		Get
			Return _Account
		End Get
	End Property

	Friend ReadOnly Property AmountNetto As Decimal
		Get
			Return _AmountNetto
		End Get
	End Property

	Friend ReadOnly Property AmountBrutto As Decimal
		Get
			Return _AmountBrutto
		End Get
	End Property

	Friend ReadOnly Property VAT As Decimal
		Get
			Return _VAT
		End Get
	End Property


	Friend ReadOnly Property VATPercentage As Decimal
		Get
			Return _VATPercentage
		End Get
	End Property

	Friend ReadOnly Property AccountName As String
		Get
			Return _AccountName
		End Get
	End Property

	Friend ReadOnly Property IsMerchValue As Boolean
		Get
			Return _MearchValue
		End Get
	End Property

End Class
