' Sets the FILEXML field of a PageAddFromFileAddFormData as a step between
' PageAddFromFileAddFormLoad and PageAddFromFileAddFormSave. FILEXML is the only field this
' activity fills.
Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
''' <summary>
''' Display name "PageAddFromFileAddForm (Assign Values)" with the assign icon. Like
''' PageAddFormAssignValues, it has no designer attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageAddFromFileAddForm (Assign Values)")>  _
Public NotInheritable Class PageAddFromFileAddFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData)
        ' With no expression bound, FILEXML keeps the value the loaded form data already had
        ' instead of becoming Nothing.
        If FILEXML.Expression IsNot Nothing Then
            fd.FILEXML = Me.FILEXML.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Gets or sets file XML. 
    ''' </summary>
    Public Property FILEXML() As System.Activities.InArgument(Of String)

End Class

End Namespace
