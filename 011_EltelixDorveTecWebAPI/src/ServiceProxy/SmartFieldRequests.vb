' Request messages for smart field calls, each a ServiceRequest subclass serialized in the API
' namespace. Fields marked as attributes sit on the request element, and the other fields become
' child elements.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartFieldSupportsWebUIRequest
		Inherits ServiceRequest

		''' <summary>
		''' All three fields here are XML attributes with no DefaultValueAttribute, so each is
		''' written every time, including Booleans that are false.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ID As Guid

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public IgnoreCustomComponent As Boolean

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public IsInstance As Boolean
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartFieldParametersLoadRequest
		Inherits ServiceRequest

		''' <summary>
		''' Unlike the attribute-style fields above, this is sent as a child element, and an unset
		''' value yields Guid.Empty.
		''' </summary>
		Public InstanceID As Guid
	End Class

	''' <summary>
	''' No fields beyond the base class.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartFieldListRequest
		Inherits ServiceRequest
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartFieldInformationRequest
		Inherits ServiceRequest

		''' <summary>
		''' Sent as a child element; an unset value serializes as Guid.Empty.
		''' </summary>
		Public CatalogID As Guid
	End Class

End Namespace
