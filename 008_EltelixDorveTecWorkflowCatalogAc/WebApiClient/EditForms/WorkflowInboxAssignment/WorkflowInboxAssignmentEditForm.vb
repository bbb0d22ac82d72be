Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.WorkflowInboxAssignment

    ''' <summary>
    ''' Loads the workflow inbox assignment edit form.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentEditForm

        ''' <summary>
        ''' Spec id of the inbox assignment form. Requests and the data class's DataFormInstanceID
        ''' both use it.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("936712dd-ac6a-4a09-bf15-c6366896f31e")

        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a load request tied to the form's spec id. RecordID is left for the caller or
        ''' for the string overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' recordID is not checked before it goes into the request. The request overload does the
        ''' actual load.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowInboxAssignmentEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowInboxAssignmentEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return WorkflowInboxAssignmentEditForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Both overloads end here. The type argument makes GetFormData return a
        ''' WorkflowInboxAssignmentEditFormData.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowInboxAssignmentEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowInboxAssignmentEditFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Editable values of a workflow inbox assignment: the inbox, the kind of assignee, and a user
    ''' id or a role id. SetValues and BuildDataFormItemForSave move them to and from a DataFormItem
    ''' keyed by the property names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInboxAssignmentEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Private _WORKFLOWINBOXID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' Unlike the ids, this field is not Nullable, so a new object starts at 0, which is
        ''' ApplicationUser.
        ''' </summary>
        Private _ASSIGNMENTTYPECODE As WorkflowInboxAssignmentEditFormData.ASSIGNMENTTYPECODEVALUES
        ''' <summary>
        ''' APPUSERID and SYSTEMROLEID are separate Nullable fields. Setting one does not clear the
        ''' other, and both are sent if both hold values.
        ''' </summary>
        Private _APPUSERID As System.Nullable(Of System.Guid)
        Private _SYSTEMROLEID As System.Nullable(Of System.Guid)

        Public Property WORKFLOWINBOXID() As System.Nullable(Of System.Guid)
            Get
                Return Me._WORKFLOWINBOXID
            End Get
            Set
                Me._WORKFLOWINBOXID = value
            End Set
        End Property

        Public Property ASSIGNMENTTYPECODE() As WorkflowInboxAssignmentEditFormData.ASSIGNMENTTYPECODEVALUES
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
        ''' Ties this data to WorkflowInboxAssignmentEditForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowInboxAssignmentEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Save hook of the base class. A new item is built on each call.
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
            Dim intValue As Integer
            ' Each typed holder is reset before its lookup so that every try starts from a known
            ' value.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("WORKFLOWINBOXID", guidValue) Then
                Me.WORKFLOWINBOXID = guidValue
            End If
            intValue = 0
            ' The code is read as an Integer and cast with CType, which does not check that the
            ' value is a defined member. A value of 1 gives SystemRole, while a value of 2 is
            ' stored as 2 with no named member.
            If dfi.TryGetValueForPropertyAssignment("ASSIGNMENTTYPECODE", intValue) Then
                Me.ASSIGNMENTTYPECODE = CType(intValue, WorkflowInboxAssignmentEditFormData.ASSIGNMENTTYPECODEVALUES)
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("APPUSERID", guidValue) Then
                Me.APPUSERID = guidValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidValue) Then
                Me.SYSTEMROLEID = guidValue
            End If
        End Sub

        ''' <summary>
        ''' The keys must match those read by SetValues. An unset id boxes to Nothing, but the enum
        ''' boxes to a real value, so ASSIGNMENTTYPECODE is passed with a value on every save, even
        ''' when it has never been set.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.WORKFLOWINBOXID
            dfi.SetValueIfNotNull("WORKFLOWINBOXID", objValue)
            ' A boxed enum value is never Nothing, so ApplicationUser (0) is passed just like
            ' SystemRole (1).
            objValue = Me.ASSIGNMENTTYPECODE
            dfi.SetValueIfNotNull("ASSIGNMENTTYPECODE", objValue)
            objValue = Me.APPUSERID
            dfi.SetValueIfNotNull("APPUSERID", objValue)
            objValue = Me.SYSTEMROLEID
            dfi.SetValueIfNotNull("SYSTEMROLEID", objValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Sends the base class's load path through SetValues, which does nothing when the item is
        ''' Nothing.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Whom the inbox is assigned to: an application user (APPUSERID) or a system role (SYSTEMROLEID).
        ''' </summary>
        Public Enum ASSIGNMENTTYPECODEVALUES As Integer
            ''' <summary>
            ''' 0 is also the default of a new object, since the field starts at zero.
            ''' </summary>
            ApplicationUser = 0
            ''' <summary>
            ''' On save, this value is passed through the boxed enum, and on load it is read back as
            ''' the Integer 1.
            ''' </summary>
            SystemRole = 1
        End Enum

    End Class
End Namespace
