Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionCategory

''' <summary>
''' Maps the Sort Method enum values to their display text and back. It has only shared members, so
''' the private constructor keeps it from being created.
''' </summary>
Public NotInheritable Class InteractionCategoryEditFormCodes

	Private Sub New()
	End Sub

	''' <summary>
	''' Provides an array of all possible "Sort Method" Codes descriptions.
	''' </summary>
	Public Shared Function SORTMETHODCODEVALUES_GetList() As String()
		' The index order matches the enum: 0 is Alpha and 1 is User-Defined. Keep this list,
		' GetId, GetDescription and the enum in step when adding a method.
		Dim retVal(1) As String
		retVal(0) = "Alpha"
		retVal(1) = "User-Defined"
		Return retVal
	End Function

	''' <summary>
	''' Provides the enumeration ID that corresponds to the provided description.
	''' </summary>
	''' <param name="description"></param>
	Public Shared Function SORTMETHODCODEVALUES_GetId(ByVal description As String) As InteractionCategoryEditFormData.SORTMETHODCODEVALUES
		' Only the exact texts from SORTMETHODCODEVALUES_GetList match. Any other text, including
		' Nothing, throws ArgumentOutOfRangeException.
		Select Case description
			Case "Alpha"
				Return InteractionCategoryEditFormData.SORTMETHODCODEVALUES.Alpha
			Case "User-Defined"
				Return InteractionCategoryEditFormData.SORTMETHODCODEVALUES.UserDefined
			Case Else
				Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' Provides the description that corresponds to the provided codeId.
	''' </summary>
	''' <param name="id"></param>
	Public Shared Function SORTMETHODCODEVALUES_GetDescription(ByVal id As InteractionCategoryEditFormData.SORTMETHODCODEVALUES) As String
		' Unlike GetId, an unknown value returns String.Empty instead of throwing, so an
		' out-of-range code shows as blank text.
		Select Case id
			Case InteractionCategoryEditFormData.SORTMETHODCODEVALUES.Alpha
				Return "Alpha"
			Case InteractionCategoryEditFormData.SORTMETHODCODEVALUES.UserDefined
				Return "User-Defined"
			Case Else
				Return String.Empty
		End Select
	End Function

End Class

''' <summary>
''' Shared entry points that create load requests for the category edit form and return the loaded
''' data. The private constructor prevents instances.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionCategoryEditForm

	Private Shared ReadOnly _specId As Guid

	Private Sub New()
	End Sub

    ''' <summary>Form ID that identifies the Data Form Instance these classes are based upon.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return InteractionCategoryEditForm._specId
        End Get
    End Property

	''' <summary>
	''' Instantiates DataFormLoadRequest instance for a DataFormItem with InteractionCategoryEditFormData.
	''' </summary>
	''' <param name="provider"></param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        ' The request carries only the form ID. RecordID must be set before loading.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

	''' <summary>
	''' Load data from the server used for subsequent display and modification in the InteractionCategoryEditFormData object model.
	''' </summary>
	''' <param name="provider">DorveTecWebServiceProvider instance.</param>
	''' <param name="recordID">The unique ID of the InteractionCategoryEditFormData object model information that will be loaded.</param>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionCategoryEditFormData
		Dim request As ServiceProxy.DataFormLoadRequest = InteractionCategoryEditForm.CreateLoadRequest(provider)
		' RecordID is passed on as given, with no check made here.
		request.RecordID = recordID

        Return LoadData(provider, request)
    End Function

    ''' <summary>Load data from the server using a DataFormLoadReqeust.</summary>
	''' <param name="provider">DorveTecWebServiceProvider instance.</param>
    ''' <param name="request">DataFormLoadRequest object used to obtain the server reply.</param>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As InteractionCategoryEditFormData
        Return DataFormServices.GetFormData(Of InteractionCategoryEditFormData)(provider, request)
    End Function

End Class

''' <summary>
''' Holds the category name, sort method and inactive flag, and converts them to and from the form's
''' DataFormItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionCategoryEditFormData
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
		' missing reply gives an object with default values.
		MyBase.New(request.RecordID)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

    ''' <summary>Constructor used when data has already been obtained.</summary>
	Public Sub New(ByVal dfi As DataFormItem)
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Private _NAME As String
    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(value As String)
            Me._NAME = Value
        End Set
    End Property

	''' <summary>
	''' This enum is not nullable, so a new or unloaded object reports Alpha (0).
	''' </summary>
	Private _SORTMETHODCODE As InteractionCategoryEditFormData.SORTMETHODCODEVALUES
    ''' <summary>Sort Method</summary>
    Public Property SORTMETHODCODE() As InteractionCategoryEditFormData.SORTMETHODCODEVALUES
        Get
            Return Me._SORTMETHODCODE
        End Get
        Set(value As InteractionCategoryEditFormData.SORTMETHODCODEVALUES)
            Me._SORTMETHODCODE = Value
        End Set
    End Property

	Private _ISINACTIVE As Boolean?
    Public Property ISINACTIVE() As Boolean?
        Get
            Return Me._ISINACTIVE
        End Get
        Set(value As Boolean?)
            Me._ISINACTIVE = Value
        End Set
    End Property

    ''' <summary>Form ID that identifies the Data Form Instance this class refers to.</summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return Catalog.WebApiClient.EditForms.InteractionCategory.InteractionCategoryEditForm.SpecId
        End Get
    End Property

    ''' <summary>Get the DataFormItem for this data.</summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>Set this object's values by reading from the DataFormItem.</summary>
    ''' <param name="dfi">The DataFormItem holding the field values.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim objTemp As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strTemp As String = Nothing

        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", strTemp) Then
            Me.NAME = strTemp
        End If
        ' The server value is read as a Byte and converted to the enum implicitly. 0 gives Alpha
        ' and 1 gives UserDefined. Any other byte becomes an unnamed enum value rather than an
        ' error.
        Dim SORTMETHODCODE_Temp As Byte = Nothing
        If dfi.TryGetValueForPropertyAssignment("SORTMETHODCODE", SORTMETHODCODE_Temp) Then
            Me.SORTMETHODCODE = SORTMETHODCODE_Temp
        End If
        ' The temporary is not nullable, so a successful read always sets ISINACTIVE to True or
        ' False.
        Dim ISINACTIVE_Temp As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", ISINACTIVE_Temp) Then
            Me.ISINACTIVE = ISINACTIVE_Temp
        End If

    End Sub

    ''' <summary>Build a DataFormItem from this object.</summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim retVal As New DataFormItem
        Dim objTemp As Object = Nothing

        objTemp = Me.NAME
        retVal.SetValueIfNotNull("NAME", objTemp)


        ' Boxing a non-nullable enum never yields Nothing, so SORTMETHODCODE is written on every
        ' save, even when it was never set.
        objTemp = Me.SORTMETHODCODE
        retVal.SetValueIfNotNull("SORTMETHODCODE", objTemp)


        objTemp = Me.ISINACTIVE
        retVal.SetValueIfNotNull("ISINACTIVE", objTemp)


        Return retVal
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' This does not check for null. Passing Nothing throws NullReferenceException inside
        ' SetValues.
        SetValues(dataFormItem)
    End Sub

	''' <summary>
	''' Sort Method possible values.
	''' </summary>
	Public Enum SORTMETHODCODEVALUES

		''' <summary>
		''' Alpha
		''' </summary>
		Alpha = 0

		''' <summary>
		''' User-Defined
		''' </summary>
		UserDefined = 1

	End Enum

End Class

End Namespace
