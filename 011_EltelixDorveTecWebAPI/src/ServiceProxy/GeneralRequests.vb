' Request message classes for general service calls. Each derives from ServiceRequest and carries
' only public fields. XmlSerializer writes those fields as child elements in the API namespace
' named on each class, so field names and types form the wire contract.
Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' No field here has an XmlAttribute marker, so each one is sent as an element named exactly
	''' like the field.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ServiceInfoGetRequest
		Inherits ServiceRequest

		''' <summary>
		''' The element name keeps the lowercase skipDBInfo spelling of the field, and renaming the
		''' field changes what the service receives.
		''' </summary>
		Public skipDBInfo As Boolean
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class PingRequest
		Inherits ServiceRequest

		''' <summary>
		''' If this is left as Nothing, XmlSerializer omits the element instead of writing an empty
		''' one.
		''' </summary>
		Public MessageToEcho As String

		Public ConnectToDatabase As Boolean
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class InvokeServiceRequest
		Inherits ServiceRequest

		Public AssemblyName As String

		Public ClassName As String

		''' <summary>
		''' The DataFormItem is serialized as a nested element whose shape is set by that type.
		''' </summary>
		Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class DataSourceGetLastUpdatedRequest
		Inherits ServiceRequest

		Public Source As Eltelix.DorveTec.XmlTypes.DataLastUpdatedSource
	End Class

	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SelectionGetQueryInfoRequest
		Inherits ServiceRequest

		''' <summary>
		''' Guid is a value type, so an unset SelectionID is sent as Guid.Empty.
		''' </summary>
		Public SelectionID As Guid
	End Class

End Namespace
