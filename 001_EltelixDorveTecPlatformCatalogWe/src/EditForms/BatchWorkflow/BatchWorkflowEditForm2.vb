' Loads and saves a five-field edit form: a name, an optional numbering scheme ID, an exception
' code, a flag and a prefix. BatchWorkflowEditForm2 builds a load request bound to SpecId and
' fetches a BatchWorkflowEditForm2Data through DataFormServices.GetFormData. The data object
' copies each field out of a DataFormItem in SetValues and into a new DataFormItem in
' BuildDataFormItemForSave, using the same field names both ways. DataFormInstanceID returns the
' same SpecId, tying a saved item to the form it was loaded from.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports bbxt = Eltelix.DorveTec.XmlTypes

Namespace EditForms.BatchWorkflow

    ''' <remarks>This class is used to reference the DataForm spec ID and request methods for this EditForm type.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowEditForm2

        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Sets RecordID on a new request and hands it to the overload that takes a request.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchWorkflowEditForm2Data
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchWorkflowEditForm2Data
            Return DataFormServices.GetFormData(Of BatchWorkflowEditForm2Data)(provider, request)
        End Function

    End Class

    ''' <remarks>This class defines the data for retrieving and saving items of this EditForm in its default state.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowEditForm2Data
        Inherits EditFormData

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Friend, so only code in this assembly builds an item from a load reply. request must not
        ''' be Nothing. A missing reply or reply item leaves every property at its default.
        ''' </summary>
        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then Me.SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(dfi As bbxt.DataForms.DataFormItem)
            If Not (dfi Is Nothing) Then Me.SetValues(dfi)
        End Sub

        Public Sub New(dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME As String

        ''' <summary>
        ''' The Nullable value properties stay Nothing until they are loaded or set. This lets a
        ''' save tell an unset field apart from a real Guid, 0 or False.
        ''' </summary>
        Public Property BATCHNUMBERINGSCHEMEID As Nullable(Of Guid)

        Public Property EXCEPTIONBATCHNUMBERCODE As Nullable(Of Byte)

        Public Property INCLUDEEXCEPTIONPREFIX As Nullable(Of Boolean)

        Public Property EXCEPTIONPREFIX As String

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return BatchWorkflowEditForm2.SpecId
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As bbxt.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As bbxt.DataForms.DataFormItem)
            Dim v As Object = Nothing
            Dim f As bbxt.DataForms.DataFormFieldValue = Nothing

            Dim TEMP_NAME As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", TEMP_NAME) Then NAME = TEMP_NAME

            ' Each value type is read into a non-nullable temporary and copied to the Nullable
            ' property only on success. For example, a found BATCHNUMBERINGSCHEMEID sets the
            ' property to that Guid. A missing one leaves the property as it was.
            Dim TEMP_BATCHNUMBERINGSCHEMEID As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BATCHNUMBERINGSCHEMEID", TEMP_BATCHNUMBERINGSCHEMEID) Then BATCHNUMBERINGSCHEMEID = TEMP_BATCHNUMBERINGSCHEMEID

            ' Nothing assigned to a Byte gives 0, but the temporary is only copied when the lookup
            ' succeeds.
            Dim TEMP_EXCEPTIONBATCHNUMBERCODE As Byte = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNUMBERCODE", TEMP_EXCEPTIONBATCHNUMBERCODE) Then EXCEPTIONBATCHNUMBERCODE = TEMP_EXCEPTIONBATCHNUMBERCODE

            Dim TEMP_INCLUDEEXCEPTIONPREFIX As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("INCLUDEEXCEPTIONPREFIX", TEMP_INCLUDEEXCEPTIONPREFIX) Then INCLUDEEXCEPTIONPREFIX = TEMP_INCLUDEEXCEPTIONPREFIX

            Dim TEMP_EXCEPTIONPREFIX As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONPREFIX", TEMP_EXCEPTIONPREFIX) Then EXCEPTIONPREFIX = TEMP_EXCEPTIONPREFIX

        End Sub

        Private Function BuildDataFormItemForSave() As bbxt.DataForms.DataFormItem
            Dim dfi As New bbxt.DataForms.DataFormItem
            Dim v As Object = Nothing

            ' One Object variable boxes each property in turn. A Nullable with no value boxes to
            ' Nothing, so SetValueIfNotNull receives Nothing for fields never set.
            v = NAME
            dfi.SetValueIfNotNull("NAME", v)

            v = BATCHNUMBERINGSCHEMEID
            dfi.SetValueIfNotNull("BATCHNUMBERINGSCHEMEID", v)

            v = EXCEPTIONBATCHNUMBERCODE
            dfi.SetValueIfNotNull("EXCEPTIONBATCHNUMBERCODE", v)

            v = INCLUDEEXCEPTIONPREFIX
            dfi.SetValueIfNotNull("INCLUDEEXCEPTIONPREFIX", v)

            v = EXCEPTIONPREFIX
            dfi.SetValueIfNotNull("EXCEPTIONPREFIX", v)

            Return dfi
        End Function

        ''' <summary>
        ''' Runs the same SetValues path as the constructors, so reloading an existing instance
        ''' overwrites only the fields found in the item.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
