' Loads and saves a one-field edit form through the web service. BatchWorkflowEditForm holds the
' form's SpecId and builds load requests that carry it. It passes each request to
' DataFormServices.GetFormData, which returns a BatchWorkflowEditFormData. That data object reads
' NAME from a DataFormItem in SetValues and writes it into a fresh DataFormItem in ToDataFormItem.
' Its DataFormInstanceID returns the same SpecId, so loaded and saved items name the same form.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports bbxt = Eltelix.DorveTec.XmlTypes

Namespace EditForms.BatchWorkflow

    ''' <remarks>This class is used to reference the DataForm spec ID and request methods for this EditForm type.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowEditForm

        ''' <summary>
        ''' The private constructor blocks instances; every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' The caller can change the returned request before passing it to the LoadData overload
        ''' that takes a request.
        ''' </summary>
        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the request and sets only RecordID, then calls the other overload, so both
        ''' overloads end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchWorkflowEditFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchWorkflowEditFormData
            Return DataFormServices.GetFormData(Of BatchWorkflowEditFormData)(provider, request)
        End Function

    End Class

    ''' <remarks>This class defines the data for retrieving and saving items of this EditForm in its default state.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowEditFormData
        Inherits EditFormData

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' request is read before any check, so a Nothing request throws NullReferenceException. A
        ''' Nothing reply, or a reply without a DataFormItem, still keeps the record ID but leaves
        ''' NAME unset.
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

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return BatchWorkflowEditForm.SpecId
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As bbxt.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As bbxt.DataForms.DataFormItem)
            Dim v As Object = Nothing
            Dim f As bbxt.DataForms.DataFormFieldValue = Nothing

            Dim TEMP_NAME As String = Nothing
            ' NAME is assigned only when the lookup succeeds, so a missing field keeps the value
            ' NAME already had.
            If dfi.TryGetValueForPropertyAssignment("NAME", TEMP_NAME) Then NAME = TEMP_NAME

        End Sub

        Private Function BuildDataFormItemForSave() As bbxt.DataForms.DataFormItem
            Dim dfi As New bbxt.DataForms.DataFormItem
            Dim v As Object = Nothing

            v = NAME
            dfi.SetValueIfNotNull("NAME", v)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
