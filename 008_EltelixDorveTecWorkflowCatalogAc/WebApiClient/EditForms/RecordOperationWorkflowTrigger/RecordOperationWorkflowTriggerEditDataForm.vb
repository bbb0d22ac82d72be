Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.RecordOperationWorkflowTrigger

    ''' <summary>
    ''' Loads the edit form of a workflow trigger on a record operation.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordOperationWorkflowTriggerEditDataForm

        ''' <summary>
        ''' Spec id of this edit form, shared by CreateLoadRequest and by the data class's
        ''' DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("cffba839-53bc-44dd-9442-d29991175f99")

        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Returns a request bound to the spec id. The caller sets RecordID on it, or lets the
        ''' string overload of LoadData do so.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' No check is made on recordID. It is placed in the request exactly as given before the
        ''' request overload runs.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordOperationWorkflowTriggerEditDataFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RecordOperationWorkflowTriggerEditDataForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return RecordOperationWorkflowTriggerEditDataForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Both overloads finish here. GetFormData is typed with
        ''' RecordOperationWorkflowTriggerEditDataFormData, so that is what comes back.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RecordOperationWorkflowTriggerEditDataFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RecordOperationWorkflowTriggerEditDataFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Editable values of a record-operation workflow trigger, converted to and from a DataFormItem
    ''' under the property names as keys.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordOperationWorkflowTriggerEditDataFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Nullable so that an unset value can be left out of the save item and left alone on load.
        ''' </summary>
        Private _WORKFLOWID As System.Nullable(Of System.Guid)
        Private _RECORDOPERATIONID As System.Nullable(Of System.Guid)

        Public Property WORKFLOWID() As System.Nullable(Of System.Guid)
            Get
                Return Me._WORKFLOWID
            End Get
            Set
                Me._WORKFLOWID = value
            End Set
        End Property

        Public Property RECORDOPERATIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._RECORDOPERATIONID
            End Get
            Set
                Me._RECORDOPERATIONID = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to RecordOperationWorkflowTriggerEditDataForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return RecordOperationWorkflowTriggerEditDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Save hook of the base class. A new item is built on every call.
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
            Dim guidValue As System.Guid
            ' Reset before each lookup, so each try begins from Guid.Empty and not from the value
            ' read for the field before it.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("WORKFLOWID", guidValue) Then
                Me.WORKFLOWID = guidValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECORDOPERATIONID", guidValue) Then
                Me.RECORDOPERATIONID = guidValue
            End If
        End Sub

        ''' <summary>
        ''' These keys and the ones read in SetValues must stay the same for a save item to load
        ''' back. An empty item is returned as is, not replaced by Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.WORKFLOWID
            dfi.SetValueIfNotNull("WORKFLOWID", objValue)
            objValue = Me.RECORDOPERATIONID
            dfi.SetValueIfNotNull("RECORDOPERATIONID", objValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Sends the base class's load path through SetValues, which ignores a Nothing item.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
