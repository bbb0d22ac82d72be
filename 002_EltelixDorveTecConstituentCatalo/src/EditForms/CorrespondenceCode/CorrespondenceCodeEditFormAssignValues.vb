Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode

Namespace EditForms.CorrespondenceCode
    ''' <summary>
    ''' Workflow activity, sealed by NotInheritable, whose NAME and DESCRIPTION input arguments are
    ''' written onto a CorrespondenceCodeEditFormData by the AssignValuesToFormData override below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceCodeEditForm (Assign Values)")>
    Public NotInheritable Class CorrespondenceCodeEditFormAssignValues
        Inherits FormDataAssignValues(Of CorrespondenceCodeEditFormData)
        ''' <summary>
        ''' Name
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' A bound argument that evaluates to Nothing still overwrites, so it sets the field to
        ''' Nothing.
        ''' </summary>
        Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceCodeEditFormData)
            ' An argument left unbound in the workflow has no Expression, so the check skips it
            ' and fd.NAME keeps the value it already held; binding only DESCRIPTION, for example,
            ' changes DESCRIPTION alone.
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            ' DESCRIPTION is checked independently of NAME, so either field can be updated without
            ' touching the other.
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
        End Sub

    End Class

End Namespace
