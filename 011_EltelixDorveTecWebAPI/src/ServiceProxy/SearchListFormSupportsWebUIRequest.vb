Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.Server
Namespace ServiceProxy

	''' <summary>
	''' WebUI enabled
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SearchListFormSupportsWebUIRequest
		Inherits ServiceRequest

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public SearchListID As Guid

		''' <summary>
		''' IgnoreCustomComponent has no DefaultValue, so it is always written, unlike
		''' AllowDefaultUI, which is left out while False and read back as False.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public IgnoreCustomComponent As Boolean

		''' <summary>
		''' Only consider the UI if you are using http: (Call from client)
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public AllowDefaultUI As Boolean = False
	End Class

End Namespace
