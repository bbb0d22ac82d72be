' Sets fields on a relationship configuration add form data object from workflow arguments, as a
' standalone step that neither loads nor saves the form. It has one argument per field it can
' write: the relationship text, a gender code, and ten Boolean? flags. Eight of the flags are
' APPLIESTO and RELATESTO switches, and the other two mark employee and peer relationship types.
' Each argument is copied only when an expression is bound to it, so unbound ones keep the data
' object's current values.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.RelationshipConfiguration
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipConfigurationAddForm (Assign Values)")>
    Public NotInheritable Class RelationshipConfigurationAddFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData)

        ''' <summary>
        ''' RELATIONSHIP is a plain String, so a bound expression that evaluates to Nothing sets the
        ''' field to Nothing.
        ''' </summary>
        Public Property RELATIONSHIP As InArgument(Of String)
        ''' <summary>
        ''' GENDERCODE uses the form data's own GENDERCODEVALUES enum and, unlike every other
        ''' argument here, is not nullable. A bound expression therefore always writes an enum value
        ''' and never Nothing.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES)
        ''' <summary>
        ''' The APPLIESTO and RELATESTO flags come in matching sets of four: individuals,
        ''' organizations, groups and students. A bound expression that yields Nothing clears a flag
        ''' instead of setting it to False.
        ''' </summary>
        Public Property APPLIESTOINDIVIDUALS As InArgument(Of Boolean?)
        Public Property APPLIESTOORGANIZATIONS As InArgument(Of Boolean?)
        Public Property APPLIESTOGROUPS As InArgument(Of Boolean?)
        Public Property APPLIESTOSTUDENTS As InArgument(Of Boolean?)
        Public Property RELATESTOINDIVIDUALS As InArgument(Of Boolean?)
        Public Property RELATESTOORGANIZATIONS As InArgument(Of Boolean?)
        Public Property RELATESTOGROUPS As InArgument(Of Boolean?)
        Public Property RELATESTOSTUDENTS As InArgument(Of Boolean?)
        Public Property ISEMPLOYEERELATIONSHIP As InArgument(Of Boolean?)
        Public Property ISPEERRELATIONSHIPTYPE As InArgument(Of Boolean?)

        ''' <summary>
        ''' Goes through the twelve arguments in declaration order and copies one only when its
        ''' Expression is set; unbound ones leave fd untouched. For example, binding
        ''' APPLIESTOSTUDENTS and RELATESTOSTUDENTS to True sets just those two flags and keeps the
        ''' other ten fields.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData)
            Dim expr As Activity = RELATIONSHIP.Expression
            If expr IsNot Nothing Then fd.RELATIONSHIP = RELATIONSHIP.Get(context)
            expr = GENDERCODE.Expression
            If expr IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
            expr = APPLIESTOINDIVIDUALS.Expression
            If expr IsNot Nothing Then fd.APPLIESTOINDIVIDUALS = APPLIESTOINDIVIDUALS.Get(context)
            expr = APPLIESTOORGANIZATIONS.Expression
            If expr IsNot Nothing Then fd.APPLIESTOORGANIZATIONS = APPLIESTOORGANIZATIONS.Get(context)
            expr = APPLIESTOGROUPS.Expression
            If expr IsNot Nothing Then fd.APPLIESTOGROUPS = APPLIESTOGROUPS.Get(context)
            expr = APPLIESTOSTUDENTS.Expression
            If expr IsNot Nothing Then fd.APPLIESTOSTUDENTS = APPLIESTOSTUDENTS.Get(context)
            expr = RELATESTOINDIVIDUALS.Expression
            If expr IsNot Nothing Then fd.RELATESTOINDIVIDUALS = RELATESTOINDIVIDUALS.Get(context)
            expr = RELATESTOORGANIZATIONS.Expression
            If expr IsNot Nothing Then fd.RELATESTOORGANIZATIONS = RELATESTOORGANIZATIONS.Get(context)
            expr = RELATESTOGROUPS.Expression
            If expr IsNot Nothing Then fd.RELATESTOGROUPS = RELATESTOGROUPS.Get(context)
            expr = RELATESTOSTUDENTS.Expression
            If expr IsNot Nothing Then fd.RELATESTOSTUDENTS = RELATESTOSTUDENTS.Get(context)
            expr = ISEMPLOYEERELATIONSHIP.Expression
            If expr IsNot Nothing Then fd.ISEMPLOYEERELATIONSHIP = ISEMPLOYEERELATIONSHIP.Get(context)
            expr = ISPEERRELATIONSHIPTYPE.Expression
            If expr IsNot Nothing Then fd.ISPEERRELATIONSHIPTYPE = ISPEERRELATIONSHIPTYPE.Get(context)
        End Sub
    End Class
End Namespace
