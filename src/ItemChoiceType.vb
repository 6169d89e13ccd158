' Declares four enums, each listing the two element names of one choice; IncludeInSchema set to
' false leaves them out of any schema the serializer exports.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IncludeInSchema := false),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum ItemChoiceType
	
	TaxAmount
	
	TaxPercentage
End Enum

''' <summary>
''' Carries the same two names as ItemChoiceType but is a distinct type, so editing one leaves the
''' other unchanged.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IncludeInSchema := false),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum ItemChoiceType1
	
	TaxAmount
	
	TaxPercentage
End Enum

<System.Xml.Serialization.XmlTypeAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IncludeInSchema := false),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum ItemChoiceType2
	
	TaxAmount
	
	TaxPercentage
End Enum

<System.Xml.Serialization.XmlTypeAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IncludeInSchema := false),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum ItemChoiceType3
	
	''' <summary>
	''' Unlike the other three enums here, this one chooses between CustomerID and SupplierID.
	''' </summary>
	CustomerID
	
	SupplierID
End Enum
