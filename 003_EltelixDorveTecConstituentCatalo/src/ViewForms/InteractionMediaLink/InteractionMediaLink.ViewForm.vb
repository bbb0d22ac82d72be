Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebApi.Client
Imports Eltelix.DorveTec.XmlTypes.DataListFilter
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.InteractionMediaLink

'''<summary> 
'''Represents the ViewForm which loads data for records from the Interaction Media Link view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class InteractionMediaLinkViewForm
 ''' <summary>
 ''' Only shared members are exposed, and the private constructor keeps callers from creating
 ''' instances.
 ''' </summary>
 Private Sub New()
 End Sub

    ''' <summary> 
    ''' The form ID associated with the Interaction Media Link view form.
    ''' </summary> 
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' This GUID selects the server form. InteractionMediaLinkViewFormData.DataFormInstanceID
    ''' returns it too, so changing one without the other breaks the pairing.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("8b02c74c-1478-4012-8015-d0aac935da89")

    ''' <summary> 
    ''' Constructs a new DataFormLoadRequest instance that can be used to load data using the Interaction Media Link view form.
    ''' </summary> 
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Interaction Media Link view form.
    ''' </summary> 
    ''' <param name="recordId">Record ID for which to load the data.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionMediaLinkViewFormData
        ' Validation runs before the request is created, so an invalid ID never costs a service
        ' call.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Interaction Media Link view form.
    ''' </summary> 
    ''' <param name="request">DataFormLoadRequest object with the RecordID property set to the appropriate value for the record to load.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionMediaLinkViewFormData
        ' RecordID is taken from the request as the caller set it. Nothing here fills it in.
        Return DataFormServices.GetFormData(Of InteractionMediaLinkViewFormData)(provider, request)
    End Function
End Class

'''<summary> 
'''Represents the data for records from the Interaction Media Link view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class InteractionMediaLinkViewFormData
    Inherits ViewFormData

    ''' <summary> 
    ''' Creates a new InteractionMediaLinkViewFormData object.
    ''' </summary> 
    Public Sub New()
    End Sub

 
    ''' <summary> 
    ''' Creates a InteractionMediaLinkViewFormData object based on the specified DataFormLoadReply.
    ''' </summary> 
    Public Sub New(ByVal reply As DataFormLoadReply)
      ' With no reply or no item, every property keeps its default of Nothing.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    ''' <summary> 
    ''' Creates an InteractionMediaLinkViewFormData based on the specified DataFormItem XML.
    ''' </summary> 
    Public Sub New(ByVal dataFormItemXml As String)
      ' The XML text is passed to an inherited overload that takes a string, not to SetValues
      ' directly.
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary> 
    ''' Gets the data form instance id associated with this FormData. 
    ''' </summary> 
    ''' <returns>DataFormInstanceID associated with this FormData</returns> 
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            ' This is the same GUID the form class loads with, which ties the data back to its
            ' form.
            Return InteractionMediaLinkViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each field is assigned only when present in the item. Absent fields leave their properties
    ''' as they were.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim tmpValue As Object = Nothing
		Dim dataFormFieldValue As DataFormFieldValue = Nothing
		Dim strValue As String = Nothing
        Dim replyValue As System.Nullable(Of Global.System.DateTime) = Nothing
        
        If dfi.TryGetValueForPropertyAssignment("DATEENTERED", replyValue) Then
            Me.DATEENTERED = replyValue
        End If
        ' strValue is cleared before each lookup so text from the previous field is not left in
        ' the shared variable.
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLE", strValue) Then
            Me.TITLE = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("AUTHOR", strValue) Then
            Me.AUTHOR = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MEDIAURL", strValue) Then
            Me.MEDIAURL = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPE", strValue) Then
            Me.MEDIALINKTYPE = strValue
        End If
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
       SetValues(dataFormItem)
    End Sub

    Public Property DATEENTERED() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _DATEENTERED
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            _DATEENTERED = value
        End Set
    End Property
    Private _DATEENTERED As Global.System.Nullable(Of Global.System.DateTime)

    Public Property TITLE() As String
        Get
            Return _TITLE
        End Get
        Set(ByVal value As String)
            _TITLE = value
        End Set
    End Property
    Private _TITLE As String

    Public Property AUTHOR() As String
        Get
            Return _AUTHOR
        End Get
        Set(ByVal value As String)
            _AUTHOR = value
        End Set
    End Property
    Private _AUTHOR As String

    Public Property MEDIAURL() As String
        Get
            Return _MEDIAURL
        End Get
        Set(ByVal value As String)
            _MEDIAURL = value
        End Set
    End Property
    Private _MEDIAURL As String

    Public Property MEDIALINKTYPE() As String
        Get
            Return _MEDIALINKTYPE
        End Get
        Set(ByVal value As String)
            _MEDIALINKTYPE = value
        End Set
    End Property
    Private _MEDIALINKTYPE As String


End Class
End Namespace
