' Maps status text in the PT_1.03_01 namespace to enum values for XmlSerializer.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IsNullable := false),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum InvoiceStatus
	
	''' <summary>
	''' Members serialize as their own names, so renaming one changes the XML text it maps to.
	''' </summary>
	N
	
	S
	
	A
	
	R
	
	F
End Enum
