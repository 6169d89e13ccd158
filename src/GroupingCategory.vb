' Lists the values an XmlSerializer reads and writes for this element in the PT_1.03_01 namespace,
' each as its member's exact name.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(AnonymousType := true, [Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace] := "urn:OECD:StandardAuditFile-Tax:PT_1.03_01", IsNullable := false),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")>  _
Public Enum GroupingCategory
	
	GR
	
	GA
	
	GM
	
	AR
	
	AA
	
	AM
End Enum
