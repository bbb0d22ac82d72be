' Exposes the constituent media link add form as one workflow activity that both loads the form
' data and fills it from five input arguments. ExecuteDataFormLoad obtains the form data from the
' client's LoadData for the given context record. AssignValuesToFormData writes only the bound
' arguments into that form data. The same five arguments, the same load call and the same spec
' strings reappear in the separate AssignValues, Load and Save activities, so a change to one of
' them should be copied to the others.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentMediaLink
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMediaLinkAddForm")> _
Public NotInheritable Class ConstituentMediaLinkAddForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData)

    ''' <summary>
    ''' Argument names mirror the form data fields they feed. DATEENTERED, AUTHORID and
    ''' MEDIALINKTYPECODEID are nullable, so a bound expression can pass Nothing through to the
    ''' field.
    ''' </summary>
    Public Property TITLE As InArgument(Of String)
    Public Property DATEENTERED As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property MEDIAURL As InArgument(Of String)
    Public Property AUTHORID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property MEDIALINKTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData)
' A field is set only when its argument has an Expression. A bound argument that evaluates to
' Nothing still overwrites the field, while an unbound one leaves it untouched.
If Not TITLE.Expression Is Nothing Then fd.TITLE = TITLE.Get(context)
If Not DATEENTERED.Expression Is Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
If Not MEDIAURL.Expression Is Nothing Then fd.MEDIAURL = MEDIAURL.Get(context)
If Not AUTHORID.Expression Is Nothing Then fd.AUTHORID = AUTHORID.Get(context)
If Not MEDIALINKTYPECODEID.Expression Is Nothing Then fd.MEDIALINKTYPECODEID = MEDIALINKTYPECODEID.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData
        ' contextRecordId is passed through unchanged, and this is the same call the Load activity
        ' makes.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddForm.LoadData(provider, contextRecordId)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Media Link Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add a constituent media link."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Media Link"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
