Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency

Namespace AddForms.BoardMemberConstituency
    ''' <summary>
    ''' This Activity is used to assign values to Add Form that is being loaded/saved withing a Workflow.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BoardMemberConstituencyAddForm (Assign Values)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BoardMemberConstituencyAddFormAssignValues
        Inherits FormDataAssignValues(Of BoardMemberConstituencyAddFormData)

        ''' <summary>
        ''' The brackets only escape the identifiers; the members are DATEFROM and DATETO on the
        ''' form data.
        ''' </summary>
        Public Property [DATEFROM] As InArgument(Of Date?)
        Public Property [DATETO] As InArgument(Of Date?)

        ''' <summary>
        ''' This method updates values on the formdata object.
        ''' </summary>
        ''' <param name="context">The CodeActivityContext object for the activity.</param>
        ''' <param name="fd">The BoardMemberConstituencyAddFormData object.</param>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BoardMemberConstituencyAddFormData)
            ' Each date is written only when its argument is bound, so an unbound one keeps
            ' whatever the form data already holds. A bound expression yielding Nothing clears it.
            If Me.[DATEFROM].Expression IsNot Nothing Then fd.[DATEFROM] = Me.[DATEFROM].Get(context)
            If Me.[DATETO].Expression IsNot Nothing Then fd.[DATETO] = Me.[DATETO].Get(context)
        End Sub

    End Class
End Namespace
