' Fetches the spouse-update data for one constituent record and maps it onto typed properties.
' ConstituentSpouseUpdatePageExpressionViewForm builds a DataFormLoadRequest for its spec GUID,
' sets RecordID when given an id, and asks DataFormServices.GetFormData for the data class.
' ConstituentSpouseUpdatePageExpressionViewFormData reads five keyed values from a DataFormItem:
' two Guid ids, two names and one flag. It reports the same spec GUID as its DataFormInstanceID.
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
''' Every member is Shared, and the private constructor below stops instances.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSpouseUpdatePageExpressionViewForm
''' <summary>
''' CreateRequest sends this value and the data class's DataFormInstanceID returns it, so both refer
''' to the same spec.
''' </summary>
Private Shared ReadOnly _specId As New Guid("49b5c581-ba96-4884-9962-bbbfe89825c9")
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
    ' Only the provider and spec id are set, and RecordID is left for the caller or for the
    ' record-id LoadData.
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId) 
End Function


''' <summary>Load data by RecordID</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="recordId">The RecordID</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As ConstituentSpouseUpdatePageExpressionViewFormData 
    ' Validation of the id runs before the request is created.
    DataFormServices.ValidateRecordId(recordId)
    Dim loadRequest As DataFormLoadRequest = CreateRequest(provider) 
    loadRequest.RecordID = CStr(recordId)
    ' Both LoadData overloads end in the same GetFormData call, so a change to fetching belongs in
    ' the request overload.
    Return LoadData(provider, loadRequest)
End Function


''' <summary>Load data using configured request properties</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="request">A pre-configured load request</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentSpouseUpdatePageExpressionViewFormData 
    ' The generic argument makes GetFormData produce this file's data class.
    Return DataFormServices.GetFormData(Of ConstituentSpouseUpdatePageExpressionViewFormData)(provider, request)
End Function

#End Region
End Class

''' <summary>View form data fields</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSpouseUpdatePageExpressionViewFormData
    Inherits ViewFormData

''' <summary>
''' Nullable(Of Guid) lets an id the reply did not carry stay Nothing, apart from any Guid value the
''' reply does hold.
''' </summary>
Private _CONSTITID As System.Nullable(Of Guid)
Public Property CONSTITID() As System.Nullable(Of Guid)
    Get
        Return _CONSTITID
    End Get
    Set
        _CONSTITID = value
    End Set
End Property
Private _NAME As String
Public Property NAME() As String
    Get
        Return _NAME
    End Get
    Set
        _NAME = value
    End Set
End Property
Private _SPOUSEID As System.Nullable(Of Guid)
Public Property SPOUSEID() As System.Nullable(Of Guid)
    Get
        Return _SPOUSEID
    End Get
    Set
        _SPOUSEID = value
    End Set
End Property
Private _SPOUSENAME As String
Public Property SPOUSENAME() As String
    Get
        Return _SPOUSENAME
    End Get
    Set
        _SPOUSENAME = value
    End Set
End Property
Private _MAPPINGCREDENTIALSEXIST As System.Nullable(Of Boolean)
Public Property MAPPINGCREDENTIALSEXIST() As System.Nullable(Of Boolean)
    Get
        Return _MAPPINGCREDENTIALSEXIST
    End Get
    Set
        _MAPPINGCREDENTIALSEXIST = value
    End Set
End Property


    '''<summary>Initialize form data values</summary>
    Public Sub New()
    End Sub

    '''<summary>Initialize form data from reply</summary>
    '''<param name="reply">User-option retrieval reply message</param>
    Public Sub New(reply As DataFormLoadReply)
        ' A null reply, or one without a DataFormItem, yields an object whose five properties are
        ' all Nothing.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    '''<summary>Initialize form data from DataFormItem xml</summary>
    '''<param name="dataFormItemXml">User-option retrieval dataFormItem xml</param>
    Public Sub New(dataFormItemXml As String)
        ' This calls the string overload of SetValuesFromDataFormItem, while the override below
        ' takes a DataFormItem.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>Instance identifier of user-option reply data is based upon</summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' The data object reports the form spec it belongs to.
            Return ConstituentSpouseUpdatePageExpressionViewForm.SpecId
        End Get
    End Property

    Friend Sub SetValues(dfi As DataFormItem) 
        Dim buffer As Object = Nothing 
        Dim tempBoolean As Boolean
        Dim tempDate As DateTime
        Dim tempField As DataFormFieldValue = Nothing 
        Dim tempGuid As Guid
        Dim tempString As String = Nothing 
        tempString = Nothing 
        ' Guid temporaries are reset before each lookup, as strings are reset to Nothing and
        ' booleans to False, so no earlier key's value is the starting point.
        tempGuid = Guid.Empty
        ' On success the Guid is wrapped into the Nullable property. Otherwise CONSTITID keeps
        ' whatever it held before.
        If dfi.TryGetValueForPropertyAssignment("CONSTITID", tempGuid) Then
            CONSTITID = tempGuid
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
            NAME = tempString
        End If
        tempGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSEID", tempGuid) Then
            SPOUSEID = tempGuid
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tempString) Then
            SPOUSENAME = tempString
        End If
        ' If the item gives MAPPINGCREDENTIALSEXIST as False, the property becomes False rather
        ' than Nothing, so Nothing only means no value was read.
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("MAPPINGCREDENTIALSEXIST", tempBoolean) Then
            MAPPINGCREDENTIALSEXIST = tempBoolean
        End If
    End Sub

    ''' <summary>Set form data values from supported XML data</summary>
    ''' <param name="dataFormItem">Xml representation of user-option values to assign</param>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' This override reuses SetValues, keeping the key list in one place.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
