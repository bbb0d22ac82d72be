' Builds load requests for the organization information edit form and turns the service reply into
' a typed data object. CreateLoadRequest binds a request to the fixed spec identifier. The
' record-ID LoadData overload adds the record and passes the request to the request overload,
' which has DataFormServices build an OrganizationInformationEditDataFormData from the reply. The
' identifier is the only state here, and the data class reads it back through SpecId for its
' DataFormInstanceID.
#If Not SILVERLIGHT Then
Imports Microsoft.VisualBasic
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports ProviderService = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.OrganizationInformation


<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb","2010.7.1.0")>  _
Public NotInheritable Class OrganizationInformationEditDataForm

    ''' <summary>
    ''' Fixed identifier that selects which form every request here loads. Changing it retargets the
    ''' loads and also changes the data class's DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId as Guid = New Guid("1beb7eb1-d56e-4835-8910-aaa45e6f9543")

    ''' <summary>
    ''' Private, so the class is never instantiated and is used only through its Shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub


    ''' <PropertyComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Platform.Catalog.OrganizationInformation_Edit spec Id</Comment>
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
    ''' <Comment>Create an EditDataFormLoadRequest for loading Platform.Catalog.OrganizationInformation_Edit</Comment>
    ''' <Param>provider</Param>				
    ''' <Returns>EditDataFormLoadRequest</Returns>				
    ''' </CommentGroup>
    ''' </MethodComments>
    Public Shared Function CreateLoadRequest( provider as DorveTecWebServiceProvider) as ProviderService.DataFormLoadRequest

        ' Each call returns a new request already tied to _specId, so callers only add what
        ' varies, such as the record ID.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <MethodComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Load Platform.Catalog.OrganizationInformation_Edit</Comment>
    ''' <Param>provider</Param>				
    ''' <Param>recordId</Param>				
    ''' <Returns>OrganizationInformationEditDataFormData</Returns>				
    ''' </CommentGroup>
    ''' </MethodComments>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, recordID As String) As OrganizationInformationEditDataFormData

        ' The request is taken from CreateLoadRequest so it carries the spec identifier before the
        ' record ID is set on it.
        Dim request as ProviderService.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordId

        Return LoadData(provider, request)

    End Function

    ''' <MethodComments>
    ''' <CommentGroup>
    ''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Load Platform.Catalog.OrganizationInformation_Edit</Comment>
    ''' <Param>provider</Param>				
    ''' <Param>request</Param>				
    ''' <Returns>OrganizationInformationEditDataFormData</Returns>				
    ''' </CommentGroup>
    ''' </MethodComments>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, request As ProviderService.DataFormLoadRequest) As OrganizationInformationEditDataFormData

        ' The type argument tells DataFormServices which data class to build from the reply.
        ' Callers who need more than a record ID can prepare their own request and call this
        ' overload directly.
        Return DataFormServices.GetFormData(Of OrganizationInformationEditDataFormData)(provider, request)

    End Function

End Class
End Namespace
#End If
