' Loads one record's values for the record-type site form from the web service and exposes them as
' typed properties. The form class holds a fixed spec GUID and builds a DataFormLoadRequest for
' it. LoadData by record id fills in RecordID and hands the request to the second LoadData, which
' asks DataFormServices.GetFormData for an AddSiteToRecordTypeRecordTypeDataViewFormData. The data
' class reports the same GUID as its DataFormInstanceID. Its SetValues copies each named value out
' of a DataFormItem and leaves any value the item lacks as Nothing.
Imports System
Imports System.Xml
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace ViewForms.RecordType
''' <summary>
''' Every member is Shared, so the class only turns a provider and a record id or request into a
''' filled data object.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddSiteToRecordTypeRecordTypeDataViewForm
''' <summary>
''' CreateRequest sends this spec id and the data class returns it as DataFormInstanceID, so
''' changing it here changes both.
''' </summary>
Private Shared ReadOnly _specId As New Guid("4ae08ceb-a76a-4d13-b5e9-a085cdad26da")
''' <summary>
''' The private constructor stops instances, so callers go through CreateRequest or LoadData.
''' </summary>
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
    ' The returned request carries only the provider and spec id, so the caller may set RecordID
    ' or other properties before passing it to LoadData.
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId) 
End Function


''' <summary>Load data by RecordID</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="recordId">The RecordID</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As AddSiteToRecordTypeRecordTypeDataViewFormData 
    ' The id goes through DataFormServices.ValidateRecordId before any request object is built.
    DataFormServices.ValidateRecordId(recordId)
    Dim loadRequest As DataFormLoadRequest = CreateRequest(provider) 
    loadRequest.RecordID = CStr(recordId)
    ' This delegates to the request overload so both entry points fetch through the same
    ' GetFormData call.
    Return LoadData(provider, loadRequest)
End Function


''' <summary>Load data using configured request properties</summary>
''' <param name="provider">BBAPI client wrapper</param>
''' <param name="request">A pre-configured load request</param>
Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As AddSiteToRecordTypeRecordTypeDataViewFormData 
    ' The type argument fixes the result type, so no cast is needed here.
    Return DataFormServices.GetFormData(Of AddSiteToRecordTypeRecordTypeDataViewFormData)(provider, request)
End Function

#End Region
End Class

''' <summary>View form data fields</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddSiteToRecordTypeRecordTypeDataViewFormData
    Inherits ViewFormData

Private _RECORDTYPENAME As String
Public Property RECORDTYPENAME() As String
    Get
        Return _RECORDTYPENAME
    End Get
    Set
        _RECORDTYPENAME = value
    End Set
End Property
''' <summary>
''' This is Nullable so a flag the reply did not supply stays Nothing rather than False.
''' </summary>
Private _MULTIPLESITES As System.Nullable(Of Boolean)
Public Property MULTIPLESITES() As System.Nullable(Of Boolean)
    Get
        Return _MULTIPLESITES
    End Get
    Set
        _MULTIPLESITES = value
    End Set
End Property
Private _SINGLESITE As System.Nullable(Of Boolean)
Public Property SINGLESITE() As System.Nullable(Of Boolean)
    Get
        Return _SINGLESITE
    End Get
    Set
        _SINGLESITE = value
    End Set
End Property
Private _MULTIPLESITETABLE As String
Public Property MULTIPLESITETABLE() As String
    Get
        Return _MULTIPLESITETABLE
    End Get
    Set
        _MULTIPLESITETABLE = value
    End Set
End Property
Private _MULTIPLESITEFKFIELD As String
Public Property MULTIPLESITEFKFIELD() As String
    Get
        Return _MULTIPLESITEFKFIELD
    End Get
    Set
        _MULTIPLESITEFKFIELD = value
    End Set
End Property
Private _SINGLESITETABLE As String
Public Property SINGLESITETABLE() As String
    Get
        Return _SINGLESITETABLE
    End Get
    Set
        _SINGLESITETABLE = value
    End Set
End Property
Private _SINGLESITEFIELD As String
Public Property SINGLESITEFIELD() As String
    Get
        Return _SINGLESITEFIELD
    End Get
    Set
        _SINGLESITEFIELD = value
    End Set
End Property


    '''<summary>Initialize form data values</summary>
    Public Sub New()
    End Sub

    '''<summary>Initialize form data from reply</summary>
    '''<param name="reply">User-option retrieval reply message</param>
    Public Sub New(reply As DataFormLoadReply)
        ' A missing reply, or a reply without a DataFormItem, leaves every property at Nothing
        ' instead of failing.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    '''<summary>Initialize form data from DataFormItem xml</summary>
    '''<param name="dataFormItemXml">User-option retrieval dataFormItem xml</param>
    Public Sub New(dataFormItemXml As String)
        ' The raw XML text goes to the string overload of SetValuesFromDataFormItem, not to the
        ' DataFormItem override below.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>Instance identifier of user-option reply data is based upon</summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' This ties the data object back to the form spec it was loaded from.
            Return AddSiteToRecordTypeRecordTypeDataViewForm.SpecId
        End Get
    End Property

    Friend Sub SetValues(dfi As DataFormItem) 
        Dim buffer As Object = Nothing 
        Dim tempBoolean As Boolean
        Dim tempDate As DateTime
        Dim tempField As DataFormFieldValue = Nothing 
        Dim tempString As String = Nothing 
        tempString = Nothing 
        ' A property changes only when the item yields a value for that exact key. For example, an
        ' item holding just RECORDTYPENAME and SINGLESITE = True sets those two properties and
        ' leaves the other five as Nothing on a new instance.
        If dfi.TryGetValueForPropertyAssignment("RECORDTYPENAME", tempString) Then
            RECORDTYPENAME = tempString
        End If
        ' The temporary is reset before each lookup so every key starts from the same default.
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("MULTIPLESITES", tempBoolean) Then
            MULTIPLESITES = tempBoolean
        End If
        tempBoolean = False 
        If dfi.TryGetValueForPropertyAssignment("SINGLESITE", tempBoolean) Then
            SINGLESITE = tempBoolean
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("MULTIPLESITETABLE", tempString) Then
            MULTIPLESITETABLE = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("MULTIPLESITEFKFIELD", tempString) Then
            MULTIPLESITEFKFIELD = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("SINGLESITETABLE", tempString) Then
            SINGLESITETABLE = tempString
        End If
        tempString = Nothing 
        If dfi.TryGetValueForPropertyAssignment("SINGLESITEFIELD", tempString) Then
            SINGLESITEFIELD = tempString
        End If
    End Sub

    ''' <summary>Set form data values from supported XML data</summary>
    ''' <param name="dataFormItem">Xml representation of user-option values to assign</param>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' The base-class hook is routed to SetValues, so every path into this class uses the same
        ' key-by-key copy.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
