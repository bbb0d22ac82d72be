' Wraps only the load step of the inbox assignment edit form as a workflow activity. It is typed
' on the same form data class as the edit form and save activities. With no input arguments, its
' one piece of logic is fetching the record for the given id through the web API client.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInboxAssignment
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.WorkflowInboxAssignment
    ''' <summary>
    ''' Uses EditFormLoadDesigner and the edit data form template image, which sets it apart in the
    ''' toolbox from the save-and-new image of the save and edit form activities.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "WorkflowInboxAssignmentEditForm (Load)"), Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class WorkflowInboxAssignmentEditFormLoad
        Inherits EditFormLoad(Of WorkflowInboxAssignmentEditFormData)
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WorkflowInboxAssignmentEditFormData
            ' Global keeps this lookup from landing on the edit form activity of the same name
            ' declared in this namespace.
            Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInboxAssignment.WorkflowInboxAssignmentEditForm.LoadData(provider, recordId)
        End Function
        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Workflow Inbox Assignment Edit Form"
            End Get
        End Property
        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Used for editing the given Workflow Inbox Assignment"
            End Get
        End Property
        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Workflow Inbox Assignment"
            End Get
        End Property
    End Class
End Namespace
