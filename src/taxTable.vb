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
