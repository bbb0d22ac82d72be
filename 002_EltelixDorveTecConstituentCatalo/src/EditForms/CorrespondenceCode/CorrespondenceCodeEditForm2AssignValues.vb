' Copies workflow input values onto a CorrespondenceCodeEditForm2Data object, touching only the
' fields whose input argument has an expression bound.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode

Namespace EditForms.CorrespondenceCode
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceCodeEditForm2 (Assign Values)")>
    Public NotInheritable Class CorrespondenceCodeEditForm2AssignValues
        Inherits FormDataAssignValues(Of CorrespondenceCodeEditForm2Data)
        ''' <summary>
        ''' Name
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)
        ''' <summary>
        ''' Category Code
        ''' </summary>
        Public Property CATEGORYCODEID As InArgument(Of Global.System.Nullable(Of Guid))

        ''' <summary>
        ''' Each field is written only when its argument has an expression; an unbound argument
        ''' leaves whatever value fd already holds.
        ''' </summary>
        Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceCodeEditForm2Data)
            ' For example, if only NAME is bound, DESCRIPTION and CATEGORYCODEID in fd stay as
            ' they were.
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            ' A bound argument that evaluates to Nothing still assigns Nothing and clears the
            ' category code, because the check is on the binding and not on the value.
            If CATEGORYCODEID.Expression IsNot Nothing Then fd.CATEGORYCODEID = CATEGORYCODEID.Get(context)
        End Sub

    End Class

End Namespace
