' Two request messages for security calls. Each is a ServiceRequest subclass whose public fields
' XmlSerializer writes as child elements in the API namespace.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SystemRoleAddWebLocalUserRequest
		Inherits ServiceRequest

		''' <summary>
		''' A name left as Nothing is omitted from the XML.
		''' </summary>
		Public LocalUserName As String

		''' <summary>
		''' An unset SystemRoleID is sent as Guid.Empty.
		''' </summary>
		Public SystemRoleID As Guid
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class GetSiteHierarchyRequest
		Inherits ServiceRequest

		''' <summary>
		''' The RequestSecurityContext is serialized as a nested element.
		''' </summary>
		Public SecurityContext As RequestSecurityContext
	End Class

End Namespace
