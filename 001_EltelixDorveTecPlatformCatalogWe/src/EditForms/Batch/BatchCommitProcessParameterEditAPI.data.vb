Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Batch
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class BatchCommitProcessParameterEditForm

    ''' <summary>
    ''' Read by CreateLoadRequest, so every load request from this class names the same form spec.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
        ' This is not instantiated, rather the members are accessed in a static way.
    End Sub

    ''' <summary>
    ''' Provides static access to the data form spec ID.
    ''' </summary>
    ''' <value>The ID of this data form instance.</value>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Provides a load request for this data form.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, BatchCommitProcessParameterEditForm._specId)
    End Function

    ''' <summary>
    ''' Provides a shortcut to the LoadData method for this data form.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BatchCommitProcessParameterEditFormData

        ' The request carries this form's spec ID first; the record ID is set before delegating to
        ' the request-based overload.
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordID

        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Provides a strongly-typed interface to loading data.
    ''' </summary>
    Public Shared Function LoadData( _
       ByVal provider As DorveTecWebServiceProvider, _
       ByVal request As ServiceProxy.DataFormLoadRequest) As BatchCommitProcessParameterEditFormData

        ' Both LoadData overloads end in this call, which returns the typed
        ' BatchCommitProcessParameterEditFormData.
        Return DataFormServices.GetFormData(Of BatchCommitProcessParameterEditFormData)(provider, request)

    End Function

End Class
End Namespace
