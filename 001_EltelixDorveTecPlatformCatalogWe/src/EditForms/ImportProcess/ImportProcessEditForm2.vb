' Builds load requests for one fixed data-form spec and fetches that form's data as
' ImportProcessEditForm2Data through DataFormServices. Both LoadData overloads end in the
' request-based one, and the record-id overload first calls CreateLoadRequest, so each request it
' sends carries _specId.
Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ImportProcess
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessEditForm2

#Region " Fields "

		Private Shared ReadOnly _specId As Guid

#End Region

#Region " Constructors "

		''' <summary>
		''' Private so that this class, which has only Shared members, cannot be instantiated from
		''' outside.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Properties "

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

#End Region

#Region " Methods "

		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			recordID As String) _
		As ImportProcessEditForm2Data

			Dim request As DataFormLoadRequest = ImportProcessEditForm2.CreateLoadRequest(provider)
			' The request comes back from CreateLoadRequest without a record; setting RecordID
			' here picks which record of the spec is loaded.
			request.RecordID = recordID
			Return ImportProcessEditForm2.LoadData(provider, request)
		End Function

		Public Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			request As DataFormLoadRequest) _
		As ImportProcessEditForm2Data

			Return DataFormServices.GetFormData(Of ImportProcessEditForm2Data)(provider, request)
		End Function

#End Region

	End Class

End Namespace
