Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.WorkflowInstanceInfo

    ''' <summary>
    ''' Loads the add form that starts a configuration test workflow.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowConfigurationTestAddDataForm

        ''' <summary>
        ''' The form's spec id. Load requests and the data class's DataFormInstanceID both come from
        ''' it.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("16dcafad-f617-4667-8787-c02a4e3d7a04")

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
        ''' Builds a load request bound to the spec id. Callers may change it before using the
        ''' request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Returns the server's default values. The form has no context record.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As WorkflowConfigurationTestAddDataFormData
            ' Builds a default request and delegates, so both overloads share the same GetFormData
            ' path.
            Return WorkflowConfigurationTestAddDataForm.LoadData(provider, WorkflowConfigurationTestAddDataForm.CreateLoadRequest(provider))
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowConfigurationTestAddDataFormData
            ' GetFormData is typed on WorkflowConfigurationTestAddDataFormData, so the reply comes
            ' back as that class.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowConfigurationTestAddDataFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowConfigurationTestAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Nullable(Of Integer) with no range check here; any number the server or caller gives is
        ''' kept and later sent back as it is.
        ''' </summary>
        Private _SECONDSTOPAUSE As System.Nullable(Of Integer)
        ''' <summary>
        ''' Nullable(Of Boolean) has three states. Nothing is distinct from False and reaches the
        ''' save item as Nothing instead of False.
        ''' </summary>
        Private _TESTERRORHANDLING As System.Nullable(Of Boolean)
        ''' <summary>
        ''' A reference type, so Nothing marks it unset, just as the Nullable fields do.
        ''' </summary>
        Private _TESTMESSAGE As String

        Public Property SECONDSTOPAUSE() As System.Nullable(Of Integer)
            Get
                Return Me._SECONDSTOPAUSE
            End Get
            Set
                Me._SECONDSTOPAUSE = value
            End Set
        End Property

        Public Property TESTERRORHANDLING() As System.Nullable(Of Boolean)
            Get
                Return Me._TESTERRORHANDLING
            End Get
            Set
                Me._TESTERRORHANDLING = value
            End Set
        End Property

        Public Property TESTMESSAGE() As String
            Get
                Return Me._TESTMESSAGE
            End Get
            Set
                Me._TESTMESSAGE = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowConfigurationTestAddDataForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return WorkflowConfigurationTestAddDataForm.SpecId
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
            Dim boolValue As Boolean
            Dim strValue As String = Nothing
            ' Each typed local is reset before its lookup, so every
            ' TryGetValueForPropertyAssignment call starts from a known value.
            intValue = 0
            If dfi.TryGetValueForPropertyAssignment("SECONDSTOPAUSE", intValue) Then
                ' Once found, the Integer widens to a Nullable with a value, so a found 0 is kept
                ' as a real 0 and not treated as unset.
                Me.SECONDSTOPAUSE = intValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("TESTERRORHANDLING", boolValue) Then
                Me.TESTERRORHANDLING = boolValue
            End If
            ' Reset to Nothing so a failed lookup starts from the same value. A missing key leaves
            ' TESTMESSAGE as it was.
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TESTMESSAGE", strValue) Then
                Me.TESTMESSAGE = strValue
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            ' Boxing an unset Nullable gives Nothing. For example, SECONDSTOPAUSE = 5 passes a
            ' boxed 5 to SetValueIfNotNull, while an unset SECONDSTOPAUSE passes Nothing.
            objValue = Me.SECONDSTOPAUSE
            dfi.SetValueIfNotNull("SECONDSTOPAUSE", objValue)
            objValue = Me.TESTERRORHANDLING
            dfi.SetValueIfNotNull("TESTERRORHANDLING", objValue)
            objValue = Me.TESTMESSAGE
            dfi.SetValueIfNotNull("TESTMESSAGE", objValue)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Public entry point for the base class; it forwards to the Friend SetValues.
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
