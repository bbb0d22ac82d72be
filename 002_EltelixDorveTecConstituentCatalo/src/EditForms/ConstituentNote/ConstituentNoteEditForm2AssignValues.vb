' Provides a workflow step that writes bound argument values into a ConstituentNoteEditForm2Data
' instance without loading or saving it. It overrides only AssignValuesToFormData from
' FormDataAssignValues, so the base class decides where that form data instance comes from and
' where it goes afterward.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote

Namespace EditForms.ConstituentNote

  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNoteEditForm2 (Assign Values)")> _
  Public NotInheritable Class ConstituentNoteEditForm2AssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentNoteEditForm2Data)

    Public Property TITLE() As InArgument(Of String)
    Public Property DATEENTERED() As InArgument(Of Nullable(Of DateTime))
    Public Property AUTHORID() As InArgument(Of Nullable(Of Guid))
    Public Property NOTETYPECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property TEXTNOTE() As InArgument(Of String)
    Public Property HTMLNOTE() As InArgument(Of String)

    ''' <summary>
    ''' Writes only the arguments whose Expression is bound, and an unbound argument leaves the
    ''' existing value alone. A bound expression that evaluates to Nothing clears its field, and
    ''' this includes HTMLNOTE, which is handled separately from TEXTNOTE.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteEditForm2Data)
      If TITLE.Expression IsNot Nothing Then fd.TITLE = TITLE.Get(context)
      If DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
      If AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = AUTHORID.Get(context)
      If NOTETYPECODEID.Expression IsNot Nothing Then fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
      If TEXTNOTE.Expression IsNot Nothing Then fd.TEXTNOTE = TEXTNOTE.Get(context)
      If HTMLNOTE.Expression IsNot Nothing Then fd.HTMLNOTE = HTMLNOTE.Get(context)
    End Sub

  End Class
End Namespace
