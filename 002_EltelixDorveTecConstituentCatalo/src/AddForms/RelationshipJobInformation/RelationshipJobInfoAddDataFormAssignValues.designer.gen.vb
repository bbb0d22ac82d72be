' Workflow activity that copies workflow values into a RelationshipJobInfoAddDataFormData
' instance, one input argument per form field. The base FormDataAssignValues supplies the form
' data object and the activity context to AssignValuesToFormData. Each field is written only when
' its argument has an expression bound. This leaves the existing values in the form data untouched
' for every field the workflow does not bind, so a workflow can change only selected fields.
Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.RelationshipJobInformation

    ''' <summary>
    ''' A workflow activity that assigns values to the Relationship Job Info Add Data Form
    ''' data form type.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipJobInfoAddDataForm (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipJobInfoAddDataFormAssignValues
        Inherits FormDataAssignValues(Of RelationshipJobInfoAddDataFormData)


        ''' <summary>
        ''' Each argument is optional, and leaving one unbound leaves its matching field alone.
        ''' Because the types are nullable, an argument can be bound to an expression that yields
        ''' Nothing, and that Nothing is assigned to the field.
        ''' </summary>
        Public Property RELATIONSHIPID() As InArgument(Of Nullable(Of Guid))
        Public Property JOBTITLE() As InArgument(Of String)
        Public Property CAREERLEVELCODEID() As InArgument(Of Nullable(Of Guid))
        Public Property JOBCATEGORYCODEID() As InArgument(Of Nullable(Of Guid))
        Public Property STARTDATE() As InArgument(Of Nullable(Of Date))
        Public Property ENDDATE() As InArgument(Of Nullable(Of Date))
        Public Property JOBDEPARTMENT() As InArgument(Of String)
        Public Property JOBDIVISION() As InArgument(Of String)
        Public Property JOBSCHEDULECODEID() As InArgument(Of Nullable(Of Guid))
        Public Property JOBRESPONSIBILITY() As InArgument(Of String)
        Public Property ISPRIVATERECORD() As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Fills fd from the bound arguments. Get(context) evaluates each argument's expression in
        ''' the current activity context. The assignments do not depend on each other, so their
        ''' order carries no meaning.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData)

            ' The code tests Expression rather than the evaluated value so that "not bound"
            ' differs from "bound to Nothing". For example, ENDDATE bound to an expression that
            ' yields Nothing sets fd.ENDDATE to Nothing, while ENDDATE left unbound keeps whatever
            ' fd.ENDDATE already held.
            If RELATIONSHIPID.Expression IsNot Nothing Then fd.RELATIONSHIPID = RELATIONSHIPID.Get(context)
            If JOBTITLE.Expression IsNot Nothing Then fd.JOBTITLE = JOBTITLE.Get(context)
            If CAREERLEVELCODEID.Expression IsNot Nothing Then fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
            If JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
            If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
            If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
            If JOBDEPARTMENT.Expression IsNot Nothing Then fd.JOBDEPARTMENT = JOBDEPARTMENT.Get(context)
            If JOBDIVISION.Expression IsNot Nothing Then fd.JOBDIVISION = JOBDIVISION.Get(context)
            If JOBSCHEDULECODEID.Expression IsNot Nothing Then fd.JOBSCHEDULECODEID = JOBSCHEDULECODEID.Get(context)
            If JOBRESPONSIBILITY.Expression IsNot Nothing Then fd.JOBRESPONSIBILITY = JOBRESPONSIBILITY.Get(context)
            If ISPRIVATERECORD.Expression IsNot Nothing Then fd.ISPRIVATERECORD = ISPRIVATERECORD.Get(context)
        End Sub

    End Class

End Namespace
