' Single-field request message: a ServiceRequest subclass whose one added field is serialized as
' an XML attribute.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Shell
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' Gets a task by ID.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetTaskRequest
		Inherits ServiceRequest

		''' <summary>
		''' This goes out as an attribute, not an element, and an unset value is written as
		''' Guid.Empty because Guid is a value type.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ID As Guid
	End Class

End Namespace
