Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.WorkflowInboxAssignment

    ''' <summary>
    ''' Loads the workflow inbox assignment add form; its context record is the workflow inbox.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentAddForm

        ''' <summary>
        ''' The form's spec id. Load requests and the data class's DataFormInstanceID both come from
        ''' this one value.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("84d13fdc-f8a2-48fc-999f-86957a9e875d")

        ''' <summary>
        ''' Private and empty, so the class can't be instantiated; only its shared members are used.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Builds a request bound to the spec id. The context-id overload of LoadData calls it
        ''' first, so it can set ContextRecordID on the result.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Puts the caller's context record id on a fresh request, then loads through the request
        ''' overload.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WorkflowInboxAssignmentAddFormData
            ' The request has to exist before the context id can be put on it. The id passes
            ' through as the caller's string, unchecked here, Nothing included.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowInboxAssignmentAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return WorkflowInboxAssignmentAddForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowInboxAssignmentAddFormData
            ' Both LoadData overloads end here. GetFormData is typed on
            ' WorkflowInboxAssignmentAddFormData, so the reply comes back as that class.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowInboxAssignmentAddFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Enum-typed and not nullable, so it always holds a value: 0 (ApplicationUser) until set.
        ''' Its boxed value is never Nothing, so the save item always carries it.
        ''' </summary>
        Private _ASSIGNMENTTYPECODE As WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES
        ''' <summary>
        ''' Nullable like SYSTEMROLEID. This class doesn't tie either id to ASSIGNMENTTYPECODE; both
        ''' can be set or left unset on their own.
        ''' </summary>
        Private _APPUSERID As System.Nullable(Of System.Guid)
        Private _SYSTEMROLEID As System.Nullable(Of System.Guid)

        Public Property ASSIGNMENTTYPECODE() As WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES
            Get
                Return Me._ASSIGNMENTTYPECODE
            End Get
            Set
                Me._ASSIGNMENTTYPECODE = value
            End Set
        End Property

        Public Property APPUSERID() As System.Nullable(Of System.Guid)
            Get
                Return Me._APPUSERID
            End Get
            Set
                Me._APPUSERID = value
            End Set
        End Property

        Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SYSTEMROLEID
            End Get
            Set
                Me._SYSTEMROLEID = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowInboxAssignmentAddForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowInboxAssignmentAddForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            ' Delegates to the private builder, which produces the item the base class saves.
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' A null item changes nothing. Each field is assigned only when the item holds it.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim intValue As Integer
            Dim guidValue As System.Guid
            ' Reset to 0 before the lookup. The integer found is cast straight to the enum, and
            ' CType doesn't check enum ranges, so 1 becomes SystemRole while 5 is stored as an
            ' unnamed 5.
            intValue = 0
            If dfi.TryGetValueForPropertyAssignment("ASSIGNMENTTYPECODE", intValue) Then
                Me.ASSIGNMENTTYPECODE = CType(intValue, WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES)
            End If
            ' Each Guid lookup starts from Guid.Empty, so a value from APPUSERID can't carry over
            ' into the SYSTEMROLEID call.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("APPUSERID", guidValue) Then
                Me.APPUSERID = guidValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidValue) Then
                Me.SYSTEMROLEID = guidValue
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            ' The enum boxes to a non-null object, so this key is written even if never set, with
            ' 0. The two Nullable ids box to Nothing when unset.
            objValue = Me.ASSIGNMENTTYPECODE
            dfi.SetValueIfNotNull("ASSIGNMENTTYPECODE", objValue)
            objValue = Me.APPUSERID
            dfi.SetValueIfNotNull("APPUSERID", objValue)
            objValue = Me.SYSTEMROLEID
            dfi.SetValueIfNotNull("SYSTEMROLEID", objValue)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Public entry point for the base class; it forwards to the Friend SetValues.
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Whom the inbox is assigned to: an application user (APPUSERID) or a system role (SYSTEMROLEID).
        ''' </summary>
        Public Enum ASSIGNMENTTYPECODEVALUES As Integer
            ''' <summary>
            ''' These integers are what travels in the data form item; SetValues casts the stored
            ''' number back to this enum.
            ''' </summary>
            ApplicationUser = 0
            SystemRole = 1
        End Enum

    End Class
End Namespace
