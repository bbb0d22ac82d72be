Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.ComponentModel

Namespace ServiceProxy

	''' <summary>
	''' Returns a seachlist meta data by the given search list name
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SearchListGetMetaDataRequest
		Inherits ServiceRequest

		''' <summary>
		''' SecurityContext for service client call.
		''' </summary>
		Public SecurityContext As RequestSecurityContext

		''' <summary>
		''' Value indicating wheater to skip searchlist localization or not.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public SkipLocalization As Boolean = False

		''' <summary>
		''' Name of the search list by which it is registered.  If
		''' no "ID" is specified, this value will be used in place of the ID
		''' and a check will be made to ensure it does not exist.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
		Public SearchListName As String = ""

		''' <summary>
		''' Id is the unique system generated key.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public SearchListID As System.Guid

		''' <summary>
		''' Value indicating whether to return Search List Spec or Search List Meta Data.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public ReturnSearchListSpec As Boolean = False

		''' <summary>
		''' Value indicating whether to ignore automatic customization.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public IgnoreCustomSettings As Boolean = False

		''' <summary>
		''' Value indicating whether to the given search list name is for WebUI or not
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public UseWebUI As Boolean = False
	End Class

End Namespace
