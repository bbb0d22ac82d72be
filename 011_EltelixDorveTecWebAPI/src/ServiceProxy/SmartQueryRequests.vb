' Request messages for smart query calls, each a ServiceRequest subclass in the API XML namespace.
' The SmartQueryInstance object on the save request goes as a nested element. Every other field in
' these classes is an XML attribute on the request element.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartQueryInstanceSaveRequest
		Inherits ServiceRequest

		''' <summary>
		''' The whole SmartQueryInstance object is serialized as a child element, so its XML shape
		''' is set by that type.
		''' </summary>
		Public SmartQueryInstance As SmartQueryInstance
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartQueryInstanceGetMetaDataRequest
		Inherits ServiceRequest

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public SmartQueryInstanceID As Guid

		''' <summary>
		''' There is no DefaultValueAttribute, so this Boolean attribute is written even when False.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public LoadPermissionedRoles As Boolean
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartQueryInstanceGetIDByNameRequest
		Inherits ServiceRequest

		''' <summary>
		''' A name left as Nothing writes no attribute at all.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public SmartQueryInstanceName As String
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartQueryInstanceDeleteRequest
		Inherits ServiceRequest

		''' <summary>
		''' An unset value makes this attribute carry Guid.Empty.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public SmartQueryInstanceID As Guid
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartQueryGetMetaDataRequest
		Inherits ServiceRequest

		''' <summary>
		''' Name starts as an empty string, and DefaultValueAttribute("") makes XmlSerializer skip
		''' the attribute while it is empty. As a result, an unset Name and an empty Name look the
		''' same on the wire.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
		Public Name As String = ""

		''' <summary>
		''' This is written even when unset, as Guid.Empty, so the message can carry both Name and
		''' ID at once.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ID As Guid
	End Class

	''' <summary>
	''' No fields beyond the base class.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SmartQueryGetListRequest
		Inherits ServiceRequest
	End Class

End Namespace
