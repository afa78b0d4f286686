Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.IO.Compression

Public Class clsDatevXMLWriter
	Private MyConverter As Converter
	Private MyWorkPath As String = ""
	Private MyExportPath As String = ""
	Private MyDocType As DatevXMLDocTypes
	Private MyDocTypePlural As String = ""
	Private MyDocTypeSingular As String = ""
	Private MyHighestImpersonalAccountNo As Integer = 0
	Private MyMandateNo As Integer = 0
	Private MyDatevBeraterNo As Integer = 0
	Private MyAccountingData As DataView
	Private MyAccountingDataDocumentInfos As List(Of GarriZa.AccountingExportConverter.AccountingDocumentInfo) = Nothing

	Friend Enum DatevXMLDocTypes
		Ausgangsrechnungen = 1
		Eingangsrechnungen = 2
	End Enum

	Friend Structure WriteResult
		Dim WrittenBookings As Integer
		Dim WrittenInvoices As Integer
		Dim WrittenControlSum As Decimal
		Dim WrittenXMLFiles As List(Of String)
		Dim WrittenPDFFiles As List(Of String)
		Dim ExportFileName As String
	End Structure

	Friend Sub New(Converter As Converter, DatevBeraterNo As Integer, DatevMandateNo As Integer, DocType As DatevXMLDocTypes, WorkPath As String, Exportpath As String, AccontingData As DataView, AccountingDataDocumentInfos As List(Of GarriZa.AccountingExportConverter.AccountingDocumentInfo), HighestImpersonalAccountNo As Integer)
		Me.MyDatevBeraterNo = DatevBeraterNo
		Me.MyMandateNo = DatevMandateNo
		Me.MyWorkPath = WorkPath
		Me.MyExportPath = Exportpath
		MyAccountingData = AccontingData
		MyAccountingDataDocumentInfos = AccountingDataDocumentInfos
		MyConverter = Converter
		MyDocType = DocType
		Select Case DocType
			Case DatevXMLDocTypes.Ausgangsrechnungen
				MyDocTypePlural = "Ausgangsrechnungen"
				MyDocTypeSingular = "Ausgangsrechnung"
			Case DatevXMLDocTypes.Eingangsrechnungen
				MyDocTypePlural = "Eingangsrechnungen"
				MyDocTypeSingular = "Eingangsrechnung"
		End Select
	End Sub

	Friend Function Write() As WriteResult
		Dim DocumentsXMLExportFileName As String = ""
		Dim XMLFilesToZip As New List(Of String)
		Dim outResults As New WriteResult
		outResults.WrittenBookings = 0
		outResults.WrittenInvoices = 0
		outResults.WrittenControlSum = 0
		outResults.WrittenXMLFiles = Nothing
		outResults.WrittenPDFFiles = Nothing

		ClearPath(Me.MyWorkPath)

		'document.xml erzeugen  
		DocumentsXMLExportFileName = WriteDocumentXML()
		XMLFilesToZip.Add(DocumentsXMLExportFileName)
		'Rechnungen_BEraternr_Mandantnr erzeugen
		outResults = WriteRechnungenXML()
		For Each Rechnungendatei As String In outResults.WrittenXMLFiles
			XMLFilesToZip.Add(Rechnungendatei)
		Next
		For Each PDFDatei As String In outResults.WrittenPDFFiles
			XMLFilesToZip.Add(PDFDatei)
		Next
		'Dateien zippen
		Dim Index As Integer = 0
		Dim ZipFileNoOK As Boolean = True
		Dim ZipExportFileTemp As String = ""
		Dim ZipExportFileFinal As String = ""
		Do While ZipFileNoOK = True
			ZipFileNoOK = False
			Dim ZipExportFileName As String = MyDocTypePlural & "_" & MyMandateNo.ToString.Trim
			If Index > 0 Then
				ZipExportFileName = ZipExportFileName & "_" & Format(Index, "000")
			End If
			ZipExportFileTemp = MyWorkPath & "\" & ZipExportFileName & ".ZIP"
			ZipExportFileFinal = MyExportPath & "\" & ZipExportFileName & ".ZIP"
			If File.Exists(ZipExportFileFinal) Then
				ZipFileNoOK = True
				Index = Index + 1
			End If
		Loop
		ZipFile(ZipExportFileTemp, XMLFilesToZip)
		If File.Exists(ZipExportFileFinal) Then
			File.Delete(ZipExportFileFinal)
		End If
		File.Copy(ZipExportFileTemp, ZipExportFileFinal)
		outResults.ExportFileName = ZipExportFileFinal
		File.Delete(ZipExportFileTemp)
		'Aufräumen
		File.Delete(DocumentsXMLExportFileName)
		For Each FilepathToDelete As String In outResults.WrittenXMLFiles
			File.Delete(FilepathToDelete)
		Next
		Return outResults
	End Function


	Private Function WriteDocumentXML() As String
		Dim DocumentXMLExportfilePath As String = ""
		Dim Exportfile As StreamWriter = Nothing
		Dim utf8WithoutBom As New System.Text.UTF8Encoding()

		If MyAccountingDataDocumentInfos Is Nothing OrElse MyAccountingDataDocumentInfos.Count <= 0 Then
			Throw New ApplicationException("Datev-Dokumenten-Datei kann nicht erstellt werden, es wurden keine Dokumenteninformationen zur Verfügung gestellt.")
		End If
		Try
			DocumentXMLExportfilePath = Me.MyWorkPath & "\document.xml"
			'Header
			Exportfile = New StreamWriter(DocumentXMLExportfilePath, False, utf8WithoutBom)
			Exportfile.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")
			Exportfile.WriteLine("<archive version=""3.0"" generatingSystem=""Ixnovia GarriZa"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""http://xml.datev.de/bedi/tps/document/v03.0 document_v030.xsd"" xmlns=""http://xml.datev.de/bedi/tps/document/v03.0"">")
			Exportfile.WriteLine(vbTab & "<header>")
			Dim NowString As String = Format(Now, "yyyy-MM-ddTHH:mm:ss")
			Exportfile.WriteLine(vbTab & vbTab & "<date>" & NowString & "</date>")
			Exportfile.WriteLine(vbTab & vbTab & "<description>" & MyDocTypePlural & "</description>")
			Exportfile.WriteLine(vbTab & "</header>")
			'Inhaltsteil
			Exportfile.WriteLine(vbTab & "<content>")
			For Each AccountingDataDocumentInfo In MyAccountingDataDocumentInfos
				Dim TempPDFFilePath As String = Me.MyWorkPath & "\" & AccountingDataDocumentInfo.FileName
				File.Copy(AccountingDataDocumentInfo.FullFileName, TempPDFFilePath, True)
				Dim AdresseKeyword As String = ReplaceSpecialCharacters(AccountingDataDocumentInfo.PersonalAccountMasterData.Name.Trim)
				Exportfile.WriteLine(vbTab & "<!-- Dokument mit Rechnungsinformationen und weiteren Dateien -->")
				Exportfile.WriteLine(vbTab & vbTab & "<document>")
				Exportfile.WriteLine(vbTab & vbTab & vbTab & "<description>" & AccountingDataDocumentInfo.DocNo.Trim & "</description>")
				Exportfile.WriteLine(vbTab & vbTab & vbTab & "<keywords>" & AdresseKeyword & ", " & AccountingDataDocumentInfo.DocNo.Trim & "</keywords>")

				Exportfile.WriteLine(vbTab & vbTab & vbTab & "<extension xsi:type=""Invoice"" datafile=""" & Me.MyDocTypeSingular & "_" & AccountingDataDocumentInfo.DocID.ToString.Trim & ".xml"">")
				Exportfile.WriteLine(vbTab & vbTab & vbTab & vbTab & "<property key=""InvoiceType"" value=""Incoming""/>")
				Exportfile.WriteLine(vbTab & vbTab & vbTab & "</extension>")
				Exportfile.WriteLine(vbTab & vbTab & vbTab & "<extension xsi:type=""File"" name=""" & AccountingDataDocumentInfo.FileName & """/>")
				Exportfile.WriteLine(vbTab & vbTab & "</document>")

			Next

			Exportfile.WriteLine(vbTab & "</content>")
			Exportfile.WriteLine("</archive>")


			Exportfile.Close()
			Exportfile.Dispose()
			Exportfile = Nothing
		Catch ex As Exception
			If Exportfile IsNot Nothing Then
				Exportfile.Close()
				Exportfile.Dispose()
				Exportfile = Nothing
			End If
			Throw ex
		End Try
		Return DocumentXMLExportfilePath

	End Function




	Private Function WriteRechnungenXML() As WriteResult
		Dim outResult As New WriteResult
		outResult.WrittenBookings = 0
		outResult.WrittenControlSum = 0
		outResult.WrittenInvoices = 0
		outResult.ExportFileName = ""
		outResult.WrittenPDFFiles = New List(Of String)
		outResult.WrittenXMLFiles = New List(Of String)
		Dim Exportfile As StreamWriter = Nothing
		Dim utf8WithoutBom As New System.Text.UTF8Encoding()
		Try
			If MyAccountingDataDocumentInfos IsNot Nothing AndAlso MyAccountingDataDocumentInfos.Count > 0 Then
				For Each AccountingDataDocumentInfo As GarriZa.AccountingExportConverter.AccountingDocumentInfo In MyAccountingDataDocumentInfos
					Dim DocumentXMLExportfilePath As String = Me.MyWorkPath & "\" & Me.MyDocTypeSingular & "_" & AccountingDataDocumentInfo.DocID.ToString & ".xml"
					'Header
					Exportfile = New StreamWriter(DocumentXMLExportfilePath, False, utf8WithoutBom)
					Exportfile.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")
					Exportfile.WriteLine("<invoice generator_info=""Ixnovia"" generating_system=""GarriZa"" description=""DATEV Import invoices"" version=""3.0"" xml_data=""Kopie nur zur Verbuchung berechtigt nicht zum Vorsteuerabzug"" xsi:schemaLocation=""http://xml.datev.de/bedi/tps/invoice/v030 Belegverwaltung_online_invoice_v030.xsd"" xmlns=""http://xml.datev.de/bedi/tps/invoice/v030"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">")
					'Rechnungsinhalte schreiben
					outResult.WrittenBookings += WriteRechnungXML(Exportfile, AccountingDataDocumentInfo)
					outResult.WrittenXMLFiles.Add(DocumentXMLExportfilePath)
					outResult.WrittenPDFFiles.Add(AccountingDataDocumentInfo.FullFileName)
					outResult.WrittenControlSum += AccountingDataDocumentInfo.TotalGrosAmount
					outResult.WrittenInvoices += 1
					Exportfile.WriteLine("</invoice>")
					'abschließen
					Exportfile.Close()
					Exportfile.Dispose()
					Exportfile = Nothing
				Next
			End If

		Catch ex As Exception
			If Exportfile IsNot Nothing Then
				Exportfile.Close()
				Exportfile.Dispose()
				Exportfile = Nothing
			End If
			Throw ex
		End Try
		Return outResult
	End Function

	Private Function WriteRechnungXML(Exportfile As StreamWriter, AccountingDataDocumentInfo As GarriZa.AccountingExportConverter.AccountingDocumentInfo) As Integer
		Dim outWritten As Integer = 0
		If MyDocType = DatevXMLDocTypes.Eingangsrechnungen = False Then
			Throw New ApplicationException("Die Methode WriteRechnungXML unterstützt derzeit nur Eingangsrechnungen!")
		End If


		'Rechnungsinfos erzeugen
		Dim Flieferant As String = AccountingDataDocumentInfo.PersonalAccountMasterData.Name
		Dim RechnungsType As String = "Rechnung"  '"Rechnung", "Gutschrift", "Zahlung" or "Mahnung"
		Dim Belegdatum As String = Format(AccountingDataDocumentInfo.DocDate, "yyyy-MM-dd")
		Dim Nettosumme As String = "0"
		Dim Bruttosumme As String = "0"
		Dim TaxRed As String = "0"
		Dim TaxFull As String = "0"
		Dim Redbetrag As String = "0"
		Dim Fullbetrag As String = "0"
		Dim Belegnummer As String = AccountingDataDocumentInfo.DocNo.Trim
		Exportfile.WriteLine("<invoice_info invoice_type=""" & RechnungsType & """" &
				 " invoice_date=""" & Belegdatum & """" &
				 " delivery_date=""" & Belegdatum & """" &
				 " invoice_id=""" & Belegnummer & """" &
		  "></invoice_info>")


		'Rechnungssteller
		Dim Strasse As String
		Dim Plz As String
		Dim Ort As String
		Dim Name As String

		Dim invoiceparty As String = "<invoice_party"
		If AccountingDataDocumentInfo.PersonalAccountMasterData.VATID.Trim.Length Then
			invoiceparty += " vat_id=""" & AccountingDataDocumentInfo.PersonalAccountMasterData.VATID.Trim & """"
		End If
		invoiceparty += ">"
		Exportfile.WriteLine(invoiceparty)
		Strasse = ReplaceSpecialCharacters(AccountingDataDocumentInfo.PersonalAccountMasterData.Street).Trim
		Plz = ReplaceSpecialCharacters(MyConverter.Licence.lblCustomerZipCode.Text)
		Ort = ReplaceSpecialCharacters(MyConverter.Licence.lblCustomerCity.Text)
		Name = MyConverter.Licence.lblCustomerName.Text.Replace(Chr(13) & Chr(10), " ")
		If Name.Length > 50 Then
			Name = Name.Substring(0, 50)
		End If
		Name = ReplaceSpecialCharacters(Name)
		Exportfile.WriteLine("<address street=""" & Strasse & """ zip=""" & Plz & """ city=""" & Ort & """ name=""" & Name & """></address>")
		Exportfile.WriteLine("</invoice_party>")

		'Rechnungsaussteller

		Dim invoiceregardingparty As String = "<supplier_party"
		If AccountingDataDocumentInfo.PersonalAccountMasterData.VATID.Trim.Length Then
			invoiceregardingparty += " vat_id=""" & AccountingDataDocumentInfo.PersonalAccountMasterData.VATID.Trim & """"
		End If
		invoiceregardingparty += ">"
		Exportfile.WriteLine(invoiceregardingparty)

		Strasse = ReplaceSpecialCharacters(AccountingDataDocumentInfo.PersonalAccountMasterData.Street).Trim
		Name = AccountingDataDocumentInfo.PersonalAccountMasterData.Name
		If Name.Length > 50 Then
			Name = Name.Substring(0, 50)
		End If
		Name = ReplaceSpecialCharacters(Name)
		Exportfile.WriteLine("<address street=""" & Strasse & """ zip=""" & ReplaceSpecialCharacters(AccountingDataDocumentInfo.PersonalAccountMasterData.ZIPCode) & """ city=""" & ReplaceSpecialCharacters(AccountingDataDocumentInfo.PersonalAccountMasterData.City) & """ name=""" & Name & """></address>")

		Exportfile.WriteLine("<booking_info_bp bp_account_no=""" & AccountingDataDocumentInfo.PersonalAccountMasterData.PersonalAccountNo.ToString & """/>")
		Exportfile.WriteLine("</supplier_party>")


		'Multiple Booking
		Dim AccountingTotal As Decimal = 0.0
		For Each DataRow As DataRowView In MyAccountingData
			Dim Row As DataRow = DataRow.Row
			Dim AccDataID As Integer = Convert.ToInt32(Row("AccountingDataID"))
			Dim AccInDocAccDataIDs As Boolean = False
			For Each AccDataIdTmp As Integer In AccountingDataDocumentInfo.AccountingDataIDs
				If AccDataID = AccDataIdTmp Then
					AccInDocAccDataIDs = True
					Exit For
				End If
			Next
			If AccInDocAccDataIDs Then
				Dim DataText As String = Row("BookingText").ToString.Trim
				Dim Amount As Decimal = Convert.ToDecimal(Row("Amount")) * -1
				If Amount <> 0 Then
					If DataText.Trim.ToUpper.Contains("RUNDUNGSDIFFERENZ") = False Then
						AccountingTotal = AccountingTotal + Amount
					End If
					Dim price_line As String
					Dim VAT As String = Format(Convert.ToDecimal(Row("VatPercent")), "0.00").Replace(",", ".")
					Dim Betrag As String = Format(Amount, "0.00").Replace(",", ".")
					Exportfile.WriteLine("<invoice_item_list description_short=""" & ReplaceSpecialCharacters(DataText) & """ quantity=""1.00"">")
					price_line = "<price_line_amount currency=""EUR"" gross_price_line_amount=""" & Betrag & """"
					If VAT <> "0.00" Then
						price_line = price_line & " tax=""" & VAT & """"
					End If
					price_line = price_line & "></price_line_amount>"
					Exportfile.WriteLine(price_line)
					Dim BuchungsKonto As Integer = Convert.ToInt32(Row("Account"))
					If BuchungsKonto > Me.MyHighestImpersonalAccountNo Then
						BuchungsKonto = Convert.ToInt32(Row("ContraAccount"))
					End If
					Dim accounting_info As String = "<accounting_info account_no=""" & BuchungsKonto.ToString.Trim & """"
					Dim BuCode As Integer = 0
					Dim SAKey As Integer = 0
					If Integer.TryParse(Row("TaxKeyContraAccount").ToString.Trim, BuCode) AndAlso BuCode <> 0 Then
						SAKey = BuCode
					End If

					If SAKey > 0 Then
						accounting_info += " bu_code=""" & SAKey.ToString.Trim & """"
					End If
					Dim CostCenter As String = Row("CostCenter").ToString.Trim
					If CostCenter.Length > 0 Then
						accounting_info += " cost_category_id=""" & ReplaceSpecialCharacters(CostCenter) & """"
					End If
					Dim CostUnit As String = Row("CostUnit").ToString.Trim
					If CostUnit.Length > 0 Then
						accounting_info += " cost_category_id2=""" & ReplaceSpecialCharacters(CostUnit) & """"
					End If
					accounting_info += " booking_text=""" & ReplaceSpecialCharacters(DataText) & """></accounting_info>"
					Exportfile.WriteLine(accounting_info)
					Exportfile.WriteLine("</invoice_item_list>")
					outWritten = outWritten + 1
				End If
			End If
		Next
		'Multiple Booking End

		If outWritten = 0 Then
			Throw New ApplicationException("Zu der Rechnung " & Belegnummer & " sind keine Buchungen vorhanden!")
		End If

		If AccountingTotal <> AccountingDataDocumentInfo.TotalGrosAmount Then
			Throw New ApplicationException("Summenabweichung in Rechnung " & Belegnummer & ". Die Summe der Positionen " & Format(AccountingTotal, "0.00") & " weicht von der Rechnungssumme " & Format(AccountingDataDocumentInfo.TotalGrosAmount, ""))
		End If

		Nettosumme = Format(AccountingDataDocumentInfo.TotalNetAmount, "0.00").Replace(",", ".")
		Bruttosumme = Format(AccountingDataDocumentInfo.TotalGrosAmount, "0.00").Replace(",", ".")
		Redbetrag = Format(AccountingDataDocumentInfo.RedTaxAmount5, "0.00").Replace(",", ".")
		Fullbetrag = Format(AccountingDataDocumentInfo.FullTaxAmount16, "0.00").Replace(",", ".")
		TaxRed = "7.00"
		TaxFull = "19.00"
		Redbetrag = Format(AccountingDataDocumentInfo.RedTaxAmount7, "0.00").Replace(",", ".")
		Fullbetrag = Format(AccountingDataDocumentInfo.FullTaxAmount19, "0.00").Replace(",", ".")

		If AccountingDataDocumentInfo.RedTaxAmount7 = 0 Then
			Redbetrag = Format(AccountingDataDocumentInfo.RedTaxAmount5, "0.00").Replace(",", ".")
			TaxRed = "5.00"
		End If
		If AccountingDataDocumentInfo.FullTaxAmount19 = 0 Then
			Fullbetrag = Format(AccountingDataDocumentInfo.FullTaxAmount16, "0.00").Replace(",", ".")
			TaxFull = "16.00"

		End If

		Exportfile.WriteLine("<total_amount net_total_amount=""" & Nettosumme & """ currency=""EUR"" total_gross_amount_excluding_third-party_collection=""" & Bruttosumme & """>")

		If Redbetrag <> "0.00" Then
			Dim tax As String
			tax = "<tax_line currency=""EUR"" tax=""" & TaxRed & """"
			tax = tax & " tax_amount=""" & Redbetrag & """"
			tax = tax & "/>"
			Exportfile.WriteLine(tax)
		End If
		If Fullbetrag <> "0.00" Then
			Dim tax As String
			tax = "<tax_line currency=""EUR"" tax=""" & TaxFull & """"
			tax = tax & " tax_amount=""" & Fullbetrag & """"
			tax = tax & "/>"
			Exportfile.WriteLine(tax)
		End If

		Exportfile.WriteLine("</total_amount>")

		Return outWritten
	End Function

	Private Sub ClearPath(Path As String)
		Dim Pathfiles() As String
		Pathfiles = Directory.GetFiles(Path)
		If Pathfiles IsNot Nothing Then
			For Each Pathfile In Pathfiles
				If Pathfile.ToUpper.EndsWith(".XML") Then
					File.Delete(Pathfile)
				End If
				If Pathfile.ToUpper.EndsWith(".ZIP") Then
					File.Delete(Pathfile)
				End If
				If Pathfile.ToUpper.EndsWith(".PDF") Then
					File.Delete(Pathfile)
				End If
			Next
		End If
	End Sub
	Private Function ReplaceSpecialCharacters(Text As String) As String
		Dim repstring As String = Text
		repstring = repstring.Replace("&", "&amp;")
		repstring = repstring.Replace("""", "&quot;")
		repstring = repstring.Replace("<", "&lt;")
		repstring = repstring.Replace(">", "&gt;")
		Return repstring
	End Function

	Friend Sub ZipFile(ZipFileFullName As String, FilesToZip As List(Of String))
		If File.Exists(ZipFileFullName) Then
			File.Delete(ZipFileFullName)
		End If

		Using ZipArchive As ZipArchive = IO.Compression.ZipFile.Open(ZipFileFullName, ZipArchiveMode.Create)
			For Each FileToZip As String In FilesToZip
				ZipArchive.CreateEntryFromFile(FileToZip, IO.Path.GetFileName(FileToZip))
			Next
		End Using
		FilesToZip.Clear()
	End Sub

End Class
