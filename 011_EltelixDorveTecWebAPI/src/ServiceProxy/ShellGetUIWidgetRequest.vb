' Request message that adds one Guid attribute to the ServiceRequest base, written in the API
' namespace given on the class.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Shell
Imports Eltelix.DorveTec.Shell.UI
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' Gets the requested UI widget.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetUIWidgetRequest
		Inherits ServiceRequest

		''' <summary>
		''' As an XmlAttribute this appears on the request element itself, and an unset value
		''' serializes as Guid.Empty.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ID As Guid
	End Class

End Namespace
