Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports System.Xml
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports Eltelix.DorveTec.Server

Namespace ServiceProxy

	''' <summary>
	''' This class allows you to check whether user has feature access
	''' to particular feature such as form,menu, etc.,
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SecurityUserGrantedFeatureRequest
		Inherits ServiceRequest

		Public SecurityContext As RequestSecurityContext

		Public RecordContext As RecordContext

		''' <summary>
		''' A request that omits FeatureType arrives as Form because the initializer runs before
		''' attributes are read. Keep DefaultValue matched to the initializer, since the attribute
		''' is dropped whenever the value equals DefaultValue.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(1), System.Xml.Serialization.XmlAttributeAttribute()> _
		Public FeatureType As SecurityFeatureType = SecurityFeatureType.Form

		''' <summary>
		''' Will be a form, menu, etc.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public FeatureID As System.Guid
	End Class

End Namespace
