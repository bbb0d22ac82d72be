Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Phone

''' <summary>
''' A helper class for using the Phone Data Review (new) data form to load <see cref="PhoneDataReviewNewViewFormData" /> instances for a record.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PhoneDataReviewNewViewForm

		Private Shared ReadOnly _specId As Global.System.Guid


		Shared Sub New()
			' Set once here and used for every request this class builds, so all loads target the
			' same server data form.
			_specId = New Global.System.Guid("809f6cd6-9040-4fa9-a60f-1b5d4c8cf699")

		End Sub

        ''' <summary>
		''' Gets the ID associated with the &quot;Phone Data Review (new)&quot; data form.
		''' </summary>
		Public Shared ReadOnly Property SpecId As Global.System.Guid
			Get
				Return PhoneDataReviewNewViewForm._specId
			End Get
		End Property

		''' <summary>
		''' Only shared members are used; the private constructor prevents instances.
		''' </summary>
		Private Sub New()

			MyBase.New()
		End Sub

        ''' <summary>
		''' Creates a <see cref="Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> that may be used to load
		''' the &quot;Phone Data Review (new)&quot; data form.
		''' </summary>
		''' <param name="provider">An <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> that provides
		''' appropriately initialized service clients for interacting with the server platform.</param>
		Public Shared Function CreateRequest(
					provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest

			' The request carries only the provider and the spec ID. Callers using the request
			' overload of LoadData must set RecordID themselves.
			Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, PhoneDataReviewNewViewForm._specId)
		End Function

        ''' <summary>
		''' Loads record data using the specified service provider and record ID.
		''' </summary>
		''' <param name="provider">An <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> that provides
		''' appropriately initialized service clients for interacting with the server platform.</param>
		''' <param name="recordId">The ID of the record for which data will be loaded.</param>
		''' <remarks>A <see cref="Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> will be constructed
		''' internally using <see cref="CreateRequest(Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)" /> and then
		''' loaded the same as if using the other method overload.</remarks>
		Public Overloads Shared Function LoadData(
					provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
					recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Phone.PhoneDataReviewNewViewFormData

			' Validate the recordId parameter...
			Global.Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(
				recordId)

			' The record ID is validated before any request is built.
			Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest =
				PhoneDataReviewNewViewForm.CreateRequest(provider)

			' Initialize the RecordID on the request
			request.RecordID = recordId

			' Delegates to the request overload so both entry points load the same way.
			Return PhoneDataReviewNewViewForm.LoadData(provider, request)

		End Function

        ''' <summary>
		''' Loads a &lt;see cref=&quot;PhoneDataReviewNewViewFormData&quot; /&gt; instance from data obtained from the server
		''' platform using the specified data form request.
		''' </summary>
		''' <param name="provider">An <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> that provides
		''' appropriately initialized service clients for interacting with the server platform.</param>
		''' <param name="request">The <see cref="Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> to
		''' use when obtaining data from the server.</param>
		Public Overloads Shared Function LoadData(
					provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
					request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Phone.PhoneDataReviewNewViewFormData

			' The type argument must be the data class whose DataFormInstanceID returns this same
			' spec ID.
			Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of PhoneDataReviewNewViewFormData)(provider, request)
		End Function
End Class
End Namespace
