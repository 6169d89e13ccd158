Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' XmlRoot lets this class be serialized on its own as the document element, in the same
''' namespace as the rest.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IsNullable := false)>  _
Public Class TaxTable
	
	''' <summary>
	''' A Nothing array writes a TaxTable element with no TaxTableEntry children.
	''' </summary>
	Private taxTableEntryField() As TaxTableEntry
	
	''' <summary>
	''' Entries are written directly as repeated TaxTableEntry elements, with no wrapper.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute("TaxTableEntry")>  _
	Public Property TaxTableEntry() As TaxTableEntry()
		Get
			Return Me.taxTableEntryField
		End Get
		Set
			Me.taxTableEntryField = value
		End Set
	End Property
End Class

''' <summary>
''' Each instance is written as one TaxTableEntry element under TaxTable.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Class TaxTableEntry
	
	''' <summary>
	''' Each string member is omitted when Nothing. The members are written in declaration order.
	''' </summary>
	Private taxTypeField As String
	
	Private taxCountryRegionField As String
	
	Private taxCodeField As String
	
	Private descriptionField As String
	
	''' <summary>
	''' Holds one number that is written as either TaxAmount or TaxPercentage. Which one is decided
	''' by itemElementNameField, not by this value.
	''' </summary>
	Private itemField As Decimal
	
	''' <summary>
	''' XmlSerializer matches this enum value to one of the element names TaxAmount or
	''' TaxPercentage.
	''' </summary>
	Private itemElementNameField As ItemChoiceType
	
	Public Property TaxType() As String
		Get
			Return Me.taxTypeField
		End Get
		Set
			Me.taxTypeField = value
		End Set
	End Property
	
	Public Property TaxCountryRegion() As String
		Get
			Return Me.taxCountryRegionField
		End Get
		Set
			Me.taxCountryRegionField = value
		End Set
	End Property
	
	Public Property TaxCode() As String
		Get
			Return Me.taxCodeField
		End Get
		Set
			Me.taxCodeField = value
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
	
	''' <summary>
	''' Both choices are Decimal, so the type cannot pick the element, and the serializer reads
	''' ItemElementName instead. For example, Item = 23 with ItemElementName set to the
	''' TaxPercentage value writes a TaxPercentage element holding 23. On reading, the serializer
	''' sets ItemElementName from whichever element was found.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute("TaxAmount", GetType(Decimal)),  _
	 System.Xml.Serialization.XmlElementAttribute("TaxPercentage", GetType(Decimal)),  _
	 System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
	Public Property Item() As Decimal
		Get
			Return Me.itemField
		End Get
		Set
			Me.itemField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ItemElementName() As ItemChoiceType
		Get
			Return Me.itemElementNameField
		End Get
		Set
			Me.itemElementNameField = value
		End Set
	End Property
End Class
