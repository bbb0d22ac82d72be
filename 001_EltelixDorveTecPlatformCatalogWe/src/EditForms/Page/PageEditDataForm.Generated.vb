' Builds load requests for the page edit form and asks DataFormServices to turn the reply into a
' PageEditFormData. CreateLoadRequest ties each request to the fixed spec identifier. The
' record-ID LoadData overload sets the record and calls the request overload, which does the typed
' fetch. PageEditFormData reads the identifier back as its DataFormInstanceID.
#If Not SILVERLIGHT Then
Imports Microsoft.VisualBasic
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports ProviderService = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Page


<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb","2010.7.1.0")>  _
Public NotInheritable Class PageEditForm

    ''' <summary>
    ''' Fixed identifier for the form loaded here. PageEditFormData reports the same value as its
    ''' instance ID.
    ''' </summary>
    Private Shared ReadOnly _specId as Guid = New Guid("34f9a8ff-4f0e-4e42-a475-391068924c89")

    ''' <summary>
    ''' Private, so only the Shared members are usable and no instance is ever made.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub


    ''' <PropertyComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Platform.Catalog.Page_Edit spec Id</Comment>
    ''' </CommentGroup>
    ''' </PropertyComments>
    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId 
        End Get
    End Property

    ''' <MethodComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Create an EditDataFormLoadRequest for loading Platform.Catalog.Page_Edit</Comment>
    ''' <Param>provider</Param>				
    ''' <Returns>EditDataFormLoadRequest</Returns>				
    ''' </CommentGroup>
    ''' </MethodComments>
    Public Shared Function CreateLoadRequest( provider as DorveTecWebServiceProvider) as ProviderService.DataFormLoadRequest

        ' Returns a new request bound to _specId each time.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <MethodComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Load Platform.Catalog.Page_Edit</Comment>
    ''' <Param>provider</Param>				
    ''' <Param>recordId</Param>				
    ''' <Returns>PageEditFormData</Returns>				
    ''' </CommentGroup>
    ''' </MethodComments>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, recordID As String) As PageEditFormData

        ' Built through CreateLoadRequest so the spec identifier is already set when the record ID
        ' is added.
        Dim request as ProviderService.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordId

        Return LoadData(provider, request)

    End Function

    ''' <MethodComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Load Platform.Catalog.Page_Edit</Comment>
    ''' <Param>provider</Param>				
    ''' <Param>request</Param>				
    ''' <Returns>PageEditFormData</Returns>				
    ''' </CommentGroup>
    ''' </MethodComments>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, request As ProviderService.DataFormLoadRequest) As PageEditFormData

        ' The type argument decides which data class DataFormServices builds. Callers may pass a
        ' request they prepared beyond the record ID.
        Return DataFormServices.GetFormData(Of PageEditFormData)(provider, request)

    End Function


End Class
End Namespace
#End If
