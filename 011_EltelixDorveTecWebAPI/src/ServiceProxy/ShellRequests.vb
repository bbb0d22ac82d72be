' Request messages for shell operations, each a ServiceRequest subclass in the same API XML
' namespace. Fields marked XmlAttribute travel as attributes of the request element and the rest
' as child elements. A field with DefaultValueAttribute is left out of the XML while it still
' holds that default, so a missing value stands for the default.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Shell
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' This class and ShellGetTaskStatusRequest have the same shape, a single Guid ID attribute,
	''' and differ only in their XML type name.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetTaskWizardRequest
		Inherits ServiceRequest

		''' <summary>
		''' An unset value goes out as Guid.Empty.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ID As Guid
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetTaskStatusRequest
		Inherits ServiceRequest

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ID As Guid
	End Class

	''' <summary>
	''' Carries no fields beyond the base class.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetQuickFindTasksRequest
		Inherits ServiceRequest
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetNavigationRequest
		Inherits ServiceRequest

		''' <summary>
		''' Because the default is False, XmlSerializer writes this element only when it is True.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public RefreshCache As Boolean = False

		''' <summary>
		''' The same omission rule applies: only a True value reaches the XML.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public IncludeTaskWizards As Boolean = False
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetBrandOptionsRequest
		Inherits ServiceRequest

		''' <summary>
		''' If this is left as Nothing, no CultureName element is written.
		''' </summary>
		Public CultureName As String
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellGetAllTasksRequest
		Inherits ServiceRequest
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ShellFeatureSearchRequest
		Inherits ServiceRequest

		''' <summary>
		''' Criteria is a plain string element, and Nothing omits it.
		''' </summary>
		Public Criteria As String

		''' <summary>
		''' This is written as an attribute, and only when True, since False matches the declared
		''' default.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public OnlyRssFeeds As Boolean = False
	End Class

End Namespace
