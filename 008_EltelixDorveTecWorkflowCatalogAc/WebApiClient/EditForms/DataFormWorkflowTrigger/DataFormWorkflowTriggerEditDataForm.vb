Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.DataFormWorkflowTrigger

    ''' <summary>
    ''' Loads the edit form of a workflow trigger on a data form.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataFormWorkflowTriggerEditDataForm

        ''' <summary>
        ''' Spec id of this edit form. CreateLoadRequest binds requests to it, and the data class
        ''' returns it from DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("e6ce48a7-9aa3-4caf-bc14-ae7e8a287f23")

        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Returns a new load request already bound to the form's spec id. Set RecordID on it
        ''' before passing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Unlike the data lists, this overload does not check recordID. The id is copied into the
        ''' request as given, and the request overload does the load.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As DataFormWorkflowTriggerEditDataFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = DataFormWorkflowTriggerEditDataForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return DataFormWorkflowTriggerEditDataForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Both overloads end here. Typing GetFormData with the data class makes the result a
        ''' DataFormWorkflowTriggerEditDataFormData.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As DataFormWorkflowTriggerEditDataFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of DataFormWorkflowTriggerEditDataFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Editable values of a data-form workflow trigger. ToDataFormItem and
    ''' SetValuesFromDataFormItem convert between these properties and a DataFormItem keyed by the
    ''' same upper-case names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataFormWorkflowTriggerEditDataFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Nullable, so a field absent from a loaded item stays unset and boxes to Nothing when the
        ''' save item is built.
        ''' </summary>
        Private _WORKFLOWID As System.Nullable(Of System.Guid)
        Private _TRIGGERFORMINSTANCEID As System.Nullable(Of System.Guid)

        Public Property WORKFLOWID() As System.Nullable(Of System.Guid)
            Get
                Return Me._WORKFLOWID
            End Get
            Set
                Me._WORKFLOWID = value
            End Set
        End Property

        Public Property TRIGGERFORMINSTANCEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._TRIGGERFORMINSTANCEID
            End Get
            Set
                Me._TRIGGERFORMINSTANCEID = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to DataFormWorkflowTriggerEditDataForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return DataFormWorkflowTriggerEditDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Base-class hook used when saving. Each call builds and returns a new item.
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
            ' guidValue is reset to Guid.Empty before each lookup, so every try starts from the
            ' same value rather than the previous field's.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("WORKFLOWID", guidValue) Then
                Me.WORKFLOWID = guidValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TRIGGERFORMINSTANCEID", guidValue) Then
                Me.TRIGGERFORMINSTANCEID = guidValue
            End If
        End Sub

        ''' <summary>
        ''' The keys here must match the keys SetValues reads, or a saved item will not load back
        ''' into the same properties. Unlike the filter builders, this method returns the item even
        ''' when it is empty.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.WORKFLOWID
            dfi.SetValueIfNotNull("WORKFLOWID", objValue)
            objValue = Me.TRIGGERFORMINSTANCEID
            dfi.SetValueIfNotNull("TRIGGERFORMINSTANCEID", objValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Routes the base class's load path to SetValues, which returns at once on Nothing.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
