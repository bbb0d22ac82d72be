' Provides a standalone workflow activity that writes bound arguments onto an existing
' RelationshipJobInfoEditDataFormData without loading or saving anything itself. Its ten arguments
' and assignment rules match those in RelationshipJobInfoEditDataForm, so keep the two in step
' when a field is added or renamed.
#Region "Namespaces"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation
#End Region

Namespace EditForms.RelationshipJobInformation
''' <summary>
''' The toolbox attribute gives this activity the assign icon and a label ending in (Assign Values).
''' This separates it in the toolbox from the edit form activity for the same data type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipJobInfoEditDataForm (Assign Values)")> _
Public NotInheritable Class RelationshipJobInfoEditDataFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData)
        
''' <summary>
''' An argument with no expression is skipped during assignment, so leaving it unbound keeps the
''' field's current value.
''' </summary>
Property JOBTITLE As System.Activities.InArgument(Of String)
Property CAREERLEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
Property JOBCATEGORYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
Property JOBDEPARTMENT As System.Activities.InArgument(Of String)
Property JOBDIVISION As System.Activities.InArgument(Of String)
Property JOBSCHEDULECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
Property JOBRESPONSIBILITY As System.Activities.InArgument(Of String)
Property ISPRIVATERECORD As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Changes fd in place. A bound argument whose expression yields Nothing overwrites the
        ''' field with Nothing. For example, binding JOBDEPARTMENT to Nothing clears the department,
        ''' while leaving it unbound keeps it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData)
If Me.JOBTITLE.Expression IsNot Nothing Then fd.JOBTITLE = Me.JOBTITLE.Get(context)
If Me.CAREERLEVELCODEID.Expression IsNot Nothing Then fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
If Me.JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
If Me.JOBDEPARTMENT.Expression IsNot Nothing Then fd.JOBDEPARTMENT = Me.JOBDEPARTMENT.Get(context)
If Me.JOBDIVISION.Expression IsNot Nothing Then fd.JOBDIVISION = Me.JOBDIVISION.Get(context)
If Me.JOBSCHEDULECODEID.Expression IsNot Nothing Then fd.JOBSCHEDULECODEID = Me.JOBSCHEDULECODEID.Get(context)
If Me.JOBRESPONSIBILITY.Expression IsNot Nothing Then fd.JOBRESPONSIBILITY = Me.JOBRESPONSIBILITY.Get(context)
' Each check is independent, so the order of these lines has no effect on the result.
If Me.ISPRIVATERECORD.Expression IsNot Nothing Then fd.ISPRIVATERECORD = Me.ISPRIVATERECORD.Get(context)
End Sub
End Class
End Namespace
