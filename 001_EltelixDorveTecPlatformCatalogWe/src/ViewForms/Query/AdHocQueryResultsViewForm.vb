Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Query
''' <summary>
''' Generated class used to load Ad Hoc Query Results view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AdHocQueryResultsViewForm

	''' <summary>
	''' Loader for the ad hoc query results view. SpecId is shared with
	''' AdHocQueryResultsViewFormData through its DataFormInstanceID.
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
	''' Loads a AdHocQueryResultsViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="recordId">String representing the ID of the record to be loaded.</param>
	''' <returns>A ViewFormData object containing the ad hoc query data.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As AdHocQueryResultsViewFormData
		' The ID is validated before the request is built. The request overload does no check of
		' its own.
		DataFormServices.ValidateRecordId(recordId)

		Dim r As DataFormLoadRequest = CreateRequest(provider)
		r.RecordID = recordId

		Return LoadData(provider, r)
	End Function

	''' <summary>
	''' Loads a AdHocQueryResultsViewFormData object using the supplied DorveTecWebServiceProvider to submit soap requests to the server.
	''' </summary>
	''' <param name="provider">An instance of DorveTecWebServiceProvider.</param>
	''' <param name="request">An instance of ServiceProxy.DataFormLoadRequest.  This object should be initialized with the ID of the ad hoc query to be loaded.</param>
	''' <returns>A AdHocQueryResultsViewFormData object containing the ad hoc query data.</returns>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As AdHocQueryResultsViewFormData
		' The reply is turned into AdHocQueryResultsViewFormData, which matches this loader's
		' SpecId.
		Return DataFormServices.GetFormData(Of AdHocQueryResultsViewFormData)(provider, request)
	End Function

End Class

''' <summary>
''' Generated class which represents the Ad Hoc Query Results view and is used to transfer Ad Hoc Query Results view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AdHocQueryResultsViewFormData
	Inherits ViewFormData

	''' <summary>
	''' Both fields are Nullable, so Nothing means the reply did not supply the value.
	''' </summary>
	Private _QUERYID As Nullable(Of Guid)
	Private _ISBROWSABLE As Nullable(Of Boolean)

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property QUERYID() As Nullable(Of Guid)
		Get
			Return Me._QUERYID
		End Get
		Set(ByVal Value As Nullable(Of Guid))
			Me._QUERYID = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property ISBROWSABLE() As Nullable(Of Boolean)
		Get
			Return Me._ISBROWSABLE
		End Get
		Set(ByVal Value As Nullable(Of Boolean))
			Me._ISBROWSABLE = Value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the AdHocQueryResultsViewFormData class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Initializes a new instance of the AdHocQueryResultsViewFormData class based on the specified DataFormLoadReply.
	''' </summary>
	''' <param name="reply">Supplies DataFormItem contents to initialize the new object.</param>
	Public Sub New(reply As DataFormLoadReply)
		MyBase.New()
		' With no reply or no DataFormItem, QUERYID and ISBROWSABLE stay Nothing.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If

	End Sub

	''' <summary>
	''' Initializes a new instance of the AdHocQueryResultsViewFormData class based on the specified DataFormItem xml.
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
			' Ties this object to AdHocQueryResultsViewForm's view.
			Return AdHocQueryResultsViewForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Sets property values as appropriate based on the contents of the specified DataFormItem.
	''' </summary>
	''' <param name="dfi">Supplies DataFormItem to set values from.</param>
	Friend Sub SetValues(dfi As DataFormItem)

		Dim obj As Object = Nothing
		Dim fv As DataFormFieldValue = Nothing
		Dim tmpQUERYID As Guid
		Dim tmpISBROWSABLE As Boolean

		tmpQUERYID = Nothing
		If dfi.TryGetValueForPropertyAssignment("QUERYID", tmpQUERYID) Then
			QUERYID = tmpQUERYID
		End If

		' The plain Boolean temporary reaches ISBROWSABLE only after a successful lookup. A
		' missing field leaves the property at Nothing on a new object, not False.
		tmpISBROWSABLE = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISBROWSABLE", tmpISBROWSABLE) Then
			ISBROWSABLE = tmpISBROWSABLE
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

End Namespace
