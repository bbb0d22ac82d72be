Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Reporting
Imports Eltelix.DorveTec.Server

Namespace ServiceProxy

	''' <summary>
	''' This returns the sites or Available sites for the current user
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SiteFilterGetRowsRequest
		Inherits ServiceRequest

		''' <summary>
		''' Point To point Security
		''' </summary>
		Public SecurityContext As RequestSecurityContext
	End Class

End Namespace
