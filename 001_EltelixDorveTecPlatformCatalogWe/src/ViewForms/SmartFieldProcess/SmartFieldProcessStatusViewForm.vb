Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartFieldProcess

'Wrapper class for invoking the view form request
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartFieldProcessStatusViewForm
    Private Shared ReadOnly _specId As Guid

    Shared Sub New()
        ' This spec ID is the only thing that ties requests from this wrapper to the process
        ' status form.
        _specId = New Guid("f3137d58-3af4-449c-b1d0-a636040d1c2d")
    End Sub

    ''' <summary>
    ''' The class is never instantiated; all access goes through its shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID for this form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a new <see cref="DataFormLoadRequest"/> instance for this form.
    ''' Use this with methods on <see cref="DataFormServices"/>.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        ' The request has only the spec ID set; RecordID must be filled in before loading.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    '''Loads a <see cref="SmartFieldProcessStatusViewFormData"/> from the server using the specified primary record ID.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="recordId">The primary record ID.</param>
    ''' <returns>The requested <see cref="SmartFieldProcessStatusViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldProcessStatusViewFormData
        ' Validation runs first so that no request is built for a record ID that fails the check.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads a <see cref="SmartFieldProcessStatusViewFormData"/> from the server using the specified <see cref="DataFormLoadRequest"/>.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="request">The request options.</param>
    ''' <returns>The requested <see cref="SmartFieldProcessStatusViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartFieldProcessStatusViewFormData
        ' The request is used as given, so one built for another spec would not match
        ' SmartFieldProcessStatusViewFormData.
        Return DataFormServices.GetFormData(Of SmartFieldProcessStatusViewFormData)(provider, request)
    End Function

End Class

End Namespace
