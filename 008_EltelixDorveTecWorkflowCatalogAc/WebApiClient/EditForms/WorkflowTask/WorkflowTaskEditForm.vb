Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.WorkflowTask

    ''' <summary>
    ''' Loads the workflow task edit form.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowTaskEditForm

        ''' <summary>
        ''' Spec id for the task form. Both the load requests here and
        ''' WorkflowTaskEditFormData.DataFormInstanceID take it from this field, so one edit
        ''' retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("2bd65bc4-74b2-453a-be7d-e547364cf94a")

        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Read by the data class to report which form it belongs to.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Produces a load request already bound to the task form. Callers can set more than the
        ''' record id before passing it to the request overload.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Convenience overload: it fills RecordID and hands off, so both LoadData paths end in the
        ''' same GetFormData call.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowTaskEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowTaskEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return WorkflowTaskEditForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowTaskEditFormData
            ' The type argument makes the reply come back as WorkflowTaskEditFormData.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowTaskEditFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowTaskEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Nullable types keep "no value" apart from Guid.Empty, False or a default date. On save,
        ''' an unset field boxes to Nothing and a set one boxes to its plain value.
        ''' </summary>
        Private _BBWORKFLOWINSTANCEINFOID As System.Nullable(Of System.Guid)
        Private _WORKFLOWINBOXID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' String fields use Nothing for no value.
        ''' </summary>
        Private _TASKSUBJECT As String
        Private _TASKDESCRIPTION As String
        ''' <summary>
        ''' Example: COMPLETED = Nothing means not set or not loaded, while False is a real value
        ''' that boxes to a Boolean on save.
        ''' </summary>
        Private _COMPLETED As System.Nullable(Of Boolean)
        ''' <summary>
        ''' Three independent nullable dates. No code here ties DATECOMPLETED to COMPLETED or checks
        ''' DATEDUE against DATEASSIGNED.
        ''' </summary>
        Private _DATEASSIGNED As System.Nullable(Of Date)
        Private _DATEDUE As System.Nullable(Of Date)
        Private _DATECOMPLETED As System.Nullable(Of Date)
        Private _CATEGORY As String

        Public Property BBWORKFLOWINSTANCEINFOID() As System.Nullable(Of System.Guid)
            Get
                Return Me._BBWORKFLOWINSTANCEINFOID
            End Get
            Set
                Me._BBWORKFLOWINSTANCEINFOID = value
            End Set
        End Property

        Public Property WORKFLOWINBOXID() As System.Nullable(Of System.Guid)
            Get
                Return Me._WORKFLOWINBOXID
            End Get
            Set
                Me._WORKFLOWINBOXID = value
            End Set
        End Property

        Public Property TASKSUBJECT() As String
            Get
                Return Me._TASKSUBJECT
            End Get
            Set
                Me._TASKSUBJECT = value
            End Set
        End Property

        Public Property TASKDESCRIPTION() As String
            Get
                Return Me._TASKDESCRIPTION
            End Get
            Set
                Me._TASKDESCRIPTION = value
            End Set
        End Property

        Public Property COMPLETED() As System.Nullable(Of Boolean)
            Get
                Return Me._COMPLETED
            End Get
            Set
                Me._COMPLETED = value
            End Set
        End Property

        Public Property DATEASSIGNED() As System.Nullable(Of Date)
            Get
                Return Me._DATEASSIGNED
            End Get
            Set
                Me._DATEASSIGNED = value
            End Set
        End Property

        Public Property DATEDUE() As System.Nullable(Of Date)
            Get
                Return Me._DATEDUE
            End Get
            Set
                Me._DATEDUE = value
            End Set
        End Property

        Public Property DATECOMPLETED() As System.Nullable(Of Date)
            Get
                Return Me._DATECOMPLETED
            End Get
            Set
                Me._DATECOMPLETED = value
            End Set
        End Property

        Public Property CATEGORY() As String
            Get
                Return Me._CATEGORY
            End Get
            Set
                Me._CATEGORY = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowTaskEditForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowTaskEditForm.SpecId
            End Get
        End Property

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
            ' guidValue and boolValue are plain value types, so a successful lookup always stores
            ' a value with HasValue true. Only the date lookups use a nullable local.
            Dim guidValue As System.Guid
            Dim strValue As String = Nothing
            Dim boolValue As Boolean
            Dim dtValue As System.Nullable(Of Date)
            ' Each local is reset before its lookup, so one field's value is never the starting
            ' value handed to the next lookup.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BBWORKFLOWINSTANCEINFOID", guidValue) Then
                Me.BBWORKFLOWINSTANCEINFOID = guidValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("WORKFLOWINBOXID", guidValue) Then
                Me.WORKFLOWINBOXID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TASKSUBJECT", strValue) Then
                Me.TASKSUBJECT = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TASKDESCRIPTION", strValue) Then
                Me.TASKDESCRIPTION = strValue
            End If
            ' Example: an item with COMPLETED false sets COMPLETED to False, not Nothing. An item
            ' with no COMPLETED key leaves the property as it was.
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("COMPLETED", boolValue) Then
                Me.COMPLETED = boolValue
            End If
            ' dtValue is Nullable(Of Date), so unlike the Guid and Boolean cases the assignment
            ' copies whatever nullable value the lookup left, including one with no value.
            dtValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEASSIGNED", dtValue) Then
                Me.DATEASSIGNED = dtValue
            End If
            dtValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEDUE", dtValue) Then
                Me.DATEDUE = dtValue
            End If
            dtValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATECOMPLETED", dtValue) Then
                Me.DATECOMPLETED = dtValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CATEGORY", strValue) Then
                Me.CATEGORY = strValue
            End If
        End Sub

        ''' <summary>
        ''' Every key written here matches the key SetValues reads for the same field, so a built
        ''' item loads back into an equal object. A renamed key must change in both methods.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            ' Boxing a Nullable with no value yields Nothing, while one with a value boxes to a
            ' plain Guid, Boolean or Date. objValue is therefore never a boxed Nullable.
            objValue = Me.BBWORKFLOWINSTANCEINFOID
            dfi.SetValueIfNotNull("BBWORKFLOWINSTANCEINFOID", objValue)
            objValue = Me.WORKFLOWINBOXID
            dfi.SetValueIfNotNull("WORKFLOWINBOXID", objValue)
            objValue = Me.TASKSUBJECT
            dfi.SetValueIfNotNull("TASKSUBJECT", objValue)
            objValue = Me.TASKDESCRIPTION
            dfi.SetValueIfNotNull("TASKDESCRIPTION", objValue)
            ' Example: COMPLETED = Nothing reaches SetValueIfNotNull as Nothing, and COMPLETED =
            ' False as a boxed False.
            objValue = Me.COMPLETED
            dfi.SetValueIfNotNull("COMPLETED", objValue)
            objValue = Me.DATEASSIGNED
            dfi.SetValueIfNotNull("DATEASSIGNED", objValue)
            objValue = Me.DATEDUE
            dfi.SetValueIfNotNull("DATEDUE", objValue)
            objValue = Me.DATECOMPLETED
            dfi.SetValueIfNotNull("DATECOMPLETED", objValue)
            objValue = Me.CATEGORY
            dfi.SetValueIfNotNull("CATEGORY", objValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Base-class entry point for loading; it forwards to the Friend SetValues, which holds the
        ''' per-field logic.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
