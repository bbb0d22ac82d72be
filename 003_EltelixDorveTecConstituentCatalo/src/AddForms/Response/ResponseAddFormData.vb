Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports PG = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Response
''' <summary>
''' Represents the Response add form. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ResponseAddFormData
    Inherits AddFormData

#Region "Constructors"

    ''' <summary>
    ''' Creates a new instance of ResponseAddFormData with default values set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new instance of ResponseAddFormData and sets its properties from a DataFormLoadReply object.
    ''' </summary>
    ''' <param name="reply">The object from which to initialize the ResponseAddFormData fields.</param>
    ''' <param name="request">The DataFormLoadRequest used to obtain the reply.</param>
    Friend Sub New(ByVal reply As PG.DataFormLoadReply, _
                   ByVal request As PG.DataFormLoadRequest)

        ' A null reply, or a reply with no DataFormItem, leaves every property at its default and
        ' raises no error. No base constructor is called explicitly, so VB runs the parameterless
        ' AddFormData constructor first.
        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' Creates a new instance of ResponseAddFormData and initializes its properties using a DataFormItem object.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem object used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        MyBase.New()
        SetValues(dfi)

    End Sub

    ''' <summary>
    ''' Creates a new instance of ResponseAddFormData and initializes its properties using a DataFormItem XML string.
    ''' </summary>
    ''' <param name="dataFormItemXml">The DataFormItem xml string used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        ' The XML text goes to the string overload of SetValuesFromDataFormItem. This class
        ' overrides only the DataFormItem overload.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "Properties"

    ' RESPONSE ID
    Private _ID As Guid?

    ''' <summary>
    ''' Represents the Response ID property.
    ''' </summary>
    Public Property ID As Guid?
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid?)
            _ID = value
        End Set
    End Property

    ' Response Description
    Private _RESPONSE As String

    ''' <summary>
    ''' Represents the Response Name property.
    ''' </summary>
    Public Property RESPONSE As String
        Get
            Return _RESPONSE
        End Get
        Set(ByVal value As String)
            _RESPONSE = value
        End Set
    End Property

    ' Response Code
    Private _CODE As String

    ''' <summary>
    ''' Represents the Response Code property.
    ''' </summary>
    Public Property CODE As String
        Get
            Return _CODE
        End Get
        Set(ByVal value As String)
            _CODE = value
        End Set
    End Property

#End Region

#Region "Methods - Overriding methods from the base class "

    ''' <summary>
    ''' Overrides the DataFormInstanceID in the base class.
    ''' </summary>
    ''' <value>A Guid representing the form data instance.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' The spec id comes from ResponseAddForm, so this data is always saved against that
            ' form's spec.
            Return ResponseAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Returns a DataFormItem object from the form's data.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Assigns the values contained in a DataFormItem to it's corresponding form data object properties.
    ''' </summary>
    ''' <param name="dfi">A DataFormItem object.</param>
    Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        ' A null item is ignored, so every constructor can pass its argument straight through.
        If (dfi Is Nothing) Then
            Return
        End If

        Dim value As Object = Nothing
        Dim dfValue As XmlTypes.DataForms.DataFormFieldValue = Nothing

        ' A property is set only when TryGetValueForPropertyAssignment returns True. A field
        ' missing from the item leaves the current property value in place, so calling this on a
        ' filled object merges rather than resets. The Guid.Empty start value is never copied to
        ' ID when the call fails.
        Dim _ID As System.Guid = System.Guid.Empty
        If (dfi.TryGetValueForPropertyAssignment("ID", _ID)) Then
            Me.ID = _ID
        End If

        Dim _RESPONSE As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("RESPONSE", _RESPONSE)) Then
            Me.RESPONSE = _RESPONSE
        End If

        Dim _CODE As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("CODE", _CODE)) Then
            Me.CODE = _CODE
        End If

    End Sub

    ''' <summary>
    ''' Returns a DataFormItem object with the form's data to be saved.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

        Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem

        Dim value As Object = Nothing

        ' ID is a nullable Guid, so an ID with no value boxes to Nothing before the call. An unset
        ' RESPONSE or CODE also reaches SetValueIfNotNull as Nothing.
        value = Me.ID
        Call dfi.SetValueIfNotNull("ID", value)

        value = Me.RESPONSE
        Call dfi.SetValueIfNotNull("RESPONSE", value)

        value = Me.CODE
        Call dfi.SetValueIfNotNull("CODE", value)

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
