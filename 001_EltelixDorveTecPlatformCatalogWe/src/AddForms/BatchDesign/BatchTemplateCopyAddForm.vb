Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.DataFormLoadManagement
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.BatchDesign
    ''' <summary>
    ''' Static entry points for the batch template copy add form. The private constructor keeps the
    ''' class from being instantiated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchTemplateCopyAddForm

        ''' <summary>
        ''' The specification id of this form. Every request built here, and the data class's
        ''' DataFormInstanceID, uses this value.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("a8928a4c-e02e-42b0-9467-a04d2e3af856")

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Generates (but does not execute) a request to do a data form load
        ''' in it's default (non-add) mode.
        ''' </summary>
        ''' <param name="provider">the web provider instance to use to create the request.</param>
        ''' <returns>The data form load request that can be used with the form services.</returns>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function


        ''' <summary>
        ''' Loads a data object for the form represented in 'Add' mode
        ''' </summary>
        ''' <param name="provider">The web service provider used to load the data</param>
        ''' <param name="contextRecordId">The ID of the context record for the form</param>
        ''' <returns>An instance of the data object for the form populated according to the form configuration</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BatchTemplateCopyAddFormData
            ' Each call builds a fresh request and sets only ContextRecordID on it. Use the
            ' request overload to pass any other settings.
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return LoadData(provider, request)
        End Function


        ''' <summary>
        ''' Load a data object for the form represented in 'Add' mode
        ''' </summary>
        ''' <param name="provider">The web service provider used to load the data</param>
        ''' <param name="request">
        ''' The request to use when loading the data.  Can be created by calling CreateLoadRequest
        ''' and populated with presentation specific information as needed.
        ''' </param>
        ''' <returns>An instance of the data object for the form populated according to the form configuration</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BatchTemplateCopyAddFormData
            ' Fills a BatchTemplateCopyAddFormData from the reply to this request.
            Return DataFormServices.GetFormData(Of BatchTemplateCopyAddFormData)(provider, request)
        End Function
    End Class


    ''' <summary>
    ''' Field values for the batch template copy add form. DataFormInstanceID ties this data to
    ''' BatchTemplateCopyAddForm.SpecId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchTemplateCopyAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        Public Sub New()
        End Sub

        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply,
                       ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' A reply that is Nothing, or one without a form item, leaves all three properties
            ' Nothing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Private _NAME As String
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property


        Private _DESCRIPTION As String
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property


        Private _SOURCENAME As String
        Public Property SOURCENAME() As String
            Get
                Return _SOURCENAME
            End Get
            Set(ByVal value As String)
                _SOURCENAME = value
            End Set
        End Property
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return BatchTemplateCopyAddForm.SpecId
            End Get
        End Property


        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Fields absent from dfi keep their current value. A Nothing item changes nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)


            If dfi Is Nothing Then
                Return
            End If
            Dim v As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                Me.NAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
                Me.DESCRIPTION = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SOURCENAME", strValue) Then
                Me.SOURCENAME = strValue
            End If
        End Sub

        ''' <summary>
        ''' Only NAME and DESCRIPTION are sent on save. SOURCENAME is filled on load but never
        ''' written back.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim v As Object = Nothing
            v = Me.NAME

            dfi.SetValueIfNotNull("NAME", v)

            v = Me.DESCRIPTION

            dfi.SetValueIfNotNull("DESCRIPTION", v)


            Return dfi
        End Function


        ''' <summary>
        ''' Routes the base class's form-item entry point to SetValues, so every load path fills the
        ''' same properties.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class


End Namespace
