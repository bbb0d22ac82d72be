Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.WorkflowLog

    ''' <summary>
    ''' Loads the add form of a log entry that belongs to no workflow instance.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowLogServiceMessageAddForm

        ''' <summary>
        ''' The form's spec id. Load requests and the data class's DataFormInstanceID both come from
        ''' it.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("1c452bd2-0cdb-4992-97ce-c11938c328dd")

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
        ''' Builds a load request bound to the spec id. Callers can change it before passing it to
        ''' the request overload.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Returns the server's default values. The form has no context record.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As WorkflowLogServiceMessageAddFormData
            ' No context id is set here. A default request is built and handed to the request
            ' overload, so both overloads share GetFormData.
            Return WorkflowLogServiceMessageAddForm.LoadData(provider, WorkflowLogServiceMessageAddForm.CreateLoadRequest(provider))
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowLogServiceMessageAddFormData
            ' GetFormData is typed on WorkflowLogServiceMessageAddFormData, so the reply comes
            ' back as that class.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowLogServiceMessageAddFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowLogServiceMessageAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Not nullable: holds 0 (Info) until set, so the save item always carries LOGTYPECODE.
        ''' </summary>
        Private _LOGTYPECODE As WorkflowLogServiceMessageAddFormData.LOGTYPECODEVALUES
        ''' <summary>
        ''' Reference type; Nothing marks it unset, and it is the only field here that can reach the
        ''' save item as Nothing.
        ''' </summary>
        Private _LOGMESSAGE As String
        ''' <summary>
        ''' Not nullable: holds 0 (Workflow) until set, so it is written on every save unless the
        ''' caller assigns Service.
        ''' </summary>
        Private _SOURCECODE As WorkflowLogServiceMessageAddFormData.SOURCECODEVALUES

        Public Property LOGTYPECODE() As WorkflowLogServiceMessageAddFormData.LOGTYPECODEVALUES
            Get
                Return Me._LOGTYPECODE
            End Get
            Set
                Me._LOGTYPECODE = value
            End Set
        End Property

        Public Property LOGMESSAGE() As String
            Get
                Return Me._LOGMESSAGE
            End Get
            Set
                Me._LOGMESSAGE = value
            End Set
        End Property

        Public Property SOURCECODE() As WorkflowLogServiceMessageAddFormData.SOURCECODEVALUES
            Get
                Return Me._SOURCECODE
            End Get
            Set
                Me._SOURCECODE = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowLogServiceMessageAddForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowLogServiceMessageAddForm.SpecId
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
            Dim strValue As String = Nothing
            ' The integer found is cast to the enum unchecked. For example, 1 becomes Warning,
            ' while an out-of-range number is stored as it is.
            intValue = 0
            If dfi.TryGetValueForPropertyAssignment("LOGTYPECODE", intValue) Then
                Me.LOGTYPECODE = CType(intValue, WorkflowLogServiceMessageAddFormData.LOGTYPECODEVALUES)
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("LOGMESSAGE", strValue) Then
                Me.LOGMESSAGE = strValue
            End If
            ' intValue was used by the LOGTYPECODE lookup, so it is reset to 0 before being reused
            ' for SOURCECODE.
            intValue = 0
            If dfi.TryGetValueForPropertyAssignment("SOURCECODE", intValue) Then
                Me.SOURCECODE = CType(intValue, WorkflowLogServiceMessageAddFormData.SOURCECODEVALUES)
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            ' Enum values box to non-null objects, so both code keys are always passed with a
            ' value; only LOGMESSAGE may pass Nothing.
            objValue = Me.LOGTYPECODE
            dfi.SetValueIfNotNull("LOGTYPECODE", objValue)
            objValue = Me.LOGMESSAGE
            dfi.SetValueIfNotNull("LOGMESSAGE", objValue)
            objValue = Me.SOURCECODE
            dfi.SetValueIfNotNull("SOURCECODE", objValue)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Public entry point for the base class; it forwards to the Friend SetValues.
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Kind of the log entry.
        ''' </summary>
        Public Enum LOGTYPECODEVALUES As Integer
            ''' <summary>
            ''' These integers travel in the data form item; SetValues casts the stored number back
            ''' to this enum.
            ''' </summary>
            Info = 0
            Warning = 1
            [Error] = 2
        End Enum

        ''' <summary>
        ''' Who wrote the log entry: a workflow instance or the workflow service.
        ''' </summary>
        Public Enum SOURCECODEVALUES As Integer
            ''' <summary>
            ''' Stored as its number in the item and cast back on load, like LOGTYPECODEVALUES.
            ''' </summary>
            Workflow = 0
            Service = 1
        End Enum

    End Class
End Namespace
