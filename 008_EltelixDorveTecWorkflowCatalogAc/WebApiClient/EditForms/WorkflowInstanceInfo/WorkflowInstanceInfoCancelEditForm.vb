Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.WorkflowInstanceInfo

    ''' <summary>
    ''' Loads the form that cancels a workflow instance for a reason.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceInfoCancelEditForm

        ''' <summary>
        ''' Spec id carried by every load request this class builds; the data class's
        ''' DataFormInstanceID returns it too, so editing this one value retargets loads and saves
        ''' together.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("cc9d89e3-7bdf-4fea-8ff9-72021cb4ae7f")

        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Read-only access to _specId, which is how WorkflowInstanceInfoCancelEditFormData reaches
        ''' the id without touching the private field.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Returns a request already bound to this form's spec id. A caller that needs more than a
        ''' record id can fill in the request and pass it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Shortcut for the common case of one record id in and typed data out. It ends in the same
        ''' call as the request overload, so both behave alike.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowInstanceInfoCancelEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowInstanceInfoCancelEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return WorkflowInstanceInfoCancelEditForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowInstanceInfoCancelEditFormData
            ' The type argument sets the class the reply comes back as.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowInstanceInfoCancelEditFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceInfoCancelEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Backing field for REASON; it stays Nothing until a load or a caller sets it.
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
        ''' Ties this data to WorkflowInstanceInfoCancelEditForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowInstanceInfoCancelEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Save side of the round trip. The item is rebuilt from the current state on each call,
        ''' not cached.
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
            ' Example: a loaded item that lacks the "REASON" key leaves an earlier reason in place
            ' instead of clearing it to Nothing.
            If dfi.TryGetValueForPropertyAssignment("REASON", strValue) Then
                Me.REASON = strValue
            End If
        End Sub

        ''' <summary>
        ''' Writes REASON under the same "REASON" key that SetValues reads, so an item built here
        ''' loads back into an equal object. Renaming the key means changing both places.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.REASON
            dfi.SetValueIfNotNull("REASON", objValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Public override the base class exposes for loading; it only forwards to the Friend
        ''' SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
