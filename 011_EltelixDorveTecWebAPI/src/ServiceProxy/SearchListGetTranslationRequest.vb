Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.Xml.Serialization

Namespace ServiceProxy

	''' <summary>
	''' Gets Translation of the Search List by given search list name.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SearchListGetTranslationRequest
		Inherits ServiceRequest

		''' <summary>
		''' Id is the unique system generated key.
		''' </summary>
		Public SearchListID As Guid

		''' <summary>
		''' Name of the search list by which it is registered.
		''' </summary>
		Public SearchListName As String

		''' <summary>
		''' Id of the searchlist to return the single value
		''' </summary>
		Public EntryValue As String
	End Class

End Namespace
