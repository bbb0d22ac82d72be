Namespace EditForms.PageTab
'''<summary>
''' Provides class model for the 'PageTabSections/EditForm' DataFormEditForm.
'''<para>
'''Spec ID: PageTabSections/EditForm
'''</para>
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageTabSectionsEditForm
	''' <summary>
	''' Shared and read-only, so every request built by this class carries the same spec ID. The
	''' class sits in the PageTab namespace, so callers import PageTab to reach it.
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
    ''' Creates a DataFormLoadRequest with the SpecID populated for the 'PageTabSections/EditForm'.
    ''' </summary>
    ''' <param name="provider">The instance of `DorveTecWebServiceProvider` used to create the request.</param>
    ''' <returns>DataFormLoadRequest</returns>
    ''' <remarks>Only the SpecID is populated. Other properties must be populated before passing the request to a Load method.</remarks>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec ID is set. RecordID and any other fields must be filled in before the
        ' request is passed to LoadData.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabSectionsEditForm.SpecId)
    End Function

    ''' <summary>
    ''' Loads data from the 'PageTabSections/EditForm' form by a specified recordID.
    ''' </summary>
    ''' <param name="provider">The instance of `DorveTecWebServiceProvider` used to load the data.</param>
    ''' <param name="recordID">The ID of the record to load.</param>
    ''' <returns>PageTabSectionsEditFormData</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As PageTabSectionsEditFormData
        Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabSectionsEditForm.CreateLoadRequest(provider)
        ' The record ID is passed on as given. No check on its format or on Nothing is made here.
        loadRequest.RecordID = recordID
        Return LoadData(provider, loadRequest)
    End Function

    ''' <summary>
    ''' Loads data from the 'PageTabSections/EditForm' form by a DataFormLoadRequest.
    ''' </summary>
    ''' <param name="provider">The instance of `DorveTecWebServiceProvider` used to load the data.</param>
    ''' <param name="request">The `DataFormLoadRequest` instance used to load the data.</param>
    ''' <returns>PageTabSectionsEditFormData</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As PageTabSectionsEditFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of PageTabSectionsEditFormData)(provider, request)
    End Function

End Class
End Namespace
