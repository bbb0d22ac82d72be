' Copies values from a workflow's input arguments onto a ConstituentInteractionNoteEditForm2Data
' object, and is compiled only when NET_40_REFLECTION_BUG is not defined. The six InArgument
' properties are bound in the workflow designer. AssignValuesToFormData overrides the
' FormDataAssignValues hook, receiving the activity context and the form data to update, and
' copies each bound argument onto the field of the same name in fd.
#If Not NET_40_REFLECTION_BUG Then
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentInteractionNote
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
   "ConstituentInteractionNoteEditForm2 (Assign Values)")> _
  Public NotInheritable Class ConstituentInteractionNoteEditForm2AssignValues
  Inherits FormDataAssignValues(Of ConstituentInteractionNoteEditForm2Data)
    
    Public Property [TITLE]() As InArgument(Of String)
    
    Public Property [DATEENTERED]() As InArgument(Of Global.System.Nullable(Of Date))
    
    Public Property [AUTHORID]() As InArgument(Of Global.System.Nullable(Of System.Guid))
    
    Public Property [NOTETYPECODEID]() As InArgument(Of Global.System.Nullable(Of System.Guid))
    
    Public Property [TEXTNOTE]() As InArgument(Of String)
    
    Public Property [HTMLNOTE]() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentInteractionNoteEditForm2Data)
      ' Each argument is checked for an expression before Get is called. An unbound argument
      ' leaves its field as fd already holds it. A bound expression that yields Nothing does clear
      ' the field. For example, binding only TITLE and HTMLNOTE changes just those two fields and
      ' leaves the other four as they were.
      Dim a As Activity = TITLE.Expression
      If Not a Is Nothing Then
        fd.[TITLE] = TITLE.Get(context)
      End If
      a = DATEENTERED.Expression
      If Not a Is Nothing Then
        fd.[DATEENTERED] = DATEENTERED.Get(context)
      End If
      a = AUTHORID.Expression
      If Not a Is Nothing Then
        fd.[AUTHORID] = AUTHORID.Get(context)
      End If
      a = NOTETYPECODEID.Expression
      If Not a Is Nothing Then
        fd.[NOTETYPECODEID] = NOTETYPECODEID.Get(context)
      End If
      a = TEXTNOTE.Expression
      If Not a Is Nothing Then
        fd.[TEXTNOTE] = TEXTNOTE.Get(context)
      End If
      a = HTMLNOTE.Expression
      If Not a Is Nothing Then
        fd.[HTMLNOTE] = HTMLNOTE.Get(context)
      End If
    End Sub
  End Class
End Namespace
#End If
