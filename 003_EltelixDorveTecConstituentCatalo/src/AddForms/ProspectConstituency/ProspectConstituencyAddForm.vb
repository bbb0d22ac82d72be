Option Explicit On
Option Strict On


Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ProspectConstituency
    
    ''' <summary>
    ''' Entry point for the prospect affiliation period add form. It has only shared members and a
    ''' private constructor, so it is never instantiated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ProspectConstituencyAddForm
        
        Private Shared ReadOnly _specId As Guid
        
        Private Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Readonly property that returns the <see cref="DataForms.DataForm">DataForm</see> instance id associated with this form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Initializes a new <see cref="DataFormLoadRequest" /> object with the specified configuration information.
        ''' </summary>
        ''' <param name="provider">Instance of the <see cref="DorveTecWebServiceProvider" />.</param>
        ''' <returns>A new <see cref="DataFormLoadRequest" /> object with the CatName and CatId populated.</returns>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request is bound to this form's spec id. The caller sets the context record
            ' before loading.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Loads the form data by consuming a web-service and entity catalog.
        ''' </summary>
        ''' <param name="provider">Instance of the <see cref="DorveTecWebServiceProvider" />.</param>
        ''' <returns>A new instance of <see cref="ProspectConstituencyAddFormData" />.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ProspectConstituencyAddFormData
            ' Convenience overload: the context record id is the only setting added to the default
            ' request.
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Loads the form data by consuming a web-service and entity catalog.
        ''' </summary>
        ''' <param name="provider">Instance of the <see cref="DorveTecWebServiceProvider" />.</param>
        ''' <param name="request">The <see cref="DataFormLoadRequest">load request</see> used to create the <see cref="ProspectConstituencyAddFormData">add form data</see> instance.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ProspectConstituencyAddFormData
            ' Use this overload when the request needs more than a context record id.
            Return DataFormServices.GetFormData(Of ProspectConstituencyAddFormData)(provider, request)
        End Function
        
    End Class
    
End Namespace
