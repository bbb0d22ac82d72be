Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols

Namespace ServiceProxy

	''' <summary>
	''' Gets information about the current user.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class CurrentUserInfoGetRequest
		Inherits ServiceRequest
	End Class

End Namespace
