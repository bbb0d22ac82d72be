' Loads the batch commit parameters view form from the web service and exposes its fields as
' typed, nullable properties. BatchCommitParametersViewForm is a static entry point. LoadData with
' a record ID validates the ID and builds a request through CreateRequest, bound to the form's
' spec ID. It then hands the request to the other LoadData overload, where
' DataFormServices.GetFormData produces a BatchCommitParametersViewFormData. That data class fills
' itself field by field in SetValues, assigning each property only when the returned item has a
' matching value. It reports the same spec ID back through DataFormInstanceID, which keeps the two
' classes paired.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Batch
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Batch
#Region "BatchCommitParametersViewForm"
	''' <summary>
	''' Static-only helper class: the private constructor stops instances, and all members are
	''' Shared.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchCommitParametersViewForm
		''' <summary>
		''' Spec identifier that CreateRequest and the data class's DataFormInstanceID both read, so
		''' both sides refer to the same form.
		''' </summary>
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
			' Creates a load request for this form's spec on the given provider; the caller must
			' still set RecordID before loading.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing at the instance containing the form data.</param>
		''' <param name="recordId">The record Id or parent record Id used to load the form data.</param>
		''' <returns>BatchCommitParametersViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As BatchCommitParametersViewFormData
			' Validation runs before any request is built, so a bad record ID fails without a
			' round trip to the server.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			' The record ID is set after CreateRequest because the created request carries only
			' the provider and spec.
			request.RecordID = recordId
			' Goes through the request overload so both entry points share one load path.
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing to the instance containing the form data.</param>
		''' <param name="request">A DataFormLoadRequest object with the specified record ID.</param>
		''' <returns>BatchCommitParametersViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchCommitParametersViewFormData
			' Callers that need other request settings can build the request with CreateRequest,
			' change it, and load it here; GetFormData produces the typed data object.
			Return DataFormServices.GetFormData(Of BatchCommitParametersViewFormData)(provider, request)
		End Function
	End Class
#End Region
	
#Region "BatchCommitParametersViewFormData"
	''' <summary>
	''' Sealed holder for the commit parameters, with one private backing field per form field and
	''' plain get/set properties over them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchCommitParametersViewFormData
		Inherits ViewFormData
		
		''' <summary>
		''' String fields stay Nothing unless SetValues finds the field in the loaded item.
		''' </summary>
		Private _BATCHNUMBER As String
		Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
		Private _OUTPUTIDSETNAME As String
		Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
		Private _CREATEEXCEPTIONBATCH As Nullable(Of Boolean)
		Private _EXCEPTIONBATCHNAME As String
		Private _PURGEBATCH As Nullable(Of Boolean)
		''' <summary>
		''' Byte-typed fields hold values from 0 to 255 and stay Nothing when the item has no such
		''' field.
		''' </summary>
		Private _STATUSCODE As Nullable(Of Byte)
		Private _CREATECONTROLREPORT As Nullable(Of Byte)
		''' <summary>
		''' Guid fields are nullable, so an absent ID stays Nothing rather than an empty Guid.
		''' </summary>
		Private _BUSINESSPROCESSCATALOGID As Nullable(Of Guid)
		Private _PARAMETERSID As Nullable(Of Guid)
		Private _CONTROLREPORTVISIBLE As Nullable(Of Byte)
		Private _EXCEPTIONREPORTVISIBLE As Nullable(Of Byte)
		Private _VALIDATEBATCH As Nullable(Of Boolean)
		Private _CHECKFORDUPLICATERECORDS As Nullable(Of Boolean)
		''' <summary>
		''' Boolean fields are nullable, so a field the server did not send stays distinct from
		''' False.
		''' </summary>
		Private _BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS As Nullable(Of Boolean)
		
		''' <summary>
		''' The BATCHNUMBER property.
		''' </summary>
		Public Property BATCHNUMBER() As String
			Get 
				Return _BATCHNUMBER
			End Get
			Set(value As string)
				_BATCHNUMBER = value
			End Set
		End Property
		
		''' <summary>
		''' The CREATEOUTPUTIDSET property.
		''' </summary>
		Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
			Get 
				Return _CREATEOUTPUTIDSET
			End Get
			Set(value As Nullable(Of Boolean))
				_CREATEOUTPUTIDSET = value
			End Set
		End Property
		
		''' <summary>
		''' The OUTPUTIDSETNAME property.
		''' </summary>
		Public Property OUTPUTIDSETNAME() As String
			Get 
				Return _OUTPUTIDSETNAME
			End Get
			Set(value As string)
				_OUTPUTIDSETNAME = value
			End Set
		End Property
		
		''' <summary>
		''' The OVERWRITEOUTPUTIDSET property.
		''' </summary>
		Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
			Get 
				Return _OVERWRITEOUTPUTIDSET
			End Get
			Set(value As Nullable(Of Boolean))
				_OVERWRITEOUTPUTIDSET = value
			End Set
		End Property
		
		''' <summary>
		''' The CREATEEXCEPTIONBATCH property.
		''' </summary>
		Public Property CREATEEXCEPTIONBATCH() As Nullable(Of Boolean)
			Get 
				Return _CREATEEXCEPTIONBATCH
			End Get
			Set(value As Nullable(Of Boolean))
				_CREATEEXCEPTIONBATCH = value
			End Set
		End Property
		
		''' <summary>
		''' The EXCEPTIONBATCHNAME property.
		''' </summary>
		Public Property EXCEPTIONBATCHNAME() As String
			Get 
				Return _EXCEPTIONBATCHNAME
			End Get
			Set(value As string)
				_EXCEPTIONBATCHNAME = value
			End Set
		End Property
		
		''' <summary>
		''' The PURGEBATCH property.
		''' </summary>
		Public Property PURGEBATCH() As Nullable(Of Boolean)
			Get 
				Return _PURGEBATCH
			End Get
			Set(value As Nullable(Of Boolean))
				_PURGEBATCH = value
			End Set
		End Property
		
		''' <summary>
		''' The STATUSCODE property.
		''' </summary>
		Public Property STATUSCODE() As Nullable(Of Byte)
			Get 
				Return _STATUSCODE
			End Get
			Set(value As Nullable(Of Byte))
				_STATUSCODE = value
			End Set
		End Property
		
		''' <summary>
		''' The CREATECONTROLREPORT property.
		''' </summary>
		Public Property CREATECONTROLREPORT() As Nullable(Of Byte)
			Get 
				Return _CREATECONTROLREPORT
			End Get
			Set(value As Nullable(Of Byte))
				_CREATECONTROLREPORT = value
			End Set
		End Property
		
		''' <summary>
		''' The BUSINESSPROCESSCATALOGID property.
		''' </summary>
		Public Property BUSINESSPROCESSCATALOGID() As Nullable(Of Guid)
			Get 
				Return _BUSINESSPROCESSCATALOGID
			End Get
			Set(value As Nullable(Of Guid))
				_BUSINESSPROCESSCATALOGID = value
			End Set
		End Property
		
		''' <summary>
		''' The PARAMETERSID property.
		''' </summary>
		Public Property PARAMETERSID() As Nullable(Of Guid)
			Get 
				Return _PARAMETERSID
			End Get
			Set(value As Nullable(Of Guid))
				_PARAMETERSID = value
			End Set
		End Property
		
		''' <summary>
		''' The CONTROLREPORTVISIBLE property.
		''' </summary>
		Public Property CONTROLREPORTVISIBLE() As Nullable(Of Byte)
			Get 
				Return _CONTROLREPORTVISIBLE
			End Get
			Set(value As Nullable(Of Byte))
				_CONTROLREPORTVISIBLE = value
			End Set
		End Property
		
		''' <summary>
		''' The EXCEPTIONREPORTVISIBLE property.
		''' </summary>
		Public Property EXCEPTIONREPORTVISIBLE() As Nullable(Of Byte)
			Get 
				Return _EXCEPTIONREPORTVISIBLE
			End Get
			Set(value As Nullable(Of Byte))
				_EXCEPTIONREPORTVISIBLE = value
			End Set
		End Property
		
		''' <summary>
		''' The VALIDATEBATCH property.
		''' </summary>
		Public Property VALIDATEBATCH() As Nullable(Of Boolean)
			Get 
				Return _VALIDATEBATCH
			End Get
			Set(value As Nullable(Of Boolean))
				_VALIDATEBATCH = value
			End Set
		End Property
		
		''' <summary>
		''' The CHECKFORDUPLICATERECORDS property.
		''' </summary>
		Public Property CHECKFORDUPLICATERECORDS() As Nullable(Of Boolean)
			Get 
				Return _CHECKFORDUPLICATERECORDS
			End Get
			Set(value As Nullable(Of Boolean))
				_CHECKFORDUPLICATERECORDS = value
			End Set
		End Property
		
		''' <summary>
		''' The BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS property.
		''' </summary>
		Public Property BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS() As Nullable(Of Boolean)
			Get 
				Return _BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS
			End Get
			Set(value As Nullable(Of Boolean))
				_BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS = value
			End Set
		End Property
		
		''' <summary> 
		''' Constructors 
		''' </summary> 
		Public Sub New()
		End Sub

		''' <summary>
		''' With a null reply or a reply without a DataFormItem, the instance is left with every
		''' property Nothing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
			If ( reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing ) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Passes the raw XML to the string overload of SetValuesFromDataFormItem inherited from
		''' ViewFormData.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' The DataFormInstanceID for this view.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Returns the spec ID of BatchCommitParametersViewForm, the same value its
				' CreateRequest uses.
				Return BatchCommitParametersViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Maps sixteen fields in turn, reusing one local per type and resetting it before each
		''' lookup so no value carries over from the previous field.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			#Region "Local Variables"
			#Region "Boolean"
			Dim l_bool As Boolean
			#End Region
			#Region "Byte"
			Dim l_byte As Byte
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
			'///////////////BATCHNUMBER///////////////
			l_string = Nothing
			' Field names are matched as the upper-case strings written here, so renaming a
			' property does not change which field it reads.
			If (dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", l_string)) Then
				Me.BATCHNUMBER = l_string
			End If

			' The Boolean local is reset to False before each Boolean lookup; the property is set
			' only when the lookup succeeds.
			l_bool = False
			'///////////////CREATEOUTPUTIDSET///////////////
			If (dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", l_bool)) Then
				Me.CREATEOUTPUTIDSET = l_bool
			End If

			'///////////////OUTPUTIDSETNAME///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", l_string)) Then
				Me.OUTPUTIDSETNAME = l_string
			End If

			l_bool = False
			'///////////////OVERWRITEOUTPUTIDSET///////////////
			If (dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", l_bool)) Then
				Me.OVERWRITEOUTPUTIDSET = l_bool
			End If

			l_bool = False
			'///////////////CREATEEXCEPTIONBATCH///////////////
			If (dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", l_bool)) Then
				Me.CREATEEXCEPTIONBATCH = l_bool
			End If

			'///////////////EXCEPTIONBATCHNAME///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNAME", l_string)) Then
				Me.EXCEPTIONBATCHNAME = l_string
			End If

			l_bool = False
			'///////////////PURGEBATCH///////////////
			If (dfi.TryGetValueForPropertyAssignment("PURGEBATCH", l_bool)) Then
				Me.PURGEBATCH = l_bool
			End If

			' The Byte local restarts at 0 for each Byte field.
			l_byte = 0
			'///////////////STATUSCODE///////////////
			If (dfi.TryGetValueForPropertyAssignment("STATUSCODE", l_byte)) Then
				Me.STATUSCODE = l_byte
			End If

			l_byte = 0
			'///////////////CREATECONTROLREPORT///////////////
			If (dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", l_byte)) Then
				Me.CREATECONTROLREPORT = l_byte
			End If

			' The Guid local restarts at Guid.Empty for each Guid field.
			l_guid = Guid.Empty
			'///////////////BUSINESSPROCESSCATALOGID///////////////
			If (dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", l_guid)) Then
				Me.BUSINESSPROCESSCATALOGID = l_guid
			End If

			l_guid = Guid.Empty
			'///////////////PARAMETERSID///////////////
			If (dfi.TryGetValueForPropertyAssignment("PARAMETERSID", l_guid)) Then
				Me.PARAMETERSID = l_guid
			End If

			l_byte = 0
			'///////////////CONTROLREPORTVISIBLE///////////////
			If (dfi.TryGetValueForPropertyAssignment("CONTROLREPORTVISIBLE", l_byte)) Then
				Me.CONTROLREPORTVISIBLE = l_byte
			End If

			l_byte = 0
			'///////////////EXCEPTIONREPORTVISIBLE///////////////
			If (dfi.TryGetValueForPropertyAssignment("EXCEPTIONREPORTVISIBLE", l_byte)) Then
				Me.EXCEPTIONREPORTVISIBLE = l_byte
			End If

			l_bool = False
			'///////////////VALIDATEBATCH///////////////
			If (dfi.TryGetValueForPropertyAssignment("VALIDATEBATCH", l_bool)) Then
				Me.VALIDATEBATCH = l_bool
			End If

			l_bool = False
			'///////////////CHECKFORDUPLICATERECORDS///////////////
			If (dfi.TryGetValueForPropertyAssignment("CHECKFORDUPLICATERECORDS", l_bool)) Then
				Me.CHECKFORDUPLICATERECORDS = l_bool
			End If

			' The last field is mapped in the same way; adding a field means adding a backing
			' field, a property and a block like this one.
			l_bool = False
			'///////////////BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS///////////////
			If (dfi.TryGetValueForPropertyAssignment("BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS", l_bool)) Then
				Me.BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS = l_bool
			End If

		End Sub
		
		''' <summary>
		''' The public override routes through SetValues, the single place where fields are mapped.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
#End Region
	
End Namespace
