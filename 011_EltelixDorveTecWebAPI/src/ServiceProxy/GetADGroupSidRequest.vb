Imports System.Xml.Serialization
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Reporting
Imports System.Xml
Imports System.ComponentModel

Namespace ServiceProxy

	''' <summary>
	''' Request to Get the constant AD group SID to use a given Active Directory group by name.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class GetADGroupSidRequest
		Inherits ServiceRequest

		''' <summary>
		''' Sent as an element named GroupName; a null value is left out of the XML rather than sent
		''' empty.
		''' </summary>
		Public GroupName As String
	End Class

End Namespace
