Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports PG = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.VolunteerConstituency

''' <summary>
''' Represents the VolunteerConstituency AddForm. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class VolunteerConstituencyAddForm

#Region "Declarations and constructors"

    Private Shared ReadOnly _specId As System.Guid
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' The class holds only Shared members, and the private constructor blocks instances. As with
    ''' the staff form, loading is tied to a context record.
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region "Shared methods"

    ''' <summary>
    ''' Defines the DataFormLoadRequest for the volunteer constituency form 
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As PG.DataFormLoadRequest
        ' The returned request has no ContextRecordID. A caller using it directly must set one
        ' before passing it to LoadData.
        Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Loads the add form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider that will be used to communicate with the environment.</param>
    ''' <param name="contextRecordId">The ID of the record used as the context for the data form load operation.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal contextRecordId As System.String) As VolunteerConstituencyAddFormData

        ' This overload sets ContextRecordID from the string exactly as given. Nothing or an empty
        ' string is not rejected here and is sent as is.
        Dim request = CreateLoadRequest(provider)
        request.ContextRecordID = contextRecordId

        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Loads the add form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider that will be used to communicate with the environment.</param>
    ''' <param name="request">The PG.DataFormLoadRequest defining the add form being loaded.</param>
    ''' <returns>The loaded VolunteerConstituencyAddFormData object.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As PG.DataFormLoadRequest) As VolunteerConstituencyAddFormData

        ' The request goes to the service unchanged, so a ContextRecordID, if needed, must be set
        ' beforehand.
        Return DataFormServices.GetFormData(Of VolunteerConstituencyAddFormData)(provider, request)

    End Function

#End Region

End Class

''' <summary>
''' Represents the VolunteerConstituency add form. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class VolunteerConstituencyAddFormData
    Inherits AddFormData

#Region "Constructors"

    ''' <summary>
    ''' Creates a new instance of VolunteerConstituencyAddFormData with default values set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new instance of VolunteerConstituencyAddFormData and sets its properties from a DataFormLoadReply object.
    ''' </summary>
    ''' <param name="reply">The object from which to initialize the VolunteerConstituencyAddFormData fields.</param>
    ''' <param name="request">The DataFormLoadRequest used to obtain the reply.</param>
    Friend Sub New(ByVal reply As PG.DataFormLoadReply, _
                   ByVal request As PG.DataFormLoadRequest)

        ' A null reply, or a reply without a DataFormItem, leaves DATEFROM and DATETO unset. The
        ' parameterless base constructor still runs implicitly.
        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' Creates a new instance of VolunteerConstituencyAddFormData and initializes its properties using a DataFormItem object.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem object used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        MyBase.New()
        SetValues(dfi)

    End Sub

    ''' <summary>
    ''' Creates a new instance of VolunteerConstituencyAddFormData and initializes its properties using a DataFormItem XML string.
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

    ' DATEFROM
    Private _DATEFROM As Date?

    ''' <summary>
    ''' Represents the DATEFROM property.
    ''' </summary>
    Public Property DATEFROM As Date?
        Get
            Return _DATEFROM
        End Get
        Set(ByVal value As Date?)
            _DATEFROM = value
        End Set
    End Property

    ' DATETO
    Private _DATETO As Date?

    ''' <summary>
    ''' Represents the DATETO property.
    ''' </summary>
    Public Property DATETO As Date?
        Get
            Return _DATETO
        End Get
        Set(ByVal value As Date?)
            _DATETO = value
        End Set
    End Property

#End Region

#Region "Methods - Overriding methods from the base class "

    ''' <summary>
    ''' Overrides the DataFormInstanceID in the base class.
    ''' </summary>
    ''' <value>A Guid representing the VolunteerConstituency form data instance.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' The spec id comes from VolunteerConstituencyAddForm, so save and load use the same
            ' form.
            Return VolunteerConstituencyAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Returns a DataFormItem object from the VolunteerConstituency form's data.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Assigns the values contained in a DataFormItem to it's corresponding VolunteerConstituency form data object properties.
    ''' </summary>
    ''' <param name="dfi">A DataFormItem object.</param>
    Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        If (dfi Is Nothing) Then
            Return
        End If

        Dim value As Object = Nothing
        Dim dfValue As XmlTypes.DataForms.DataFormFieldValue = Nothing

        ' The nullable locals start with no value, and each date is assigned only when the call
        ' returns True. A missing field keeps what the property already held, and the two dates
        ' are not compared with each other.
        Dim _DATEFROM As System.Nullable(Of System.DateTime)
        If (dfi.TryGetValueForPropertyAssignment("DATEFROM", _DATEFROM)) Then Me.DATEFROM = _DATEFROM

        Dim _DATETO As System.Nullable(Of System.DateTime)
        If (dfi.TryGetValueForPropertyAssignment("DATETO", _DATETO)) Then Me.DATETO = _DATETO

    End Sub

    ''' <summary>
    ''' Returns a DataFormItem object with the VolunteerConstituency form's data to be saved.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

        Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem

        Dim value As Object = Nothing

        ' A Date? with no value boxes to Nothing before being passed. DATEFROM and DATETO are
        ' handled separately, so one can be present without the other.
        value = Me.DATEFROM
        Call dfi.SetValueIfNotNull("DATEFROM", value)

        value = Me.DATETO
        Call dfi.SetValueIfNotNull("DATETO", value)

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
