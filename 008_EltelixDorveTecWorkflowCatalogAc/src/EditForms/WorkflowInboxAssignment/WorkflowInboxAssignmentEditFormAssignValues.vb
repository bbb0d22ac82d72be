' Fills the inbox assignment form data from up to four input arguments without loading or saving
' anything. It matches the copy done by the full edit form activity for this record type.
Option Explicit On
Option Strict On
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInboxAssignment


Namespace EditForms.WorkflowInboxAssignment
    ''' <summary>
    ''' The toolbox label is "(Assign Values)" over the assign image, and no Designer attribute is
    ''' given here.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInboxAssignmentEditForm (Assign Values)")>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class WorkflowInboxAssignmentEditFormAssignValues
        Inherits FormDataAssignValues(Of WorkflowInboxAssignmentEditFormData)
        Public Property WORKFLOWINBOXID As InArgument(Of Guid?)
        Public Property ASSIGNMENTTYPECODE As InArgument(Of WorkflowInboxAssignmentEditFormData.ASSIGNMENTTYPECODEVALUES)
        Public Property APPUSERID As InArgument(Of Guid?)
        Public Property SYSTEMROLEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Each field is written only when its argument has an expression. For example, binding
        ''' only SYSTEMROLEID changes that field and leaves WORKFLOWINBOXID, ASSIGNMENTTYPECODE and
        ''' APPUSERID as fd already had them.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WorkflowInboxAssignmentEditFormData)
            If Me.WORKFLOWINBOXID.Expression IsNot Nothing Then
                fd.WORKFLOWINBOXID = WORKFLOWINBOXID.Get(context)
            End If
            If Me.ASSIGNMENTTYPECODE.Expression IsNot Nothing Then
                fd.ASSIGNMENTTYPECODE = ASSIGNMENTTYPECODE.Get(context)
            End If
            If Me.APPUSERID.Expression IsNot Nothing Then
                fd.APPUSERID = APPUSERID.Get(context)
            End If
            If Me.SYSTEMROLEID.Expression IsNot Nothing Then
                fd.SYSTEMROLEID = SYSTEMROLEID.Get(context)
            End If
        End Sub
    End Class
End Namespace
