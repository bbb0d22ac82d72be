' Defines two workflow activities for the record operation workflow trigger edit form, both typed
' on the same form data class. The assign-values activity only copies the WORKFLOWID and
' RECORDOPERATIONID arguments into form data. The edit form activity does the same copy and can
' also load the record through the web API client. Both use the same fields, order and test, so a
' change to one mapping should be made in the other too.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.RecordOperationWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.RecordOperationWorkflowTrigger

    ''' <summary>
    ''' The toolbox entry uses the assign image and an "(Assign Values)" label, which keeps it apart
    ''' from the edit form entry below, whose image is save-and-new.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RecordOperationWorkflowTriggerEditDataForm (Assign Values)")>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class RecordOperationWorkflowTriggerEditDataFormAssignValues
        Inherits FormDataAssignValues(Of RecordOperationWorkflowTriggerEditDataFormData)
        Public Property WORKFLOWID as InArgument(Of Guid?)
        Public Property RECORDOPERATIONID as InArgument(Of Guid?)
        ''' <summary>
        ''' Each nullable Guid is written only when its argument has an expression. For example,
        ''' binding only WORKFLOWID sets that field and leaves RECORDOPERATIONID in fd untouched
        ''' rather than cleared.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RecordOperationWorkflowTriggerEditDataFormData)
            If Me.WORKFLOWID.Expression IsNot Nothing Then
                fd.WORKFLOWID = WORKFLOWID.Get(context)
            End If
            If Me.RECORDOPERATIONID.Expression IsNot Nothing Then
                fd.RECORDOPERATIONID = RECORDOPERATIONID.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The Designer attribute ties this activity to EditFormDesigner, while the assign-values class
    ''' above names no designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RecordOperationWorkflowTriggerEditDataForm"), Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class RecordOperationWorkflowTriggerEditDataForm
        Inherits EditForm(Of RecordOperationWorkflowTriggerEditDataFormData)
        Public Property WORKFLOWID As InArgument(Of Guid?)
        Public Property RECORDOPERATIONID As InArgument(Of Guid?)
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RecordOperationWorkflowTriggerEditDataFormData)
            If Me.WORKFLOWID.Expression IsNot Nothing Then
                fd.WORKFLOWID = WORKFLOWID.Get(context)
            End If
            If Me.RECORDOPERATIONID.Expression IsNot Nothing Then
                fd.RECORDOPERATIONID = RECORDOPERATIONID.Get(context)
            End If
        End Sub
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RecordOperationWorkflowTriggerEditDataFormData
            ' Qualified from Global because this activity shares its name with the web API client
            ' class; recordId is passed on as the same string.
            Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerEditDataForm.LoadData(provider, recordId)
        End Function
        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Record Operation Workflow Trigger Edit Data Form"
            End Get
        End Property
        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Used to define a work flow trigger based on a record operation"
            End Get
        End Property
        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Record Operation Workflow Trigger"
            End Get
        End Property
    End Class
End Namespace
