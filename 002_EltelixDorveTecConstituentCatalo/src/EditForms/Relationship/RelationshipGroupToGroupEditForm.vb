' Defines a workflow activity for editing a group-to-group relationship record. It fetches the
' record's current form data through the web service provider by record ID. It then overlays the
' values the workflow author bound to its input arguments. ExecuteDataFormLoad produces the form
' data object, and AssignValuesToFormData writes onto that object. Each field therefore keeps its
' loaded value unless its argument has an expression.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToGroupEditForm")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
Public NotInheritable Class RelationshipGroupToGroupEditForm
    Inherits EditForm(Of RelationshipGroupToGroupEditFormData)

    ''' <summary>
    ''' Each of these eleven input arguments mirrors the form data field of the same name. An
    ''' argument is applied only when the designer has given it an expression, so leaving one
    ''' unbound keeps the loaded value.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    Public Property STARTDATE As InArgument(Of Date?)
    Public Property ENDDATE As InArgument(Of Date?)
    Public Property COMMENTS As InArgument(Of String)
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    ''' <summary>
    ''' The two match factor arguments are plain Decimal, unlike the other value fields. A bound
    ''' expression therefore always writes a number, and zero is written as zero rather than left
    ''' alone.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipGroupToGroupEditFormData)
        ' Testing Expression rather than the evaluated value separates unbound from
        ' bound-to-Nothing. For example, if only ENDDATE is bound to an expression yielding
        ' Nothing, fd.ENDDATE is cleared and the other ten fields keep what was loaded.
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

    ''' <summary>
    ''' Passes the provider and record ID straight to the client LoadData and returns its result
    ''' untouched. The activity context is not read, and any exception LoadData raises passes
    ''' through.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipGroupToGroupEditFormData
        Dim data As RelationshipGroupToGroupEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditForm.LoadData(provider, recordId)

        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Group to Group Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used for editing a constituent group to constituent group relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship"
        End Get
    End Property


End Class
End Namespace
