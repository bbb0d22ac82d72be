Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.WorkflowWorkflowCatalog

    ''' <summary>
    ''' Loads the workflow catalog spec view form.
    ''' The private constructor blocks instances, so every member is shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowCatalogSpecViewForm

        ''' <summary>
        ''' Spec id for this form, read by CreateLoadRequest and by the data class's
        ''' DataFormInstanceID; one change here retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("430c21d1-0206-4ab7-8f37-be429151fa85")

        Private Sub New()
            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Returns a request tied to _specId; callers may adjust it and then pass it to the request
        ''' overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Creates the request, sets the record ID and delegates to the request overload, so the
        ''' service call lives in one place.
        ''' </summary>
        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As WorkflowCatalogSpecViewFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = WorkflowCatalogSpecViewForm.CreateLoadRequest(provider)
            ' recordID is set without checks, so null or empty text reaches the request as it is.
            request.RecordID = recordID
            Return WorkflowCatalogSpecViewForm.LoadData(provider, request)
        End Function

        Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowCatalogSpecViewFormData
            ' The type argument makes the service result come back as
            ' WorkflowCatalogSpecViewFormData.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowCatalogSpecViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' With no fields of its own, the class gives SetValues nothing to copy after the null guard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowCatalogSpecViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData


        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Ties this data to WorkflowCatalogSpecViewForm's spec id, so loads and saves go to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Reads the form's shared SpecId instead of holding a second GUID, so form and
                ' data always name the same spec.
                Return WorkflowCatalogSpecViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' A null item changes nothing. Each field is assigned only when the item holds it.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the Friend SetValues, which applies the null guard for this public entry
        ''' too.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
