' Writes workflow input arguments onto a ConstituentMediaLinkEditFormData object for the media
' link edit form, and is compiled only when NET_40_REFLECTION_BUG is not defined. The five
' InArgument properties are bound in the workflow designer, and AssignValuesToFormData copies each
' bound one onto the field of the same name in fd.
#If Not NET_40_REFLECTION_BUG Then
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentMediaLink
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
   "ConstituentMediaLinkEditForm (Assign Values)")> _
  Public NotInheritable Class ConstituentMediaLinkEditFormAssignValues
  Inherits FormDataAssignValues(Of ConstituentMediaLinkEditFormData)
    
    Public Property [TITLE]() As InArgument(Of String)
    
    Public Property [DATEENTERED]() As InArgument(Of Global.System.Nullable(Of Date))
    
    Public Property [MEDIAURL]() As InArgument(Of String)
    
    Public Property [AUTHORID]() As InArgument(Of Global.System.Nullable(Of System.Guid))

    Public Property [MEDIALINKTYPECODEID]() As InArgument(Of Global.System.Nullable(Of System.Guid))


    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentMediaLinkEditFormData)
      ' A field changes only if its argument has an expression. For example, binding MEDIAURL
      ' alone updates just fd.MEDIAURL. A bound expression that evaluates to Nothing sets its
      ' field to Nothing rather than skipping it.
      Dim a As Activity = TITLE.Expression
      If Not a Is Nothing Then
        fd.[TITLE] = TITLE.Get(context)
      End If
      a = DATEENTERED.Expression
      If Not a Is Nothing Then
        fd.[DATEENTERED] = DATEENTERED.Get(context)
      End If
      a = MEDIAURL.Expression
      If Not a Is Nothing Then
        fd.[MEDIAURL] = MEDIAURL.Get(context)
      End If
      a = AUTHORID.Expression
      If Not a Is Nothing Then
        fd.[AUTHORID] = AUTHORID.Get(context)
      End If
      a = MEDIALINKTYPECODEID.Expression
      If Not a Is Nothing Then
        fd.[MEDIALINKTYPECODEID] = MEDIALINKTYPECODEID.Get(context)
      End If
    End Sub
  End Class
End Namespace
#End If
