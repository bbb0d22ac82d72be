' A workflow activity that writes values onto an existing group-to-group relationship form data
' object, without loading or saving anything itself. Its eleven input arguments and their copy
' logic match the edit form activity field for field. It can therefore change selected fields
' between separate load and save steps. Any field whose argument has no expression is left as it
' was.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToGroupEditForm (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToGroupEditFormAssignValues
    Inherits FormDataAssignValues(Of RelationshipGroupToGroupEditFormData)

    ''' <summary>
    ''' Nullable arguments let a bound expression clear a field by yielding Nothing.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    Public Property STARTDATE As InArgument(Of Date?)
    Public Property ENDDATE As InArgument(Of Date?)
    Public Property COMMENTS As InArgument(Of String)
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    ''' <summary>
    ''' PRIMARYSOFTCREDITMATCHFACTOR and its reciprocal counterpart are plain Decimal arguments.
    ''' Once bound, they cannot pass Nothing and always overwrite the stored factor.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Each assignment is independent, so the fixed order has no effect on the result. For example,
    ''' binding only COMMENTS to "Updated" sets fd.COMMENTS and leaves STARTDATE, ENDDATE and every
    ''' other field as it already was in fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipGroupToGroupEditFormData)
        If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
        If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
        If Me.COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
        If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
        If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)

    End Sub

End Class
End Namespace
