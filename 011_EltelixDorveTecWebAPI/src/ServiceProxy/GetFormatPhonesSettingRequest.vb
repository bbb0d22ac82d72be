' Request message with no fields of its own; only the ServiceRequest base contributes content,
' serialized under the API XML namespace.
Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.Xml.Serialization

Namespace ServiceProxy

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class GetFormatPhonesSettingRequest
		Inherits ServiceRequest
	End Class

End Namespace
