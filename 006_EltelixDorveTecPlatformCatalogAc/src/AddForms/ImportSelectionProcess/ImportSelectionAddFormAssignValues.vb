' Workflow activity that writes workflow-supplied values into an existing
' ImportSelectionAddFormData object and makes no web service call of its own. Each InArgument
' property matches a form data field of the same name, and AssignValuesToFormData copies only
' those whose argument has an expression bound.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess

Namespace AddForms.ImportSelectionProcess
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportSelectionAddForm (Assign Values)")> _
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ImportSelectionAddFormAssignValues
  Inherits FormDataAssignValues(Of ImportSelectionAddFormData)

    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property QUERYCATEGORYCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SITEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property USEINQUERYDESIGNER As InArgument(Of System.Nullable(Of Boolean))
    Public Property FILE As InArgument(Of String)
    Public Property FILENAME As InArgument(Of String)
    Public Property IDFIELD As InArgument(Of String)
    ''' <summary>
    ''' Unlike the other arguments, IDTYPECODE uses the non-nullable enum IDTYPECODEVALUES, so when
    ''' bound it always writes one of the enum values and cannot clear the field.
    ''' </summary>
    Public Property IDTYPECODE As InArgument(Of ImportSelectionAddFormData.IDTYPECODEVALUES)
    Public Property ALTERNATELOOKUPIDTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' The Expression check separates unbound from bound-to-Nothing: an unbound SITEID leaves
    ''' fd.SITEID unchanged, while SITEID bound to an expression returning Nothing sets fd.SITEID to
    ''' Nothing. Fields are written in declaration order, and each check is independent of the
    ''' others.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ImportSelectionAddFormData)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
      If DESCRIPTION.Expression IsNot Nothing Then
        fd.DESCRIPTION = DESCRIPTION.Get(context)
      End If
      If RECORDTYPEID.Expression IsNot Nothing Then
        fd.RECORDTYPEID = RECORDTYPEID.Get(context)
      End If
      If QUERYCATEGORYCODEID.Expression IsNot Nothing Then
        fd.QUERYCATEGORYCODEID = QUERYCATEGORYCODEID.Get(context)
      End If
      If SITEID.Expression IsNot Nothing Then
        fd.SITEID = SITEID.Get(context)
      End If
      If USEINQUERYDESIGNER.Expression IsNot Nothing Then
        fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
      End If
      ' FILE and FILENAME are copied independently, so binding one does not set or clear the
      ' other.
      If FILE.Expression IsNot Nothing Then
        fd.FILE = FILE.Get(context)
      End If
      If FILENAME.Expression IsNot Nothing Then
        fd.FILENAME = FILENAME.Get(context)
      End If
      If IDFIELD.Expression IsNot Nothing Then
        fd.IDFIELD = IDFIELD.Get(context)
      End If
      If IDTYPECODE.Expression IsNot Nothing Then
        fd.IDTYPECODE = IDTYPECODE.Get(context)
      End If
      If ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing Then
        fd.ALTERNATELOOKUPIDTYPECODEID = ALTERNATELOOKUPIDTYPECODEID.Get(context)
      End If
    End Sub
  End Class
End Namespace
