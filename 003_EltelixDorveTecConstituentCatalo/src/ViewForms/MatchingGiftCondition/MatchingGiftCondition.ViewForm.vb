Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebApi.Client
Imports Eltelix.DorveTec.XmlTypes.DataListFilter
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.MatchingGiftCondition

'''<summary> 
'''Represents the ViewForm which loads data for records from the Matching Gift Condition view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class MatchingGiftConditionViewForm
 ''' <summary>
 ''' Only shared members are exposed, and the private constructor keeps callers from creating
 ''' instances.
 ''' </summary>
 Private Sub New()
 End Sub

    ''' <summary> 
    ''' The form ID associated with the Matching Gift Condition view form.
    ''' </summary> 
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' This GUID identifies the server form that every request from this class loads.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("afd065f3-eb17-4e08-a7ae-fe33b719dc57")

    ''' <summary> 
    ''' Constructs a new DataFormLoadRequest instance that can be used to load data using the Matching Gift Condition view form.
    ''' </summary> 
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Matching Gift Condition view form.
    ''' </summary> 
    ''' <param name="recordId">Record ID for which to load the data.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As MatchingGiftConditionViewFormData
        ' The record ID is validated before a request is built, so an invalid ID makes no service
        ' call.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Matching Gift Condition view form.
    ''' </summary> 
    ''' <param name="request">DataFormLoadRequest object with the RecordID property set to the appropriate value for the record to load.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As MatchingGiftConditionViewFormData
        ' RecordID is used as the caller set it on the request.
        Return DataFormServices.GetFormData(Of MatchingGiftConditionViewFormData)(provider, request)
    End Function
End Class

End Namespace
