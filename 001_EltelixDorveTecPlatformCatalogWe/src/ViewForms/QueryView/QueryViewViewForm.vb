Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.QueryView
''' <summary>
''' A class used to load View Definition view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueryViewPageExpressionViewForm

	''' <summary>
	''' Loader for the query view page expression view. It is separate from QueryViewViewForm below,
	''' and its SpecId is shared with QueryViewPageExpressionViewFormData.
	''' </summary>
	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' The private constructor prevents instances, since every member is Shared.
	''' </summary>
	Private Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Returns the specification ID for the view that this class represents.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Creates a DataFormLoadRequest object with DataFormInstanceID already set correctly.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <returns>A ServiceProxy.DataFormLoadRequest object.</returns>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Loads a QueryViewPageExpressionViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="recordId">String representing the ID of the record to be loaded.</param>
	''' <returns>A ViewFormData object containing the loaded record ID with View Definition field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As QueryViewPageExpressionViewFormData
		' Validation happens on this path only. A caller-built request must already carry a valid
		' RecordID.
		DataFormServices.ValidateRecordId(recordId)

		Dim r As DataFormLoadRequest = CreateRequest(provider)
		r.RecordID = recordId

		Return LoadData(provider, r)
	End Function

	''' <summary>
	''' Loads a QueryViewPageExpressionViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="request">An instance of ServiceProxy.DataFormLoadRequest.  This object should be initialized with the ID of the record to be loaded.</param>
	''' <returns>A QueryViewPageExpressionViewFormData object containing the loaded record ID with View Definition field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As QueryViewPageExpressionViewFormData
		' The reply is turned into QueryViewPageExpressionViewFormData.
		Return DataFormServices.GetFormData(Of QueryViewPageExpressionViewFormData)(provider, request)
	End Function

End Class

''' <summary>
''' A class which represents the View Definition and is used to transfer View Definition data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueryViewPageExpressionViewFormData
	Inherits ViewFormData

	''' <summary>
	''' NAME is the only field and stays Nothing until SetValues finds it.
	''' </summary>
	Private _NAME As String

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property NAME() As String
		Get
			Return Me._NAME
		End Get
		Set(ByVal Value As String)
			Me._NAME = Value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the QueryViewPageExpressionViewFormData class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Initializes a new instance of the QueryViewPageExpressionViewFormData class based on the specified DataFormLoadReply.
	''' </summary>
	''' <param name="reply">Supplies DataFormItem contents to initialize the new object.</param>
	Public Sub New(reply As DataFormLoadReply)
		MyBase.New()
		' A reply of Nothing, or one without a DataFormItem, leaves NAME at Nothing.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If

	End Sub

	''' <summary>
	''' Initializes a new instance of the QueryViewPageExpressionViewFormData class based on the specified DataFormItem xml.
	''' </summary>
	''' <param name="dataFormItemXml">Supplies DataFormItem xml to initialize the new object.</param>
	Public Sub New(dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' Returns the unique ID for the related view.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' Ties this object to QueryViewPageExpressionViewForm's view, not to
			' QueryViewViewForm's.
			Return QueryViewPageExpressionViewForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Sets property values as appropriate based on the contents of the specified DataFormItem.
	''' </summary>
	''' <param name="dfi">Supplies DataFormItem to set values from.</param>
	Friend Sub SetValues(dfi As DataFormItem)

		Dim obj As Object = Nothing
		Dim fv As DataFormFieldValue = Nothing
		Dim tmpNAME As String

		tmpNAME = Nothing
		' NAME is assigned only when the lookup succeeds; otherwise it keeps its previous value.
		If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
			NAME = tmpNAME
		End If

	End Sub

	''' <summary>
	''' Copies values from the DataFormItem into this class.
	''' </summary>
	''' <param name="dataFormItem">The DataFormItem to copy values from.</param>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		SetValues(dataFormItem)
	End Sub

End Class

''' <summary>
''' A class used to load View Definition view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueryViewViewForm

	''' <summary>
	''' Loader for the query view itself. Its SpecId is separate from
	''' QueryViewPageExpressionViewForm's, and each loader builds requests only for its own view.
	''' </summary>
	Private Shared ReadOnly _specId As Guid

	Private Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Returns the specification ID for the view that this class represents.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Creates a DataFormLoadRequest object with DataFormInstanceID already set correctly.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <returns>A ServiceProxy.DataFormLoadRequest object.</returns>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Loads a QueryViewViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="recordId">String representing the ID of the record to be loaded.</param>
	''' <returns>A ViewFormData object containing the loaded record ID with View Definition field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As QueryViewViewFormData
		' The ID is checked before the request is built. The request overload skips this check.
		DataFormServices.ValidateRecordId(recordId)

		Dim r As DataFormLoadRequest = CreateRequest(provider)
		r.RecordID = recordId

		Return LoadData(provider, r)
	End Function

	''' <summary>
	''' Loads a QueryViewViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="request">An instance of ServiceProxy.DataFormLoadRequest.  This object should be initialized with the ID of the record to be loaded.</param>
	''' <returns>A QueryViewViewFormData object containing the loaded record ID with View Definition field values.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As QueryViewViewFormData
		' The reply is turned into QueryViewViewFormData.
		Return DataFormServices.GetFormData(Of QueryViewViewFormData)(provider, request)
	End Function

End Class

End Namespace
