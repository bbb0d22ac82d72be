Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchInteraction
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchInteraction
<Designer(GetType(EditFormDesigner))>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionBatchRowEditForm")> _
Public NotInheritable Class InteractionBatchRowEditForm
    Inherits EditForm(Of InteractionBatchRowEditFormData)


    Public Property SEQUENCE As InArgument(Of System.Nullable(Of Int32))
    Public Property INTERACTIONID As InArgument(Of System.Nullable(Of Guid))
    Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of Guid))
    Public Property CUSTOMIDENTIFIER As InArgument(Of String)
    Public Property CONSTITUENTNAME As InArgument(Of String)
    Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property OBJECTIVE As InArgument(Of String)
    Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of Guid))
    Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ACTUALDATE As InArgument(Of System.Nullable(Of Date))
    Public Property STATUSCODE As InArgument(Of InteractionBatchRowEditFormData.STATUSCODEVALUES)
    Public Property COMMENT As InArgument(Of String)
    Public Property EVENTID As InArgument(Of System.Nullable(Of Guid))
    Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of Guid))
    Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of Guid))
    Public Property EXPECTEDSTARTTIME As InArgument(Of HourMinute)
    Public Property EXPECTEDENDTIME As InArgument(Of HourMinute)
    Public Property TIMEZONEENTRYID As InArgument(Of System.Nullable(Of Guid))
    Public Property ACTUALSTARTTIME As InArgument(Of HourMinute)
    Public Property ACTUALENDTIME As InArgument(Of HourMinute)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As InteractionBatchRowEditFormData)
        If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
        If INTERACTIONID.Expression IsNot Nothing Then fd.INTERACTIONID = INTERACTIONID.Get(context)
        If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
        If CONSTITUENTNAME.Expression IsNot Nothing Then fd.CONSTITUENTNAME = CONSTITUENTNAME.Get(context)
        If INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = INTERACTIONTYPECODEID.Get(context)
        If OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = OBJECTIVE.Get(context)
        If FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = FUNDRAISERID.Get(context)
        If EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = EXPECTEDDATE.Get(context)
        If ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = ACTUALDATE.Get(context)
        If STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = STATUSCODE.Get(context)
        If COMMENT.Expression IsNot Nothing Then fd.COMMENT = COMMENT.Get(context)
        If EVENTID.Expression IsNot Nothing Then fd.EVENTID = EVENTID.Get(context)
        If INTERACTIONCATEGORYID.Expression IsNot Nothing Then fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
        If INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
        If EXPECTEDSTARTTIME.Expression IsNot Nothing Then fd.EXPECTEDSTARTTIME = EXPECTEDSTARTTIME.Get(context)
        If EXPECTEDENDTIME.Expression IsNot Nothing Then fd.EXPECTEDENDTIME = EXPECTEDENDTIME.Get(context)
        If TIMEZONEENTRYID.Expression IsNot Nothing Then fd.TIMEZONEENTRYID = TIMEZONEENTRYID.Get(context)
        If ACTUALSTARTTIME.Expression IsNot Nothing Then fd.ACTUALSTARTTIME = ACTUALSTARTTIME.Get(context)
        If ACTUALENDTIME.Expression IsNot Nothing Then fd.ACTUALENDTIME = ACTUALENDTIME.Get(context)
    End Sub
	
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As InteractionBatchRowEditFormData
		Return WebApiClient.EditForms.BatchInteraction.InteractionBatchRowEditForm.LoadData(provider, recordId)
	End Function


    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Interaction Batch Row Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit dataform template for interaction batch records."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Batch Interaction"
        End Get
    End Property

End Class
End Namespace
