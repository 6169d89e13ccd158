' Holds the fifteen values an XmlSerializer accepts for this element, each read and written as its
' member's name.
Imports System.Xml.Serialization

''' <summary>
''' Element text matching none of these names makes deserialization fail.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IsNullable := false),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum InvoiceType
	
	FT
	
	FS
	
	FR
	
	ND
	
	NC
	
	VD
	
	TV
	
	TD
	
	AA
	
	DA
	
	RP
	
	RE
	
	CS
	
	LD
	
	RA
End Enum
