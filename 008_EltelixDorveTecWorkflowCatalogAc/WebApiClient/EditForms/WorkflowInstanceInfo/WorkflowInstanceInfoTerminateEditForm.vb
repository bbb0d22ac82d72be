Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.WorkflowInstanceInfo

    ''' <summary>
    ''' Loads the form that terminates a workflow instance for a reason.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceInfoTerminateEditForm

        ''' <summary>
        ''' Spec id for the terminate form, shared by the load requests built here and by
        ''' WorkflowInstanceInfoTerminateEditFormData.DataFormInstanceID. A change here moves both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("2613b069-315e-4289-bdc0-4a4687d696a0")

        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Lets the data class read the id; the backing field stays private.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Gives back a request already tied to _specId. Callers may add to it before handing it to
        ''' the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the request, sets only its RecordID, then delegates, so this overload and the
        ''' request overload share one service path.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowInstanceInfoTerminateEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowInstanceInfoTerminateEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return WorkflowInstanceInfoTerminateEditForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowInstanceInfoTerminateEditFormData
            ' Generic GetFormData returns the reply typed as
            ' WorkflowInstanceInfoTerminateEditFormData.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowInstanceInfoTerminateEditFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceInfoTerminateEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Holds the termination reason; Nothing until loaded or set.
        ''' </summary>
        Private _REASON As String

        Public Property REASON() As String
            Get
                Return Me._REASON
            End Get
            Set
                Me._REASON = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowInstanceInfoTerminateEditForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowInstanceInfoTerminateEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Turns the current REASON into a new DataFormItem for saving. Each call builds a fresh
        ''' item.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' A null item changes nothing. Each field is assigned only when the item holds it.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim strValue As String = Nothing
            strValue = Nothing
            ' Example: if the item carries no "REASON" entry, a reason set earlier survives the
            ' load unchanged.
            If dfi.TryGetValueForPropertyAssignment("REASON", strValue) Then
                Me.REASON = strValue
            End If
        End Sub

        ''' <summary>
        ''' Uses the key "REASON", matching the key SetValues looks up, which is what lets a saved
        ''' item be read back. Both strings must change together.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.REASON
            dfi.SetValueIfNotNull("REASON", objValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Entry point the base class defines for loading; it delegates to the Friend SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
