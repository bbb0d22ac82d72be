Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Security
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' Returns an feature permission tree for the specified role.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SecurityGetRoleFeaturePermTreeRequest
		Inherits ServiceRequest

		''' <summary>
		''' The Role to Lookup permissions
		''' </summary>
		Public SystemRoleID As Guid

		''' <summary>
		''' If true, only returns those permissions that are assigned to the role.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public OnlyAssignedPermissions As Boolean = False

		''' <summary>
		''' If true, then the result will include features that are set to be
		''' hidden in the current context.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public IncludeHiddenFeatures As Boolean = False
	End Class

End Namespace
