Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Totals block over all payments. As an anonymous type, the class name never appears in the
''' XML; only the element name its parent uses does.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class SourceDocumentsPayments
	
	''' <summary>
	''' The count is stored exactly as set and is never derived from the Payment array. A caller
	''' must keep it in step with the number of payments. XmlSerializer writes the elements in
	''' member order, so moving these declarations changes the element order in the output.
	''' </summary>
	Private numberOfEntriesField As String
	
	''' <summary>
	''' Not summed from the payments here. Whatever the caller stores is what gets written.
	''' </summary>
	Private totalDebitField As Decimal
	
	''' <summary>
	''' Like TotalDebit, this is a stored figure and is never recomputed from Payment lines or
	''' settlements.
	''' </summary>
	Private totalCreditField As Decimal
	
	Private paymentField() As SourceDocumentsPaymentsPayment
	
	''' <summary>
	''' xsd maps nonNegativeInteger to String, so the count is written exactly as given and
	''' should hold only digits.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
	Public Property NumberOfEntries() As String
		Get
			Return Me.numberOfEntriesField
		End Get
		Set
			Me.numberOfEntriesField = value
		End Set
	End Property
	
	''' <summary>
	''' Decimal is a value type, so an unset total is still written, as 0.
	''' </summary>
	Public Property TotalDebit() As Decimal
		Get
			Return Me.totalDebitField
		End Get
		Set
			Me.totalDebitField = value
		End Set
	End Property
	
	Public Property TotalCredit() As Decimal
		Get
			Return Me.totalCreditField
		End Get
		Set
			Me.totalCreditField = value
		End Set
	End Property
	
	''' <summary>
	''' There is no wrapper element. Each array item becomes a sibling Payment element, and a
	''' Nothing array writes none.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute("Payment")>  _
	Public Property Payment() As SourceDocumentsPaymentsPayment()
		Get
			Return Me.paymentField
		End Get
		Set
			Me.paymentField = value
		End Set
	End Property
End Class

''' <summary>
''' Written as the Settlement element inside DocumentTotals. As an anonymous type, this class name
''' never appears in the XML.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class SourceDocumentsPaymentsPaymentDocumentTotalsSettlement
	
	''' <summary>
	''' Decimal is a value type, so an unset amount is still written as 0.
	''' </summary>
	Private settlementAmountField As Decimal
	
	Public Property SettlementAmount() As Decimal
		Get
			Return Me.settlementAmountField
		End Get
		Set
			Me.settlementAmountField = value
		End Set
	End Property
End Class

''' <summary>
''' Each instance becomes one SourceDocumentID element inside a payment Line. A single line may hold
''' several of them.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class SourceDocumentsPaymentsPaymentLineSourceDocumentID
	
	''' <summary>
	''' A Nothing string is left out of the output rather than written as an empty element.
	''' </summary>
	Private originatingONField As String
	
	''' <summary>
	''' Date is a value type, so an unset date is not omitted. It is written as 0001-01-01.
	''' </summary>
	Private invoiceDateField As Date
	
	''' <summary>
	''' Like OriginatingON, this is omitted from the output when it is Nothing.
	''' </summary>
	Private descriptionField As String
	
	Public Property OriginatingON() As String
		Get
			Return Me.originatingONField
		End Get
		Set
			Me.originatingONField = value
		End Set
	End Property
	
	''' <summary>
	''' Only the calendar date is written; any time part of the value is dropped on output.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
	Public Property InvoiceDate() As Date
		Get
			Return Me.invoiceDateField
		End Get
		Set
			Me.invoiceDateField = value
		End Set
	End Property
	
	Public Property Description() As String
		Get
			Return Me.descriptionField
		End Get
		Set
			Me.descriptionField = value
		End Set
	End Property
End Class

''' <summary>
''' One Payment element. Its Line elements are written first and DocumentTotals after them,
''' following member order.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class SourceDocumentsPaymentsPayment
	
	''' <summary>
	''' There is no wrapper element. Each array item becomes a sibling Line element, in array order.
	''' A Nothing array writes no lines.
	''' </summary>
	Private lineField() As SourceDocumentsPaymentsPaymentLine
	
	''' <summary>
	''' When this is Nothing, the DocumentTotals element is left out entirely, and with it any
	''' settlement.
	''' </summary>
	Private documentTotalsField As SourceDocumentsPaymentsPaymentDocumentTotals
	
	<System.Xml.Serialization.XmlElementAttribute("Line")>  _
	Public Property Line() As SourceDocumentsPaymentsPaymentLine()
		Get
			Return Me.lineField
		End Get
		Set
			Me.lineField = value
		End Set
	End Property
	
	Public Property DocumentTotals() As SourceDocumentsPaymentsPaymentDocumentTotals
		Get
			Return Me.documentTotalsField
		End Get
		Set
			Me.documentTotalsField = value
		End Set
	End Property
End Class

''' <summary>
''' A line carries nothing but its repeated SourceDocumentID elements.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class SourceDocumentsPaymentsPaymentLine
	
	''' <summary>
	''' There is no wrapper element. Items are written as sibling SourceDocumentID elements in array
	''' order, and a Nothing array writes none.
	''' </summary>
	Private sourceDocumentIDField() As SourceDocumentsPaymentsPaymentLineSourceDocumentID
	
	<System.Xml.Serialization.XmlElementAttribute("SourceDocumentID")>  _
	Public Property SourceDocumentID() As SourceDocumentsPaymentsPaymentLineSourceDocumentID()
		Get
			Return Me.sourceDocumentIDField
		End Get
		Set
			Me.sourceDocumentIDField = value
		End Set
	End Property
End Class

''' <summary>
''' Holds a single optional Settlement child.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class SourceDocumentsPaymentsPaymentDocumentTotals
	
	''' <summary>
	''' Nothing omits the Settlement element. For a SettlementAmount to reach the output,
	''' Payment.DocumentTotals, DocumentTotals.Settlement and the amount must all be set.
	''' </summary>
	Private settlementField As SourceDocumentsPaymentsPaymentDocumentTotalsSettlement
	
	Public Property Settlement() As SourceDocumentsPaymentsPaymentDocumentTotalsSettlement
		Get
			Return Me.settlementField
		End Get
		Set
			Me.settlementField = value
		End Set
	End Property
End Class
