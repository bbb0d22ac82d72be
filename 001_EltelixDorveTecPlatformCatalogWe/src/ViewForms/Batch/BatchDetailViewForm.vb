Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Batch
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Batch
#Region "BatchDetailViewForm"
	''' <summary>
	''' Loader for the batch detail view. It has only shared members, and the private constructor
	''' keeps it from being instantiated.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchDetailViewForm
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
			' The request carries only this form's spec ID. The record ID must be set afterwards,
			' as the recordId overload does.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing at the instance containing the form data.</param>
		''' <param name="recordId">The record Id or parent record Id used to load the form data.</param>
		''' <returns>BatchDetailViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As BatchDetailViewFormData
			' The record ID is checked before any request is built or sent.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			' Delegates to the request overload, so both entry points share one load path.
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing to the instance containing the form data.</param>
		''' <param name="request">A DataFormLoadRequest object with the specified record ID.</param>
		''' <returns>BatchDetailViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchDetailViewFormData
			' Builds the typed result from the server reply. Callers may pass a request from
			' CreateRequest that they have adjusted themselves.
			Return DataFormServices.GetFormData(Of BatchDetailViewFormData)(provider, request)
		End Function
	End Class
#End Region
	
#Region "BatchDetailViewFormData"
	''' <summary>
	''' Batch detail fields. A property left Nothing was not assigned from the reply. For
	''' ISCOMMITTED, Nothing is kept apart from False.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchDetailViewFormData
		Inherits ViewFormData
		
		Private _ID As Nullable(Of Guid)
		Private _DESCRIPTION As String
		Private _COMMENTS As String
		Private _DATECHANGED As Nullable(Of DateTime)
		Private _BATCHTYPE As String
		Private _ISCOMMITTED As Nullable(Of Boolean)
		
		''' <summary>
		''' The ID property.
		''' </summary>
		Public Property ID() As Nullable(Of Guid)
			Get 
				Return _ID
			End Get
			Set(value As Nullable(Of Guid))
				_ID = value
			End Set
		End Property
		
		''' <summary>
		''' The DESCRIPTION property.
		''' </summary>
		Public Property DESCRIPTION() As String
			Get 
				Return _DESCRIPTION
			End Get
			Set(value As string)
				_DESCRIPTION = value
			End Set
		End Property
		
		''' <summary>
		''' The COMMENTS property.
		''' </summary>
		Public Property COMMENTS() As String
			Get 
				Return _COMMENTS
			End Get
			Set(value As string)
				_COMMENTS = value
			End Set
		End Property
		
		''' <summary>
		''' The DATECHANGED property.
		''' </summary>
		Public Property DATECHANGED() As Nullable(Of DateTime)
			Get 
				Return _DATECHANGED
			End Get
			Set(value As Nullable(Of DateTime))
				_DATECHANGED = value
			End Set
		End Property
		
		''' <summary>
		''' The BATCHTYPE property.
		''' </summary>
		Public Property BATCHTYPE() As String
			Get 
				Return _BATCHTYPE
			End Get
			Set(value As string)
				_BATCHTYPE = value
			End Set
		End Property
		
		''' <summary>
		''' The ISCOMMITTED property.
		''' </summary>
		Public Property ISCOMMITTED() As Nullable(Of Boolean)
			Get 
				Return _ISCOMMITTED
			End Get
			Set(value As Nullable(Of Boolean))
				_ISCOMMITTED = value
			End Set
		End Property
		
		''' <summary> 
		''' Constructors 
		''' </summary> 
		Public Sub New()
		End Sub

		''' <summary>
		''' A Nothing reply, or one without a form item, leaves every property Nothing rather than
		''' failing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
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
				' Returns the loader's spec ID, so this data class and BatchDetailViewForm always
				' agree on the form identifier.
				Return BatchDetailViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(dfi As DataFormItem)
			#Region "Local Variables"
			#Region "Boolean"
			Dim l_bool As Boolean
			#End Region
			#Region "DateTime"
			' Declared Nullable so DATECHANGED is read straight into the Nullable property type
			' with no sentinel date.
			Dim l_date As Nullable(Of DateTime) = Nothing
			#End Region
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
			'///////////////ID///////////////
			If (dfi.TryGetValueForPropertyAssignment("ID", l_guid)) Then
				Me.ID = l_guid
			End If

			'///////////////DESCRIPTION///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", l_string)) Then
				Me.DESCRIPTION = l_string
			End If

			'///////////////COMMENTS///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COMMENTS", l_string)) Then
				Me.COMMENTS = l_string
			End If

			'///////////////DATECHANGED///////////////
			If (dfi.TryGetValueForPropertyAssignment("DATECHANGED", l_date)) Then
				Me.DATECHANGED = l_date
			End If

			'///////////////BATCHTYPE///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("BATCHTYPE", l_string)) Then
				Me.BATCHTYPE = l_string
			End If

			l_bool = False
			'///////////////ISCOMMITTED///////////////
			If (dfi.TryGetValueForPropertyAssignment("ISCOMMITTED", l_bool)) Then
				' Read through a plain Boolean, so once found ISCOMMITTED is always True or False,
				' never Nothing.
				Me.ISCOMMITTED = l_bool
			End If

		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
#End Region
	
End Namespace
