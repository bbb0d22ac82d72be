' Loads the data for one individual add form through the DorveTec web API data-form services. The
' form spec is identified by a shared Guid. CreateLoadRequest builds a request from a provider and
' that id. The one-argument LoadData builds such a request and hands it to the two-argument
' overload, which asks GetFormData for a typed IndividualAddFormData. Callers that need to change
' the request can call CreateLoadRequest first and then pass the request to the two-argument
' LoadData.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.CodeDom.Compiler

#End Region

Namespace AddForms.Constituent

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualAddForm

        ''' <summary>
        ''' A private constructor leaves only the shared members usable.
        ''' </summary>
        Private Sub New()
        End Sub

#Region "Public Shared Properties"

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

#End Region

#Region "Public Shared Methods"

        ''' <summary>
        ''' Creates a new <see cref="DataFormLoadRequest"/> object, initialized to load a unbound instance of <see cref="IndividualAddFormData"/>.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Returns a populated instance of <see cref="IndividualAddFormData"/>.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As IndividualAddFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            request = IndividualAddForm.CreateLoadRequest(provider)
            Return IndividualAddForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Returns a populated instance of <see cref="IndividualAddFormData"/>.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As IndividualAddFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of IndividualAddFormData)(provider, request)
        End Function

#End Region

#Region "Private Fields"

        ''' <summary>
        ''' Both SpecId and CreateLoadRequest read this field, so every request built here targets
        ''' the same form spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

#End Region

    End Class

End Namespace
