Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.WorkflowInstanceInfo

    ''' <summary>
    ''' Loads the workflow instance page summary view form.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstancePageSummaryViewForm

        ''' <summary>
        ''' The spec this class loads; CreateLoadRequest and the data class's DataFormInstanceID
        ''' both read it, so changing it moves both together.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("6257cf3e-b2a3-4c77-85cc-f04e7acfa72c")

        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Returns a request already bound to _specId; callers may set more fields on it before
        ''' passing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Creates the request, sets its record ID, then hands off to the request overload, so both
        ''' overloads end in one service call.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowInstancePageSummaryViewFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowInstancePageSummaryViewForm.CreateLoadRequest(provider)
            ' The record ID is passed on unchecked; null or empty goes into the request as given.
            request.RecordID = recordID
            Return WorkflowInstancePageSummaryViewForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowInstancePageSummaryViewFormData
            ' The type argument picks the data class the result is returned as.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowInstancePageSummaryViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Declares no fields of its own, so SetValues has nothing to copy beyond its null guard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstancePageSummaryViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData


        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowInstancePageSummaryViewForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Uses the form class's shared property, not a second copy of the GUID, so the two
                ' classes cannot drift apart.
                Return WorkflowInstancePageSummaryViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' A null item changes nothing. Each field is assigned only when the item holds it.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the Friend SetValues, so this public entry gets the same null guard.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
