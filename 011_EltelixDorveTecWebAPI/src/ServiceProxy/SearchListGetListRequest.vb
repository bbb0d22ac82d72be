Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.ComponentModel

Namespace ServiceProxy

	''' <summary>
	''' Retrieves a list of registered search lists. RecordType may
	''' be passed as a filter.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SearchListGetListRequest
		Inherits ServiceRequest

		''' <summary>
		''' Optional. If supplied, only searchlists with this type will
		''' be included.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute("")> _
		Public RecordType As String = ""

		''' <summary>
		''' RecordTypeID is a Guid element with no default, so it is always sent, even when only
		''' RecordType is filled in.
		''' </summary>
		Public RecordTypeID As System.Guid
	End Class

End Namespace
