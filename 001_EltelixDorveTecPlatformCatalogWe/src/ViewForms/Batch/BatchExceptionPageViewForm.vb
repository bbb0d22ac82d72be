Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Batch
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Batch
#Region "BatchExceptionPageViewForm"
	''' <summary>
	''' Loader for the batch exception page. It has only shared members, and the private constructor
	''' keeps it from being instantiated.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchExceptionPageViewForm
		Private Shared ReadOnly _specId As Guid
		
		Private Sub New()
		End Sub
		
		''' <summary>
		''' The Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Creates the request object used to load form data.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing at the instance containing the form data.</param>
		''' <returns>DataFormLoadRequest object</returns>
		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' The request carries only this form's spec ID. The record ID must be set afterwards.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing at the instance containing the form data.</param>
		''' <param name="recordId">The record Id or parent record Id used to load the form data.</param>
		''' <returns>BatchExceptionPageViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As BatchExceptionPageViewFormData
			' The record ID is checked before any request is built or sent.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing to the instance containing the form data.</param>
		''' <param name="request">A DataFormLoadRequest object with the specified record ID.</param>
		''' <returns>BatchExceptionPageViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchExceptionPageViewFormData
			' Builds the typed result from the reply. Both LoadData overloads end here.
			Return DataFormServices.GetFormData(Of BatchExceptionPageViewFormData)(provider, request)
		End Function
	End Class
#End Region
	
#Region "BatchExceptionPageViewFormData"
	''' <summary>
	''' Root batch identity for an exception page. Either property stays Nothing when its field is
	''' not in the reply.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchExceptionPageViewFormData
		Inherits ViewFormData
		
		Private _ROOTBATCHID As Nullable(Of Guid)
		Private _ROOTBATCHNUMBER As String
		
		''' <summary>
		''' The ROOTBATCHID property.
		''' </summary>
		Public Property ROOTBATCHID() As Nullable(Of Guid)
			Get 
				Return _ROOTBATCHID
			End Get
			Set(value As Nullable(Of Guid))
				_ROOTBATCHID = value
			End Set
		End Property
		
		''' <summary>
		''' The ROOTBATCHNUMBER property.
		''' </summary>
		Public Property ROOTBATCHNUMBER() As String
			Get 
				Return _ROOTBATCHNUMBER
			End Get
			Set(value As string)
				_ROOTBATCHNUMBER = value
			End Set
		End Property
		
		''' <summary> 
		''' Constructors 
		''' </summary> 
		Public Sub New()
		End Sub

		Public Sub New(reply As DataFormLoadReply)
			' A Nothing reply, or one without a form item, leaves both properties Nothing rather
			' than failing.
			If ( reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing ) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(dataFormItemXml As String)
			' A String argument does not bind to the DataFormItem override below, so this goes
			' through an inherited overload.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' The DataFormInstanceID for this view.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Returns the loader's spec ID, so the two classes always agree on the form
				' identifier.
				Return BatchExceptionPageViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' The two fields are read independently, so ROOTBATCHID may be set while ROOTBATCHNUMBER
		''' is Nothing, or the reverse.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			#Region "Local Variables"
			Dim l_object As Object = Nothing
			Dim l_field As DataFormFieldValue = Nothing
			#Region "String"
			Dim l_string As String
			#End Region
			#Region "Guid"
			Dim l_guid As Guid
			#End Region
			#End Region
			l_field = Nothing
			l_string = Nothing
			l_guid = Guid.Empty
			'///////////////ROOTBATCHID///////////////
			If (dfi.TryGetValueForPropertyAssignment("ROOTBATCHID", l_guid)) Then
				Me.ROOTBATCHID = l_guid
			End If

			l_string = Nothing
			'///////////////ROOTBATCHNUMBER///////////////
			If (dfi.TryGetValueForPropertyAssignment("ROOTBATCHNUMBER", l_string)) Then
				Me.ROOTBATCHNUMBER = l_string
			End If

		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
#End Region
	
End Namespace
