Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports PG = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.ResponseCategory

''' <summary>
''' Represents the codes in a drop-down list.
''' </summary>
Public NotInheritable Class ResponseCategoryAddFormCodes

    ''' <summary>
    ''' The class holds only Shared members, and the private constructor blocks instances.
    ''' Descriptions map to SORTMETHODCODEVALUES members and back.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the SortMethodCodevalues list.
    ''' </summary>
    ''' <returns>An array of description strings from the SortMethodCodevalues list.</returns>
    Public Shared Function SORTMETHODCODEVALUES_GetList() As String()

        ' The order and spelling here must match the Case labels in SORTMETHODCODEVALUES_GetId and
        ' SORTMETHODCODEVALUES_GetDescription, or an item from this list will not round-trip. A
        ' new array is built on each call, so a caller may change it without affecting later
        ' calls.
        Dim list As String() = {"Alpha", "User-Defined"}

        Return list

    End Function

    ''' <summary>
    ''' Gets list of codes for the Alpha and User-Defined SortMethodCodes based on the selected description.
    ''' </summary>
    ''' <param name="description">The selected SortMethodCodes drop-down item.</param>
    ''' <returns>The ID of the SortMethodCodes drop-down.</returns>
    Public Shared Function SORTMETHODCODEVALUES_GetId(ByVal description As String) As ResponseCategoryAddFormData.SORTMETHODCODEVALUES

        ' Only the exact strings returned by SORTMETHODCODEVALUES_GetList match. Any other text,
        ' Nothing or an empty string included, throws ArgumentOutOfRangeException.
        Select Case (description)
            Case "Alpha"
                Return ResponseCategoryAddFormData.SORTMETHODCODEVALUES.Alpha
            Case "User-Defined"
                Return ResponseCategoryAddFormData.SORTMETHODCODEVALUES.UserDefined
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select

    End Function

    ''' <summary>
    ''' Gets description based on the SORTMETHODCODE ID
    ''' </summary>
    ''' <param name="id">The ID of the selected codes.</param>
    ''' <returns>The description of the codes.</returns>
    Public Shared Function SORTMETHODCODEVALUES_GetDescription(ByVal id As ResponseCategoryAddFormData.SORTMETHODCODEVALUES) As String

        ' Unlike GetId, this never throws. An enum value with no named member, such as 2, returns
        ' String.Empty.
        Select Case (id)
            Case ResponseCategoryAddFormData.SORTMETHODCODEVALUES.Alpha
                Return "Alpha"
            Case ResponseCategoryAddFormData.SORTMETHODCODEVALUES.UserDefined
                Return "User-Defined"
            Case Else
                Return String.Empty
        End Select

    End Function

End Class

''' <summary>
''' Represents the ResponseCategory AddForm. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ResponseCategoryAddForm

#Region "Declarations and constructors"

    Private Shared ReadOnly _specId As System.Guid
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' The class holds only Shared members, and the private constructor blocks instances.
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region "Shared methods"

    ''' <summary>
    ''' Defines the DataFormLoadRequest for the ResponseCategory form 
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As PG.DataFormLoadRequest
        ' The request carries only SpecId. Unlike the constituency forms, no context record is
        ' set.
        Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Loads the add form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider that will be used to communicate with the environment.</param>
    ''' <returns>The loaded ResponseCategoryAddFormData object.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ResponseCategoryAddFormData

        ' This overload builds the default request and defers to the two-argument LoadData.
        Dim request = CreateLoadRequest(provider)
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Loads the add form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider that will be used to communicate with the environment.</param>
    ''' <param name="request">The PG.DataFormLoadRequest defining the add form being loaded.</param>
    ''' <returns>The loaded ResponseCategoryAddFormData object.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As PG.DataFormLoadRequest) As ResponseCategoryAddFormData

        ' Call this overload directly when the request must be changed before it is sent.
        Return DataFormServices.GetFormData(Of ResponseCategoryAddFormData)(provider, request)

    End Function

#End Region

End Class

''' <summary>
''' Represents the ResponseCategory add form. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ResponseCategoryAddFormData
    Inherits AddFormData

#Region "Constructors"

    ''' <summary>
    ''' Creates a new instance of ResponseCategoryAddFormData with default values set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new instance of ResponseCategoryAddFormData and sets its properties from a DataFormLoadReply object.
    ''' </summary>
    ''' <param name="reply">The object from which to initialize the ResponseCategoryAddFormData fields.</param>
    ''' <param name="request">The DataFormLoadRequest used to obtain the reply.</param>
    Friend Sub New(ByVal reply As PG.DataFormLoadReply, _
                   ByVal request As PG.DataFormLoadRequest)

        ' A null reply or a missing DataFormItem leaves the defaults in place, including
        ' SORTMETHODCODE at Alpha. VB runs the parameterless base constructor implicitly.
        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' Creates a new instance of ResponseCategoryAddFormData and initializes its properties using a DataFormItem object.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem object used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        MyBase.New()
        SetValues(dfi)

    End Sub

    ''' <summary>
    ''' Creates a new instance of ResponseCategoryAddFormData and initializes its properties using a DataFormItem XML string.
    ''' </summary>
    ''' <param name="dataFormItemXml">The DataFormItem xml string used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        ' The XML text goes to the string overload of SetValuesFromDataFormItem. Only the
        ' DataFormItem overload is overridden here.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "Code values"
    ''' <summary>
    ''' SetValues reads these numbers as a Byte, so members must keep their values and stay within 0
    ''' to 255 to be loadable. A new object starts at Alpha, which is 0.
    ''' </summary>
    Public Enum SORTMETHODCODEVALUES As Integer
        Alpha = 0
        UserDefined = 1
    End Enum
