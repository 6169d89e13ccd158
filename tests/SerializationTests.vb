''' <summary>
''' Round-trips tax-table, payment and code-list values through XmlSerializer and checks the results
''' with LINQ to XML. Each test serializes to a string through Write and parses it with XDocument to
''' inspect element names, order and text in the shared namespace. It then deserializes the same
''' string and compares the values read back. The tests share only the namespace constant, and each
''' builds its own serializers.
''' </summary>
Public Class SerializationTests
	
	Private Const Ns As String = "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"
	
	''' <summary>
	''' Returns the whole document, declaration included, so the same text can go both to
	''' XDocument.Parse and to Deserialize through a StringReader.
	''' </summary>
	Private Shared Function Write(serializer As XmlSerializer, value As Object) As String
		Dim writer As New StringWriter()
		serializer.Serialize(writer, value)
		Return writer.ToString()
	End Function
	
	<Fact>
	Public Sub TaxTableWritesEachRateUnderItsOwnElementAndReadsBack()
		Dim table As New TaxTable With {.TaxTableEntry = {
			New TaxTableEntry With {.TaxType = "IVA", .TaxCountryRegion = "PT", .TaxCode = "NOR", .Description = "Normal", .Item = 23D, .ItemElementName = ItemChoiceType.TaxPercentage},
			New TaxTableEntry With {.TaxType = "IS", .TaxCountryRegion = "PT", .TaxCode = "ISE", .Description = "Selo", .Item = 10.5D, .ItemElementName = ItemChoiceType.TaxAmount},
			New TaxTableEntry With {.TaxCode = "RED", .Item = 4D, .ItemElementName = ItemChoiceType.TaxPercentage}}}
		Dim serializer As New XmlSerializer(GetType(TaxTable))
		Dim xml = Write(serializer, table)
		Dim root = XDocument.Parse(xml).Root
		Assert.Equal(XName.Get("TaxTable", Ns), root.Name)
		' For the second entry, the four text fields come first in fixed order, and the rate comes
		' last under the name chosen by ItemElementName.
		Assert.Equal({"TaxType", "TaxCountryRegion", "TaxCode", "Description", "TaxAmount"}, root.Elements(XName.Get("TaxTableEntry", Ns))(1).Elements().Select(Function(e) e.Name.LocalName))
		' root.Elements() yields every entry, and the last child of each is its rate element.
		Assert.Equal({"TaxPercentage", "TaxAmount", "TaxPercentage"}, root.Elements().Select(Function(e) e.Elements().Last().Name.LocalName))
		Dim back = CType(serializer.Deserialize(New StringReader(xml)), TaxTable)
		Assert.Equal({"NOR", "ISE", "RED"}, back.TaxTableEntry.Select(Function(e) e.TaxCode))
		Assert.Equal({23D, 10.5D, 4D}, back.TaxTableEntry.Select(Function(e) e.Item))
		' The choice is restored from the element name that was read, not from the number.
		Assert.Equal({ItemChoiceType.TaxPercentage, ItemChoiceType.TaxAmount, ItemChoiceType.TaxPercentage}, back.TaxTableEntry.Select(Function(e) e.ItemElementName))
	End Sub
	
	<Fact>
	Public Sub PaymentsAreWrittenUnderTheCallersNameWithDateOnlyInvoiceDatesAndReadBack()
		Dim payments As New SourceDocumentsPayments With {.NumberOfEntries = "2", .TotalCredit = 150.25D, .Payment = {
			New SourceDocumentsPaymentsPayment With {
				.Line = {New SourceDocumentsPaymentsPaymentLine With {.SourceDocumentID = {
					New SourceDocumentsPaymentsPaymentLineSourceDocumentID With {.OriginatingON = "FT A/1", .InvoiceDate = New Date(2026, 3, 5, 14, 30, 0), .Description = "First"},
					New SourceDocumentsPaymentsPaymentLineSourceDocumentID With {.OriginatingON = "FT A/2", .InvoiceDate = New Date(2026, 3, 6)}}}},
				.DocumentTotals = New SourceDocumentsPaymentsPaymentDocumentTotals With {.Settlement = New SourceDocumentsPaymentsPaymentDocumentTotalsSettlement With {.SettlementAmount = 1.5D}}},
			New SourceDocumentsPaymentsPayment With {.Line = {New SourceDocumentsPaymentsPaymentLine With {.SourceDocumentID = {
				New SourceDocumentsPaymentsPaymentLineSourceDocumentID With {.OriginatingON = "FT A/3", .InvoiceDate = New Date(2026, 4, 1)}}}}}}}
		Dim serializer As New XmlSerializer(GetType(SourceDocumentsPayments), New XmlRootAttribute("Payments") With {.Namespace = Ns})
		Dim xml = Write(serializer, payments)
		Dim root = XDocument.Parse(xml).Root
		Assert.Equal(XName.Get("Payments", Ns), root.Name)
		Assert.Equal({"2026-03-05", "2026-03-06", "2026-04-01"}, root.Descendants(XName.Get("InvoiceDate", Ns)).Select(Function(e) e.Value))
		Dim back = CType(serializer.Deserialize(New StringReader(xml)), SourceDocumentsPayments)
		' InvariantCulture keeps the decimal point as "." under any current culture, and the
		' decimal keeps its two places.
		Assert.Equal({"2", "150.25"}, {back.NumberOfEntries, back.TotalCredit.ToString(Globalization.CultureInfo.InvariantCulture)})
		Assert.Equal({"FT A/1", "FT A/2"}, back.Payment(0).Line(0).SourceDocumentID.Select(Function(d) d.OriginatingON))
		Assert.Equal("First", back.Payment(0).Line(0).SourceDocumentID(0).Description)
		Assert.Equal(1.5D, back.Payment(0).DocumentTotals.Settlement.SettlementAmount)
		' Only a date without a time is compared here, since the first payment's time is dropped
		' on writing.
		Assert.Equal(New Date(2026, 4, 1), back.Payment(1).Line(0).SourceDocumentID(0).InvoiceDate)
		' The second payment never set DocumentTotals, so nothing was written for it and it reads
		' back as Nothing.
		Assert.Null(back.Payment(1).DocumentTotals)
	End Sub
	
	<Fact>
	Public Sub CodeListsAreWrittenAsMemberNamesAndRejectOtherText()
		' New InvoiceType() is the enum's zero value, which must be written as "FT".
		Dim values As Object() = {New InvoiceType(), InvoiceType.NC, InvoiceStatus.A, GroupingCategory.AM}
		Dim texts = {"FT", "NC", "A", "AM"}
		For i = 0 To values.Length - 1
			Dim written = XDocument.Parse(Write(New XmlSerializer(values(i).GetType()), values(i))).Root
			' Comparing the full element string also checks that the root is named after the type
			' and sits in the namespace.
			Assert.Equal(New XElement(XName.Get(values(i).GetType().Name, Ns), texts(i)).ToString(), written.ToString())
		Next
		' Text matching no member makes Deserialize throw instead of returning a default.
		Assert.Throws(Of InvalidOperationException)(Function() New XmlSerializer(GetType(InvoiceType)).Deserialize(New StringReader("<InvoiceType xmlns=""" & Ns & """>XX</InvoiceType>")))
	End Sub
End Class
