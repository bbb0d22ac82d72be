' Standalone assignment step for the media link form data. It takes five input arguments, and
' AssignValuesToFormData copies each bound one into the form data handed over by the
' FormDataAssignValues base. It has no load or save of its own; the Load and Save activities for
' the same form data type cover those steps.
Imports System.Activities

Namespace AddForms.ConstituentMediaLink
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMediaLinkAddForm (Assign Values)")> _
Public NotInheritable Class ConstituentMediaLinkAddFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData)

    Public Property TITLE As InArgument(Of String)
    Public Property DATEENTERED As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property MEDIAURL As InArgument(Of String)
    Public Property AUTHORID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property MEDIALINKTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMediaLink.ConstituentMediaLinkAddFormData)
' The check on Expression means only arguments wired in the designer change fd. For instance,
' binding only MEDIAURL leaves TITLE, DATEENTERED, AUTHORID and MEDIALINKTYPECODEID as they were.
If Not TITLE.Expression Is Nothing Then fd.TITLE = TITLE.Get(context)
If Not DATEENTERED.Expression Is Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
If Not MEDIAURL.Expression Is Nothing Then fd.MEDIAURL = MEDIAURL.Get(context)
If Not AUTHORID.Expression Is Nothing Then fd.AUTHORID = AUTHORID.Get(context)
If Not MEDIALINKTYPECODEID.Expression Is Nothing Then fd.MEDIALINKTYPECODEID = MEDIALINKTYPECODEID.Get(context)
    End Sub

End Class
End Namespace
