' Fills an existing PageAddFormData from a workflow argument as a step of its own. It sits between
' loading with PageAddFormLoad and saving with PageAddFormSave, and its only job is to set the
' page spec XML.
Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageAddForm (Assign Values)")>  _
Public NotInheritable Class PageAddFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFormData)
        ' Skipped when PAGESPECXML is unbound, which leaves the field as loaded. PageAddForm makes
        ' the same test, so both activities fill the field the same way.
        If PAGESPECXML.Expression IsNot Nothing Then
            fd.PAGESPECXML = Me.PAGESPECXML.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Gets or sets the pageSpec. 
    ''' </summary>
    Public Property PAGESPECXML() As System.Activities.InArgument(Of String)

End Class

End Namespace
