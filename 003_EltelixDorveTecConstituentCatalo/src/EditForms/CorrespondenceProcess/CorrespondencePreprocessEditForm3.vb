Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceProcess

#Region "CorrespondencePreprocessEditForm3 Loader"

	''' <summary>
	''' Contains the static properties and methods to construct requests and load data for the corresponding form.
	''' </summary>
	''' <remarks>
	''' This is a sealed class intended to be used in a static context only.
	''' </remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondencePreprocessEditForm3

		''' <summary>
		''' Every load request built here carries this spec ID. It is the only form identity sent,
		''' so the server picks the form from this value alone.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{9b3f8baf-5f12-4e52-985a-610626b49dc7}")

		''' <summary>
		''' The private constructor blocks instances. All members are Shared.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Gets the Guid spec ID for this form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates the load request to load this form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <returns>A new load request instance.</returns>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads the form data for the provided record ID.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="recordID">The record ID.</param>
		''' <returns>A new populated CorrespondencePreprocessEditForm3Data instance.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As CorrespondencePreprocessEditForm3Data
			' The request is built first so the spec ID is already set. Only RecordID is added
			' before the shared LoadData overload makes the service call.
			Dim loadRequest As DataFormLoadRequest = CreateLoadRequest(provider)
			loadRequest.RecordID = recordID
			Return LoadData(provider, loadRequest)
		End Function

		''' <summary>
		''' Loads the form data using the provided load request.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="request">The load request</param>
		''' <returns>A new populated CorrespondencePreprocessEditForm3Data instance.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As CorrespondencePreprocessEditForm3Data
			' The generic argument decides which data class is filled from the reply. Changing it
			' changes the type returned by both LoadData overloads.
			Return DataFormServices.GetFormData(Of CorrespondencePreprocessEditForm3Data)(provider, request)
		End Function

	End Class

	''' <summary>
	''' Maps exclusion date codes to display text and back. The list order follows the enum values:
	''' index 0 "Today" is code 0, index 1 "&lt;Specific date&gt;" is code 1.
	''' </summary>
	Public NotInheritable Class CorrespondencePreprocessEditForm3Codes

		Private Sub New()
		End Sub

		Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetList() As String()
			Dim result(1) As String
			result(0) = "Today"
			result(1) = "<Specific date>"
			Return result
		End Function

		Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetId(ByVal description As String) As CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES
			' Only these two exact texts map to a code. Any other text, including Nothing or an
			' empty string, throws ArgumentOutOfRangeException.
			Select Case description
				Case "Today"
					Return CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Today
				Case "<Specific date>"
					Return CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetDescription(ByVal id As CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES) As String
			Select Case id
				Case CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Today
					Return "Today"
				Case CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
					Return "<Specific date>"
				' An unknown code gives an empty string instead of throwing. Passing that result
				' back to GetId throws.
				Case Else
					Return String.Empty
			End Select
		End Function

	End Class

#End Region

End Namespace
