Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' Notification to server that the session with this client is closing.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SessionEndRequest
		Inherits ServiceRequest

		''' <summary>
		''' SaveSettings defaults True, so it is only written when False, and a request that omits
		''' it arrives as True.
		''' </summary>
		Public Settings As ShellSettings

		''' <summary>
		''' Whether or not to save the settings.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
		Public SaveSettings As Boolean = True
	End Class

End Namespace
