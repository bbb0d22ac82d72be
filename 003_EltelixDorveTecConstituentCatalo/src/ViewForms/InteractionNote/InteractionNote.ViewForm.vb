Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebApi.Client
Imports Eltelix.DorveTec.XmlTypes.DataListFilter
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.InteractionNote

'''<summary> 
'''Represents the ViewForm which loads data for records from the Interaction Note view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class InteractionNoteViewForm
 ''' <summary>
 ''' Only shared members are exposed, and the private constructor keeps callers from creating
 ''' instances.
 ''' </summary>
 Private Sub New()
 End Sub

    ''' <summary> 
    ''' The form ID associated with the Interaction Note view form.
    ''' </summary> 
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' This GUID selects the server form. InteractionNoteViewFormData.DataFormInstanceID returns
    ''' the same value, and the two must match.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("4e4279bf-d725-44e1-955b-27f2fa8d732d")

    ''' <summary> 
    ''' Constructs a new DataFormLoadRequest instance that can be used to load data using the Interaction Note view form.
    ''' </summary> 
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Interaction Note view form.
    ''' </summary> 
    ''' <param name="recordId">Record ID for which to load the data.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionNoteViewFormData
        ' The ID is validated first, so a bad ID fails before a request exists.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Interaction Note view form.
    ''' </summary> 
    ''' <param name="request">DataFormLoadRequest object with the RecordID property set to the appropriate value for the record to load.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionNoteViewFormData
        ' This overload uses RecordID exactly as the caller set it on the request.
        Return DataFormServices.GetFormData(Of InteractionNoteViewFormData)(provider, request)
    End Function
End Class

'''<summary> 
'''Represents the data for records from the Interaction Note view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class InteractionNoteViewFormData
    Inherits ViewFormData

    ''' <summary> 
    ''' Creates a new InteractionNoteViewFormData object.
    ''' </summary> 
    Public Sub New()
    End Sub

 
    ''' <summary> 
    ''' Creates a InteractionNoteViewFormData object based on the specified DataFormLoadReply.
    ''' </summary> 
    Public Sub New(ByVal reply As DataFormLoadReply)
      ' A null reply or missing item leaves every property Nothing instead of raising an error.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    ''' <summary> 
    ''' Creates an InteractionNoteViewFormData based on the specified DataFormItem XML.
    ''' </summary> 
    Public Sub New(ByVal dataFormItemXml As String)
      ' The XML string goes to an inherited overload that takes text, not straight to SetValues.
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary> 
    ''' Gets the data form instance id associated with this FormData. 
    ''' </summary> 
    ''' <returns>DataFormInstanceID associated with this FormData</returns> 
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return InteractionNoteViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Fields are assigned only when found. A missing field leaves its property unchanged, so
    ''' reusing an object can keep earlier values.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim tmpValue As Object = Nothing
		Dim dataFormFieldValue As DataFormFieldValue = Nothing
		Dim strValue As String = Nothing
        Dim replyValue As System.Nullable(Of Global.System.DateTime) = Nothing
        
        If dfi.TryGetValueForPropertyAssignment("DATEENTERED", replyValue) Then
            Me.DATEENTERED = replyValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLE", strValue) Then
            Me.TITLE = strValue
        End If
        tmpValue = Nothing
		dataFormFieldValue = Nothing
        ' TEXTNOTE is read from the raw field value, not through the typed helper. Null and DBNull
        ' leave it unset, and a non-string value is turned into text with CStr, so an Integer 42
        ' becomes "42".
        If dfi.TryGetValue("TEXTNOTE", dataFormFieldValue) Then
            If (dataFormFieldValue IsNot Nothing) Then
                tmpValue = dataFormFieldValue.Value
                If ((tmpValue IsNot Nothing) _
                            AndAlso (tmpValue IsNot System.DBNull.Value)) Then
                    If (TypeOf tmpValue Is String) Then
                        Me.TEXTNOTE = CType(tmpValue,String)
                    Else
                        Me.TEXTNOTE = CStr(tmpValue)
                    End If
                End If
            End If
        End If
        ' strValue is reset so a value from the previous lookup cannot linger in the shared
        ' variable.
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("AUTHOR", strValue) Then
            Me.AUTHOR = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NOTETYPE", strValue) Then
            Me.NOTETYPE = strValue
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

    Public Property TEXTNOTE() As String
        Get
            Return _TEXTNOTE
        End Get
        Set(ByVal value As String)
            _TEXTNOTE = value
        End Set
    End Property
    Private _TEXTNOTE As String

    Public Property AUTHOR() As String
        Get
            Return _AUTHOR
        End Get
        Set(ByVal value As String)
            _AUTHOR = value
        End Set
    End Property
    Private _AUTHOR As String

    Public Property NOTETYPE() As String
        Get
            Return _NOTETYPE
        End Get
        Set(ByVal value As String)
            _NOTETYPE = value
        End Set
    End Property
    Private _NOTETYPE As String


End Class
End Namespace