#End Region

#Region "Properties"

    ' ID
    Private _ID As Guid?

    ''' <summary>
    ''' Represents the ResponseCategory ID property.
    ''' </summary>
    Public Property ID As Guid?
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid?)
            _ID = value
        End Set
    End Property

    ' Name
    Private _NAME As String

    ''' <summary>
    ''' Represents the Name property.
    ''' </summary>
    Public Property NAME As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    ' SortMethodCode
    Private _SORTMETHODCODE As ResponseCategoryAddFormData.SORTMETHODCODEVALUES = ResponseCategoryAddFormData.SORTMETHODCODEVALUES.Alpha

    ''' <summary>
    ''' Represents the SORTMETHODCODEVALUES property.
    ''' </summary>
    Public Property SORTMETHODCODE As ResponseCategoryAddFormData.SORTMETHODCODEVALUES
        Get
            Return _SORTMETHODCODE
        End Get
        Set(ByVal value As ResponseCategoryAddFormData.SORTMETHODCODEVALUES)
            _SORTMETHODCODE = value
        End Set
    End Property

#End Region

#Region "Methods - Overriding methods from the base class "

    ''' <summary>
    ''' Overrides the DataFormInstanceID in the base class.
    ''' </summary>
    ''' <value>A Guid representing the ResponseCategory form data instance.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return ResponseCategoryAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Returns a DataFormItem object from the ResponseCategory form's data.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Assigns the values contained in a DataFormItem to it's corresponding ResponseCategory form data object properties.
    ''' </summary>
    ''' <param name="dfi">A DataFormItem object.</param>
    Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        If (dfi Is Nothing) Then
            Return
        End If

        Dim value As Object = Nothing
        Dim dfValue As XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim _ID As System.Guid = System.Guid.Empty

        ' Each property changes only when its field is found. A missing field keeps the current
        ' value, so a partial item updates only the fields it holds.
        If (dfi.TryGetValueForPropertyAssignment("ID", _ID)) Then
            Me.ID = _ID
        End If

        Dim _NAME As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("NAME", _NAME)) Then
            Me.NAME = _NAME
        End If

        ' The field is read as a Byte and converted to the enum with no range check. 0 becomes
        ' Alpha and 1 becomes UserDefined. Any other byte, for example 5, is stored as an unnamed
        ' enum value that SORTMETHODCODEVALUES_GetDescription turns into String.Empty.
        Dim _SORTMETHODCODE As Byte = 0
        If (dfi.TryGetValueForPropertyAssignment("SORTMETHODCODE", _SORTMETHODCODE)) Then
            Me.SORTMETHODCODE = _SORTMETHODCODE
        End If

    End Sub

    ''' <summary>
    ''' Returns a DataFormItem object with the ResponseCategory form's data to be saved.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

        Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem

        Dim value As Object = Nothing

        value = Me.ID
        Call dfi.SetValueIfNotNull("ID", value)

        value = Me.NAME
        Call dfi.SetValueIfNotNull("NAME", value)

        ' SORTMETHODCODE is a non-nullable enum, so the boxed value is never Nothing and is always
        ' sent, as Alpha when untouched. An unset ID or NAME reaches the call as Nothing.
        value = Me.SORTMETHODCODE
        Call dfi.SetValueIfNotNull("SORTMETHODCODE", value)

        Return dfi

    End Function

    ''' <summary>
    ''' Initializes the object instance's properties with the values from a DataFormItem.
    ''' </summary>
    ''' <param name="dataFormItem">The DataFormItem to use when initializing the add form data object's properties.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

#End Region

End Class
End Namespace
