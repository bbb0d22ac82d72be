' Loads the header values for one constituent's relationship tree from the web service into typed
' properties. RelationshipTreeViewForm builds a DataFormLoadRequest for its spec GUID, sets
' RecordID when given an id, and has DataFormServices.GetFormData produce
' RelationshipTreeViewFormData. The data class reads a name, two flags and a byte code from a
' DataFormItem, and reports the same spec GUID as its DataFormInstanceID.
Imports System
Imports System.Xml
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace ViewForms.Relationship
''' <summary>
''' Every member is Shared, and the private constructor stops instances.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipTreeViewForm
''' <summary>
''' CreateRequest and the data class's DataFormInstanceID both return this value, so they stay in
''' step.
''' </summary>
Private Shared ReadOnly _specId As New Guid("c528779e-b8f2-491a-89f5-644d4224881f")
Private Sub New()
End Sub
Public Shared ReadOnly Property SpecId As Guid
    Get
        Return _specId
    End Get
End Property
#Region "CreateRequest & LoadData methods"
''' <summary>Create view form load request</summary>
''' <param name="provider">BBAPI client wrapper</param>
Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest 
    ' RecordID is unset on the returned request, so the caller or the record-id LoadData fills it.
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId) 
End Function


''' <summary>Load data by RecordID</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="recordId">The RecordID</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As RelationshipTreeViewFormData 
    ' The id is validated before the request is built and its RecordID assigned.
    DataFormServices.ValidateRecordId(recordId)
    Dim loadRequest As DataFormLoadRequest = CreateRequest(provider) 
    loadRequest.RecordID = CStr(recordId)
    Return LoadData(provider, loadRequest)
End Function


''' <summary>Load data using configured request properties</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="request">A pre-configured load request</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As RelationshipTreeViewFormData 
    ' The type argument makes GetFormData return this file's data class.
    Return DataFormServices.GetFormData(Of RelationshipTreeViewFormData)(provider, request)
End Function

#End Region
End Class

''' <summary>View form data fields</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipTreeViewFormData
    Inherits ViewFormData

Private _CONSTITUENTNAME As String
Public Property CONSTITUENTNAME() As String
    Get
        Return _CONSTITUENTNAME
    End Get
    Set
        _CONSTITUENTNAME = value
    End Set
End Property
Private _ISORGANIZATION As System.Nullable(Of Boolean)
Public Property ISORGANIZATION() As System.Nullable(Of Boolean)
    Get
        Return _ISORGANIZATION
    End Get
    Set
        _ISORGANIZATION = value
    End Set
End Property
Private _ISINDIVIDUAL As System.Nullable(Of Boolean)
Public Property ISINDIVIDUAL() As System.Nullable(Of Boolean)
    Get
        Return _ISINDIVIDUAL
    End Get
    Set
        _ISINDIVIDUAL = value
    End Set
End Property
''' <summary>
''' A Byte holds 0 to 255, and the Nullable wrapper keeps an absent code as Nothing rather than 0.
''' </summary>
Private _GROUPTYPECODE As System.Nullable(Of Byte)
Public Property GROUPTYPECODE() As System.Nullable(Of Byte)
    Get
        Return _GROUPTYPECODE
    End Get
    Set
        _GROUPTYPECODE = value
    End Set
End Property


    '''<summary>Initialize form data values</summary>
    Public Sub New()
    End Sub

    '''<summary>Initialize form data from reply</summary>
    '''<param name="reply">User-option retrieval reply message</param>
    Public Sub New(reply As DataFormLoadReply)
        ' A null reply, or a reply without a DataFormItem, leaves all four properties Nothing.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    '''<summary>Initialize form data from DataFormItem xml</summary>
    '''<param name="dataFormItemXml">User-option retrieval dataFormItem xml</param>
    Public Sub New(dataFormItemXml As String)
        ' The XML string goes to the string overload of SetValuesFromDataFormItem, not to the
        ' DataFormItem override below.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>Instance identifier of user-option reply data is based upon</summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' The data object reports the form spec it came from.
            Return RelationshipTreeViewForm.SpecId
        End Get
    End Property

    Friend Sub SetValues(dfi As DataFormItem) 
        Dim buffer As Object = Nothing 
        Dim tempBoolean As Boolean
        Dim tempDate As DateTime
        Dim tempField As DataFormFieldValue = Nothing 
        Dim tempByte As Byte
        Dim tempString As String = Nothing 
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tempString) Then
            CONSTITUENTNAME = tempString
        End If
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", tempBoolean) Then
            ISORGANIZATION = tempBoolean
        End If
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("ISINDIVIDUAL", tempBoolean) Then
            ISINDIVIDUAL = tempBoolean
        End If
        ' Convert.ToByte(0) resets the byte temporary to 0 before its lookup, as the boolean ones
        ' are reset to False.
        tempByte = Convert.ToByte(0)
        ' If the item gives GROUPTYPECODE as 0, the property becomes 0, while a missing key leaves
        ' it Nothing.
        If dfi.TryGetValueForPropertyAssignment("GROUPTYPECODE", tempByte) Then
            GROUPTYPECODE = tempByte
        End If
    End Sub

    ''' <summary>Set form data values from supported XML data</summary>
    ''' <param name="dataFormItem">Xml representation of user-option values to assign</param>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' This override reuses SetValues so both loading paths share the same four-key copy.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
