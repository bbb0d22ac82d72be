' Wraps the relationship job information edit form as a workflow activity whose ten input
' arguments match fields of RelationshipJobInfoEditDataFormData. ExecuteDataFormLoad fetches the
' existing record through the web API client. AssignValuesToFormData writes only the bound
' arguments onto a form data object, so unbound fields keep whatever that object already held. The
' three CatalogSpec properties return fixed text.
#Region "Namespaces"

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation
#End Region

Namespace EditForms.RelationshipJobInformation
''' <summary>
''' The toolbox attribute names an embedded image resource and the display label for this activity,
''' and the Designer attribute selects EditFormDesigner for design-time editing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipJobInfoEditDataForm")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
Public NotInheritable Class RelationshipJobInfoEditDataForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData)
        
''' <summary>
''' Binding each argument is optional; AssignValuesToFormData treats a property with no expression
''' as "leave this field alone", not as a request to clear it.
''' </summary>
Property JOBTITLE As System.Activities.InArgument(Of String)
''' <summary>
''' The code ID arguments are Nullable(Of Guid), so a bound expression can yield Nothing on purpose
''' to clear the reference.
''' </summary>
Property CAREERLEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
Property JOBCATEGORYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
Property JOBDEPARTMENT As System.Activities.InArgument(Of String)
Property JOBDIVISION As System.Activities.InArgument(Of String)
Property JOBSCHEDULECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
Property JOBRESPONSIBILITY As System.Activities.InArgument(Of String)
''' <summary>
''' Nullable(Of Boolean): a bound Nothing is copied as Nothing, which is distinct from False.
''' </summary>
Property ISPRIVATERECORD As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Evaluates each bound argument in the current activity context and copies it onto fd in
        ''' place; nothing is returned. Example: with only JOBTITLE and ENDDATE bound, exactly those
        ''' two fields change and the other eight keep their loaded values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData)
If Me.JOBTITLE.Expression IsNot Nothing Then fd.JOBTITLE = Me.JOBTITLE.Get(context)
If Me.CAREERLEVELCODEID.Expression IsNot Nothing Then fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
If Me.JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
' STARTDATE and ENDDATE are copied independently, with no check that the start comes before the
' end.
If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
If Me.JOBDEPARTMENT.Expression IsNot Nothing Then fd.JOBDEPARTMENT = Me.JOBDEPARTMENT.Get(context)
If Me.JOBDIVISION.Expression IsNot Nothing Then fd.JOBDIVISION = Me.JOBDIVISION.Get(context)
If Me.JOBSCHEDULECODEID.Expression IsNot Nothing Then fd.JOBSCHEDULECODEID = Me.JOBSCHEDULECODEID.Get(context)
If Me.JOBRESPONSIBILITY.Expression IsNot Nothing Then fd.JOBRESPONSIBILITY = Me.JOBRESPONSIBILITY.Get(context)
If Me.ISPRIVATERECORD.Expression IsNot Nothing Then fd.ISPRIVATERECORD = Me.ISPRIVATERECORD.Get(context)
End Sub

    ''' <summary>
    ''' Ignores context and passes provider and recordId straight to the client's static LoadData,
    ''' returning its form data unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataFormData
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipJobInformation.RelationshipJobInfoEditDataForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Constant catalog metadata: each getter returns a literal that does not depend on the loaded
    ''' record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Job Info Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to edit relationship job information."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship Job Information"
        End Get
    End Property
End Class
End Namespace
