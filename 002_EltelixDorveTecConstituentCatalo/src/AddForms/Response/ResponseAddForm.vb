' Combined activity for adding a response under a response category. ExecuteDataFormLoad gets
' ResponseAddFormData from the web API client's LoadData using the provider and context record id.
' AssignValuesToFormData copies ID, RESPONSE and CODE onto a form data object and skips each one
' that has no bound expression. The catalog properties return fixed strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.Response
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseAddForm"), Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class ResponseAddForm
    Inherits AddForm(Of WebApiClient.AddForms.Response.ResponseAddFormData)

    ''' <summary>
    ''' ID is a nullable Guid while RESPONSE and CODE are strings. Any of the three can be bound to
    ''' an expression that yields Nothing, which is then written through.
    ''' </summary>
    Public Property ID As InArgument(Of Guid?)

    Public Property RESPONSE As InArgument(Of String)

    Public Property CODE As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.Response.ResponseAddFormData)
        ' The three checks are independent: binding only CODE, for instance, changes fd.CODE alone
        ' and leaves fd.ID and fd.RESPONSE as they were.
        If ID.Expression IsNot Nothing Then
            fd.ID = ID.Get(context)
        End If

        If RESPONSE.Expression IsNot Nothing Then
            fd.RESPONSE = RESPONSE.Get(context)
        End If

        If CODE.Expression IsNot Nothing Then
            fd.CODE = CODE.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.Response.ResponseAddFormData
        Dim data As WebApiClient.AddForms.Response.ResponseAddFormData = WebApiClient.AddForms.Response.ResponseAddForm.LoadData(provider, contextRecordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add responses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Response"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Response Category"
        End Get
    End Property

End Class

End Namespace
