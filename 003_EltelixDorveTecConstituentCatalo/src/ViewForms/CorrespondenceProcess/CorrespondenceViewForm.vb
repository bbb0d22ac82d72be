Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.CorrespondenceProcess
    ''' <summary>
    ''' Defines a view form for the view of the same name.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CorrespondenceViewForm

        ''' <summary>
        ''' Identifies this view on every request built by this class.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("ddb9f932-2281-403a-b8b2-61cab14c9b28")
        ''' <summary>
        ''' Private, so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Gets the id of the form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Creates a request for retrieving the view form data.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads form data.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceViewFormData
            ' The id is validated before a request is created. The request overload below performs
            ' no such check.
            DataFormServices.ValidateRecordId(recordId)
            Dim request As ServiceProxy.DataFormLoadRequest = CorrespondenceViewForm.CreateRequest(provider)
            request.RecordID = recordId
            ' Any RecordID already on a request passed to the other overload is used as is.
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As CorrespondenceViewFormData
            Return DataFormServices.GetFormData(Of CorrespondenceViewFormData)(provider, request)
        End Function

    End Class
End Namespace
