' Provides a workflow activity that only sets fields on an existing
' ConstituentInteractionMediaLinkAddFormData, without loading or saving it. Its five arguments and
' copy logic are the same as in the combined add form activity. It derives from
' FormDataAssignValues, so it can sit between the separate Load and Save activities.
#Region "Using directives"
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionMediaLink

#End Region

Namespace AddForms.ConstituentInteractionMediaLink
  ''' <summary>
  ''' The assign toolbox icon and the "(Assign Values)" suffix set this activity apart from the
  ''' combined form.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionMediaLinkAddForm (Assign Values)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionMediaLinkAddFormAssignValues
      Inherits FormDataAssignValues(Of ConstituentInteractionMediaLinkAddFormData)

    #Region "Arguments"

        Public Property TITLE As InArgument(Of String)

        Public Property DATEENTERED As InArgument(Of System.Nullable(Of Date))

        Public Property MEDIAURL As InArgument(Of String)

        Public Property AUTHORID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property MEDIALINKTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    #End Region

    ''' <summary>
    ''' Each field is overwritten only when its argument has an expression; an unbound argument
    ''' leaves the field as it was.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInteractionMediaLinkAddFormData)

      ' Checking Expression lets a bound expression clear TITLE to Nothing, while an unbound TITLE
      ' is left alone.
      If Not Me.TITLE.Expression Is Nothing Then
        fd.TITLE = Me.TITLE.Get(context)
      End If

      If Not Me.DATEENTERED.Expression Is Nothing Then
        fd.DATEENTERED = Me.DATEENTERED.Get(context)
      End If

      If Not Me.MEDIAURL.Expression Is Nothing Then
        fd.MEDIAURL = Me.MEDIAURL.Get(context)
      End If

      If Not Me.AUTHORID.Expression Is Nothing Then
        fd.AUTHORID = Me.AUTHORID.Get(context)
      End If

      If Not Me.MEDIALINKTYPECODEID.Expression Is Nothing Then
        fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
      End If

    End Sub

  End Class
End Namespace
