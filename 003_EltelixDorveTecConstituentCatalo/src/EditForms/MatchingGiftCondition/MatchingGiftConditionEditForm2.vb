' Loads one record's data for a form spec from the web service. A request is built against the
' shared spec id, given a record id, and passed to DataFormServices, which returns a typed
' MatchingGiftConditionEditForm2Data. All members are shared, and the private constructor stops
' instances.
Option Explicit On
Option Strict On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class MatchingGiftConditionEditForm2

		Private Sub New()
			' Defeat instantiation of this class.
		End Sub

		Private Shared ReadOnly _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest( _
			ByVal provider As DorveTecWebServiceProvider _
		) As DataFormLoadRequest

			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal recordID As String _
		) As MatchingGiftConditionEditForm2Data

			' Building the request through CreateLoadRequest ties it to the spec id before the
			' record id is set.
			Dim request As DataFormLoadRequest = MatchingGiftConditionEditForm2.CreateLoadRequest(provider)
			request.RecordID = recordID

			Return MatchingGiftConditionEditForm2.LoadData(
				provider,
				request
			)
		End Function


		''' <summary>
		''' Lets callers pass in a request they configured themselves.
		''' </summary>
		Public Shared Function LoadData( _
			ByVal provider As DorveTecWebServiceProvider, _
			ByVal request As DataFormLoadRequest _
		) As MatchingGiftConditionEditForm2Data

			Return DataFormServices.GetFormData(Of MatchingGiftConditionEditForm2Data)(provider, request)
		End Function

	End Class
End Namespace
