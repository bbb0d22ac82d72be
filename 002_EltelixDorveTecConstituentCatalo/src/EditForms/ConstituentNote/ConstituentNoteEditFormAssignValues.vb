' Supplies the assign-only workflow step for ConstituentNoteEditFormData, copying the five note
' arguments into a form data instance that the FormDataAssignValues base provides. Unlike
' ConstituentNoteEditForm2AssignValues, it has no HTMLNOTE argument.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote

Namespace EditForms.ConstituentNote

  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNoteEditForm (Assign Values)")> _
  Public NotInheritable Class ConstituentNoteEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentNoteEditFormData)

    Public Property TITLE() As InArgument(Of String)
    Public Property DATEENTERED() As InArgument(Of Nullable(Of DateTime))
    Public Property AUTHORID() As InArgument(Of Nullable(Of Guid))
    Public Property NOTETYPECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property TEXTNOTE() As InArgument(Of String)

    ''' <summary>
    ''' An argument with no Expression is skipped, leaving its field as it was. For example, binding
    ''' NOTETYPECODEID alone changes only that Guid. Binding AUTHORID to an expression that yields
    ''' Nothing sets the author to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteEditFormData)
      If TITLE.Expression IsNot Nothing Then fd.TITLE = TITLE.Get(context)
      If DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
      If AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = AUTHORID.Get(context)
      If NOTETYPECODEID.Expression IsNot Nothing Then fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
      If TEXTNOTE.Expression IsNot Nothing Then fd.TEXTNOTE = TEXTNOTE.Get(context)
    End Sub

  End Class
End Namespace
