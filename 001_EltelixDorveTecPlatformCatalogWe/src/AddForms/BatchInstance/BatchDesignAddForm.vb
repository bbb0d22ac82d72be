Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.DataFormLoadManagement
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.BatchInstance
    ''' <summary>
    ''' Static entry points for the batch design add form, whose fixed id is _specId. The private
    ''' constructor keeps the class from being instantiated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchDesignAddForm

        ''' <summary>
        ''' Every load request built by this class targets this id.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("bca2f858-81f7-407c-92e2-4d606f9d2f74")

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Generates (but does not execute) a request to do a data form load
        ''' in it's default (non-add) mode.
        ''' </summary>
        ''' <param name="provider">the web provider instance to use to create the request.</param>
        ''' <returns>The data form load request that can be used with the form services.</returns>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function


        ''' <summary>
        ''' Loads a data object for the form represented in 'Add' mode
        ''' </summary>
        ''' <param name="provider">The web service provider used to load the data</param>
        ''' <param name="contextRecordId">The ID of the context record for the form</param>
        ''' <returns>An instance of the data object for the form populated according to the form configuration</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BatchDesignAddFormData
            ' Each call builds a new request and sets only ContextRecordID on it. Use the request
            ' overload for any other settings.
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return LoadData(provider, request)
        End Function


        ''' <summary>
        ''' Load a data object for the form represented in 'Add' mode
        ''' </summary>
        ''' <param name="provider">The web service provider used to load the data</param>
        ''' <param name="request">
        ''' The request to use when loading the data.  Can be created by calling CreateLoadRequest
        ''' and populated with presentation specific information as needed.
        ''' </param>
        ''' <returns>An instance of the data object for the form populated according to the form configuration</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BatchDesignAddFormData
            ' Returns a BatchDesignAddFormData filled from the reply to the given request.
            Return DataFormServices.GetFormData(Of BatchDesignAddFormData)(provider, request)
        End Function
    End Class

End Namespace
