Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.WorkflowInboxAssignment

    ''' <summary>
    ''' Loads the workflow inbox assignment view form.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentViewForm

        ''' <summary>
        ''' Spec id of the assignment view form; CreateLoadRequest uses it directly, and
        ''' WorkflowInboxAssignmentViewFormData reports it back through SpecId, keeping the request
        ''' and its data tied to one form.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("7ae181f3-805a-4447-8edf-bd72797c5767")

        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' A new request is made on every call, with no record chosen yet; LoadData fills
            ' RecordID before sending it.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowInboxAssignmentViewFormData
            ' Builds a request through CreateLoadRequest rather than by hand, so the spec id is
            ' always the one in _specId.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowInboxAssignmentViewForm.CreateLoadRequest(provider)
            ' recordID goes onto the request as given, with no check for Nothing or empty.
            request.RecordID = recordID
            Return WorkflowInboxAssignmentViewForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowInboxAssignmentViewFormData
            ' Typed to WorkflowInboxAssignmentViewFormData so the loaded form comes back as this
            ' file's data class; exceptions from GetFormData are not caught here.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowInboxAssignmentViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Data class returned by both LoadData overloads; it adds no properties to those inherited
    ''' from ViewFormData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData


        ''' <summary>
        ''' Unlike the form class, this class has a public parameterless constructor, so code
        ''' outside can create it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowInboxAssignmentViewForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowInboxAssignmentViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' A null item changes nothing. Each field is assigned only when the item holds it.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' An item of Nothing is accepted quietly: the method returns without doing anything
            ' else.
            If (dfi Is Nothing) Then
                Return
            End If
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' The base class's override point forwards to SetValues, so items applied through a
            ' ViewFormData reference go through the same code.
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
