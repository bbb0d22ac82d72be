' Exposes the workflow inbox assignment edit form as a workflow activity that can fill form data
' from four input arguments and load an existing record. AssignValuesToFormData copies the inbox
' id, assignment type code, application user id and system role id, each only when its argument
' has an expression. ExecuteDataFormLoad fetches the record through the web API client's LoadData.
' The separate assign-values activity for this form repeats the same four-field copy.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInboxAssignment
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.WorkflowInboxAssignment
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInboxAssignmentEditForm"), Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class WorkflowInboxAssignmentEditForm
        Inherits EditForm(Of WorkflowInboxAssignmentEditFormData)
        Public Property WORKFLOWINBOXID As InArgument(Of Guid?)
        ''' <summary>
        ''' Typed on the nested ASSIGNMENTTYPECODEVALUES enum of the form data class, so, unlike the
        ''' three Guid? arguments, this value has no null state of its own.
        ''' </summary>
        Public Property ASSIGNMENTTYPECODE As InArgument(Of WorkflowInboxAssignmentEditFormData.ASSIGNMENTTYPECODEVALUES)
        Public Property APPUSERID As InArgument(Of Guid?)
        Public Property SYSTEMROLEID As InArgument(Of Guid?)
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WorkflowInboxAssignmentEditFormData)
            If Me.WORKFLOWINBOXID.Expression IsNot Nothing Then
                fd.WORKFLOWINBOXID = WORKFLOWINBOXID.Get(context)
            End If
            If Me.ASSIGNMENTTYPECODE.Expression IsNot Nothing Then
                fd.ASSIGNMENTTYPECODE = ASSIGNMENTTYPECODE.Get(context)
            End If
            ' APPUSERID and SYSTEMROLEID are tested separately, so either, both or neither can be
            ' written in one run.
            If Me.APPUSERID.Expression IsNot Nothing Then
                fd.APPUSERID = APPUSERID.Get(context)
            End If
            If Me.SYSTEMROLEID.Expression IsNot Nothing Then
                fd.SYSTEMROLEID = SYSTEMROLEID.Get(context)
            End If
        End Sub
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WorkflowInboxAssignmentEditFormData
            ' The Global path keeps the name from resolving to this class, which shares its name
            ' with the web API client type that owns LoadData.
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
