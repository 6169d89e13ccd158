''' <summary>
''' Prints two sample XML documents to the console with XmlSerializer: a tax table whose two entries
''' carry their rate as a percentage and as a fixed amount, then a payments block written under an
''' explicit root name and namespace.
''' </summary>
Module Program
	
	Sub Main()
		' ItemElementName decides which element name carries Item, so 23 is written as
		' TaxPercentage and 10.5 as TaxAmount.
		Dim table As New TaxTable With {.TaxTableEntry = {
			New TaxTableEntry With {.TaxType = "IVA", .TaxCountryRegion = "PT", .TaxCode = "NOR", .Description = "Taxa normal", .Item = 23D, .ItemElementName = ItemChoiceType.TaxPercentage},
			New TaxTableEntry With {.TaxType = "IS", .TaxCountryRegion = "PT", .TaxCode = "ISE", .Description = "Imposto do selo", .Item = 10.5D, .ItemElementName = ItemChoiceType.TaxAmount}}}
		Call New XmlSerializer(GetType(TaxTable)).Serialize(Console.Out, table)
		Console.WriteLine()
		
		Dim payments As New SourceDocumentsPayments With {.NumberOfEntries = "1", .TotalCredit = 123D, .Payment = {
			New SourceDocumentsPaymentsPayment With {
				.Line = {New SourceDocumentsPaymentsPaymentLine With {.SourceDocumentID = {
					New SourceDocumentsPaymentsPaymentLineSourceDocumentID With {.OriginatingON = "FT A/1", .InvoiceDate = New Date(2026, 3, 5, 14, 30, 0)}}}},
				.DocumentTotals = New SourceDocumentsPaymentsPaymentDocumentTotals With {.Settlement = New SourceDocumentsPaymentsPaymentDocumentTotalsSettlement With {.SettlementAmount = 2D}}}}}
		' The override supplies both the element name and the namespace; without it, the root
		' would come from the type's own mapping.
		Dim root As New XmlRootAttribute("Payments") With {.Namespace = "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"}
		Call New XmlSerializer(GetType(SourceDocumentsPayments), root).Serialize(Console.Out, payments)
		Console.WriteLine()
	End Sub
End Module
