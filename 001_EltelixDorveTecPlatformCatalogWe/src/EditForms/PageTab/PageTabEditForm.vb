Namespace EditForms.PageTab
'''<summary>
''' Provides class model for the 'PageTab/EditForm' DataFormEditForm.
'''<para>
'''Spec ID: PageTab/EditForm
'''</para>
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageTabEditForm
	''' <summary>
	''' Shared and read-only. Every PageTab load request and PageTabEditFormData.DataFormInstanceID
	''' read this one value.
	''' </summary>
	Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Exists to prevent consumers of this class from attempting to create an instance of this class.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the ID of the data form these values originate from.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a DataFormLoadRequest with the SpecID populated for the 'PageTab/EditForm'.
    ''' </summary>
    ''' <param name="provider">The instance of `DorveTecWebServiceProvider` used to create the request.</param>
    ''' <returns>DataFormLoadRequest</returns>
    ''' <remarks>Only the SpecID is populated. Other properties must be populated before passing the request to a Load method.</remarks>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec ID is set. RecordID and any other fields must be filled in before the
        ' request is passed to LoadData.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabEditForm.SpecId)
    End Function

    ''' <summary>
    ''' Loads data from the 'PageTab/EditForm' form by a specified recordID.
    ''' </summary>
    ''' <param name="provider">The instance of `DorveTecWebServiceProvider` used to load the data.</param>
    ''' <param name="recordID">The ID of the record to load.</param>
    ''' <returns>PageTabEditFormData</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabEditFormData
        Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabEditForm.CreateLoadRequest(provider)
        ' The record ID is passed on as given. No check on its format or on Nothing is made here.
        loadRequest.RecordID = recordID
        Return LoadData(provider, loadRequest)
    End Function

    ''' <summary>
    ''' Loads data from the 'PageTab/EditForm' form by a DataFormLoadRequest.
    ''' </summary>
    ''' <param name="provider">The instance of `DorveTecWebServiceProvider` used to load the data.</param>
    ''' <param name="request">The `DataFormLoadRequest` instance used to load the data.</param>
    ''' <returns>PageTabEditFormData</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabEditFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of PageTabEditFormData)(provider, request)
    End Function

End Class
End Namespace
