' Sets fields on an existing student-to-student relationship form data object from workflow
' arguments, and neither loads nor saves the form itself. Its eight arguments and its assignment
' logic are the same as the add form activity's, so a workflow can make the same field updates as
' a separate step.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StudentToStudentRelationshipAddDataForm (Assign Values)")>
    Public NotInheritable Class StudentToStudentRelationshipAddDataFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.AddForms.Relationship.StudentToStudentRelationshipAddDataFormData)

        ''' <summary>
        ''' Each argument's type and name follow the form data field it writes. A Guid? or Boolean?
        ''' expression that evaluates to Nothing clears that field.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)
        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        Public Property ISSPOUSE As InArgument(Of Boolean?)
        Public Property COPYPRIMARYINFORMATION As InArgument(Of Boolean?)
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
        Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)
        Public Property COMMENTS As InArgument(Of String)

        ''' <summary>
        ''' Copies only the arguments that have a bound expression, in declaration order, so an
        ''' unbound one leaves fd's current value in place. For example, binding only COMMENTS
        ''' changes fd.COMMENTS and keeps the three IDs and the four flags as they were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.Relationship.StudentToStudentRelationshipAddDataFormData)
            Dim expr As Activity = RECIPROCALCONSTITUENTID.Expression
            If expr IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
            expr = RECIPROCALTYPECODEID.Expression
            If expr IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            expr = RELATIONSHIPTYPECODEID.Expression
            If expr IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            expr = ISSPOUSE.Expression
            If expr IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
            expr = COPYPRIMARYINFORMATION.Expression
            If expr IsNot Nothing Then fd.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATION.Get(context)
            expr = SKIP_ADDING_SECURITYGROUPS.Expression
            If expr IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
            expr = SKIP_ADDING_SITES.Expression
            If expr IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
            expr = COMMENTS.Expression
            If expr IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
        End Sub
    End Class
End Namespace
