Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI.DataFormServices

Namespace ViewForms.Batch

#Region "Static Accessor Class"

	''' <summary>
	''' Represents a DataForm for a single record type.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2TemplateSettingsViewForm
		''' <summary>
		''' Shared and ReadOnly, so it can only be assigned at its declaration or in a Shared
		''' constructor.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		''' <summary>
		''' Private constructor: the class only groups Shared members and is never instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Gets the spec id for this type.
		''' </summary>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Constructs a DataFormLoadRequest instance for this type.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads an instance of this type.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		''' <param name="recordId">String value.</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Batch2TemplateSettingsViewFormData
			' The id is checked before any request is built or sent.
			ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			' RecordID picks the record, while the spec id from CreateRequest picks the form.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads an instance of this type.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As Batch2TemplateSettingsViewFormData
			' The type argument fixes the reply to Batch2TemplateSettingsViewFormData.
			Return GetFormData(Of Batch2TemplateSettingsViewFormData)(provider, request)
		End Function
	End Class

#End Region

End Namespace
