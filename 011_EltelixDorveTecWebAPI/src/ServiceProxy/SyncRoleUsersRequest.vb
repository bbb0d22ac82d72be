Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols

Namespace ServiceProxy

	''' <summary>
	''' Request properties to Add group of users to the specified role.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SyncRoleUsersRequest
		Inherits ServiceRequest

		''' <summary>
		''' Gets or sets the Role ID
		''' </summary>
		Public roleID As System.Guid

		''' <summary>
		''' It contains group of users
		''' </summary>
		Public userList As String
	End Class

End Namespace
