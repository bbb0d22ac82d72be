Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' Gets the available REDatabases.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class GetAvailableREDatabasesRequest
		Inherits ServiceRequest
		'Request to retrieve available targets based on one or all REDatabases

		<System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
		Public HostedSiteInfoID As System.Nullable(Of System.Guid)
	End Class

End Namespace
