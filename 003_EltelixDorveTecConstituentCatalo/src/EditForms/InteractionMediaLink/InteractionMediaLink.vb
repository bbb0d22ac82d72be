Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionMediaLink

''' <summary>
''' Shared entry points that create load requests for the media link edit form and return the loaded
''' data. The private constructor prevents instances.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionMediaLinkEditForm

	Private Shared ReadOnly _specId As Guid

	Private Sub New()
	End Sub

    ''' <summary>Form ID that identifies the Data Form Instance these classes are based upon.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return InteractionMediaLinkEditForm._specId
        End Get
    End Property

	''' <summary>
	''' Instantiates DataFormLoadRequest instance for a DataFormItem with InteractionMediaLinkEditFormData.
	''' </summary>
	''' <param name="provider"></param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        ' The request carries only the form ID. RecordID must be set before loading.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

	''' <summary>
	''' Load data from the server used for subsequent display and modification in the InteractionMediaLinkEditFormData object model.
	''' </summary>
	''' <param name="provider">DorveTecWebServiceProvider instance.</param>
	''' <param name="recordID">The unique ID of the InteractionMediaLinkEditFormData object model information that will be loaded.</param>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionMediaLinkEditFormData
		Dim request As ServiceProxy.DataFormLoadRequest = InteractionMediaLinkEditForm.CreateLoadRequest(provider)
		request.RecordID = recordID

        Return LoadData(provider, request)
    End Function

    ''' <summary>Load data from the server using a DataFormLoadReqeust.</summary>
	''' <param name="provider">DorveTecWebServiceProvider instance.</param>
    ''' <param name="request">DataFormLoadRequest object used to obtain the server reply.</param>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As InteractionMediaLinkEditFormData
        Return DataFormServices.GetFormData(Of InteractionMediaLinkEditFormData)(provider, request)
    End Function

End Class

''' <summary>
''' Holds one media link record's fields as typed properties and converts them to and from the
''' form's DataFormItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionMediaLinkEditFormData
	Inherits EditFormData

    ''' <summary>Constructor for when data will be populated by user.</summary>
	Public Sub New()
		MyBase.New(Nothing)
	End Sub

    ''' <summary>Constructor for when DataFormLoadReply message has already been obtained from server.</summary>
	''' <param name="reply">DataFormLoadReply contains the DataFormItem (record field values)</param> 
	''' <param name="request">Used for passing the recordID which is the identifying key for this data.</param> 
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' request must not be Nothing, because its RecordID is read before the reply is checked. A
		' missing reply gives an object with every field at its default.
		MyBase.New(request.RecordID)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

    ''' <summary>Constructor used when data has already been obtained.</summary>
	Public Sub New(ByVal dfi As DataFormItem)
		' With dfi Nothing, nothing is loaded and every property stays Nothing.
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		' Loads from the XML text form through the base class overload that takes a string.
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Private _HEADERCONTENTKEY As String
    Public Property HEADERCONTENTKEY() As String
        Get
            Return Me._HEADERCONTENTKEY
        End Get
        Set(value As String)
            Me._HEADERCONTENTKEY = Value
        End Set
    End Property

	Private _TITLE As String
    Public Property TITLE() As String
        Get
            Return Me._TITLE
        End Get
        Set(value As String)
            Me._TITLE = Value
        End Set
    End Property

	Private _DATEENTERED As Date?
    Public Property DATEENTERED() As Date?
        Get
            Return Me._DATEENTERED
        End Get
        Set(value As Date?)
            Me._DATEENTERED = Value
        End Set
    End Property

	Private _MEDIAURL As String
    ''' <summary>Media URL Text</summary>
    Public Property MEDIAURL() As String
        Get
            Return Me._MEDIAURL
        End Get
        Set(value As String)
            Me._MEDIAURL = Value
        End Set
    End Property

	Private _AUTHORID As Guid?
    ''' <summary>Added by Text</summary>
    Public Property AUTHORID() As Guid?
        Get
            Return Me._AUTHORID
        End Get
        Set(value As Guid?)
            Me._AUTHORID = Value
        End Set
    End Property

	Private _MEDIALINKTYPECODEID As Guid?
    ''' <summary>Type Text</summary>
    Public Property MEDIALINKTYPECODEID() As Guid?
        Get
            Return Me._MEDIALINKTYPECODEID
        End Get
        Set(value As Guid?)
            Me._MEDIALINKTYPECODEID = Value
        End Set
    End Property

    ''' <summary>Form ID that identifies the Data Form Instance this class refers to.</summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditForm.SpecId
        End Get
    End Property

    ''' <summary>Get the DataFormItem for this data.</summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        ' A new DataFormItem is built on each call, so editing the returned item does not change
        ' this object.
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>Set this object's values by reading from the DataFormItem.</summary>
    ''' <param name="dfi">The DataFormItem holding the field values.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim objTemp As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strTemp As String = Nothing

        ' Reset so that each read starts from Nothing and not from the previous field's value.
        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", strTemp) Then
            Me.HEADERCONTENTKEY = strTemp
        End If
        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLE", strTemp) Then
            Me.TITLE = strTemp
        End If
        Dim DATEENTERED_Temp As Date? = Nothing
        If dfi.TryGetValueForPropertyAssignment("DATEENTERED", DATEENTERED_Temp) Then
            Me.DATEENTERED = DATEENTERED_Temp
        End If
        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("MEDIAURL", strTemp) Then
            Me.MEDIAURL = strTemp
        End If
        ' AUTHORID and MEDIALINKTYPECODEID use plain Guid temporaries, so a successful read always
        ' gives them a value. DATEENTERED uses a nullable temporary and can stay empty.
        Dim AUTHORID_Temp As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("AUTHORID", AUTHORID_Temp) Then
            Me.AUTHORID = AUTHORID_Temp
        End If
        Dim MEDIALINKTYPECODEID_Temp As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPECODEID", MEDIALINKTYPECODEID_Temp) Then
            Me.MEDIALINKTYPECODEID = MEDIALINKTYPECODEID_Temp
        End If

    End Sub

    ''' <summary>Build a DataFormItem from this object.</summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim retVal As New DataFormItem
        Dim objTemp As Object = Nothing

        ' HEADERCONTENTKEY is loaded but never written here, so changing it has no effect on what
        ' is saved.
        objTemp = Me.TITLE
        retVal.SetValueIfNotNull("TITLE", objTemp)


        objTemp = Me.DATEENTERED
        retVal.SetValueIfNotNull("DATEENTERED", objTemp)


        ' MEDIAURL is passed on as held, with no format check made here.
        objTemp = Me.MEDIAURL
        retVal.SetValueIfNotNull("MEDIAURL", objTemp)


        objTemp = Me.AUTHORID
        retVal.SetValueIfNotNull("AUTHORID", objTemp)


        objTemp = Me.MEDIALINKTYPECODEID
        retVal.SetValueIfNotNull("MEDIALINKTYPECODEID", objTemp)


        Return retVal
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' Unlike the DataFormItem constructor, this does not check for null. Passing Nothing
        ' throws NullReferenceException inside SetValues.
        SetValues(dataFormItem)
    End Sub

End Class

End Namespace
