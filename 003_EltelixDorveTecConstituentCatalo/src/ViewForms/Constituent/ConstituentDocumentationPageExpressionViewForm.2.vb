Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent

    ''' <summary>
    ''' View form class for documentation page expression fields.
    ''' </summary>
    ''' <remarks>
    ''' When the header control is defined in a view form instance, the data that 
    ''' is used to fill the header control is obtained by calling Header.InitializeHeaderControlInstance
    ''' method.
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.System.Diagnostics.DebuggerStepThrough(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Public NotInheritable Class ConstituentDocumentationPageExpressionViewForm

        ''' <summary>
        ''' Data form ID
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Identifies the view form spec on the server. Every request built by CreateRequest, and
        ''' the DataFormInstanceID of the data class, use this value, so changing it points both at
        ''' a different form.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("8c928a0a-4bd4-4c15-aa02-a2c3d5930738")

        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
         Global.System.Diagnostics.DebuggerStepThrough(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
        Private Sub New()
            ' Throwing, rather than only keeping the constructor private, also stops instances
            ' made through reflection. The class is used only through its shared members.
            Throw New NotSupportedException
        End Sub

        ''' <summary>
        ''' Create request object to load a record
        ''' </summary>
        ''' <param name="provider">Service provider</param>
        ''' <returns>Data form load request object</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) _
                 As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads a record using the specified record id.
        ''' </summary>
        ''' <param name="provider">The DorveTec web service provider.</param>
        ''' <param name="recordId">The string version of the record id for the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
            ByVal recordId As String) As ConstituentDocumentationPageExpressionViewFormData

            ' The id is checked before a request is built, so a malformed id fails here instead of
            ' being sent to the service.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = ConstituentDocumentationPageExpressionViewForm.CreateRequest(provider)
            ' The request names only the spec until the record id is set. The overload below sends
            ' whatever request it is given.
            request.RecordID = recordId

            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads a record using specified load request object.
        ''' </summary>
        ''' <param name="provider">The DorveTec web service provider.</param>
        ''' <param name="request">The data form load request.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As DataFormLoadRequest) As ConstituentDocumentationPageExpressionViewFormData

            Return DataFormServices.GetFormData(Of ConstituentDocumentationPageExpressionViewFormData)(provider, request)
        End Function
    End Class

End Namespace
