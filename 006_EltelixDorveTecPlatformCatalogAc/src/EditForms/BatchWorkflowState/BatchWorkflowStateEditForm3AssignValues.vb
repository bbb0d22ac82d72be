' Overlays bound input argument values onto a form 3 data object it is handed, without any load or
' save. Its six arguments and guarded assignments mirror those of the form 3 edit activity,
' ENFORCETOTALMATCHING included.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState
    ''' <summary>
    ''' The display name ends in (Assign Values) and the assign icon is used. Unlike the edit, load
    ''' and save activities, no designer attribute is set.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
        GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
        "BatchWorkflowStateEditForm3 (Assign Values)")> _
    Public NotInheritable Class BatchWorkflowStateEditForm3AssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of BatchWorkflowStateEditForm3Data)

#Region " Args "

        Public Property NAME As InArgument(Of String)

        Public Property ALLOWCOMMIT As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ENFORCETOTALMATCHING As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ISINITIALSTATE As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ALLOWEDIT As InArgument(Of Global.System.Nullable(Of Boolean))

        ''' <summary>
        ''' This is a nullable byte: Nothing or a number from 0 to 255.
        ''' </summary>
        Public Property OVERDUEIN As InArgument(Of Global.System.Nullable(Of Byte))

#End Region

        ''' <summary>
        ''' Assign Values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStateEditForm3Data)
            ' Each check reads Expression rather than the value, so it tests whether the argument
            ' is bound, not whether its value is Nothing. A bound Nothing still overwrites the
            ' field.
            If (NAME.Expression IsNot Nothing) Then
                fd.NAME = NAME.Get(context)
            End If
            If (ALLOWCOMMIT.Expression IsNot Nothing) Then
                fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
            End If
            ' Example: if only ENFORCETOTALMATCHING is bound to True, fd.ENFORCETOTALMATCHING
            ' becomes True and each other field keeps its prior value.
            If (ENFORCETOTALMATCHING.Expression IsNot Nothing) Then
                fd.ENFORCETOTALMATCHING = ENFORCETOTALMATCHING.Get(context)
            End If
            If (ISINITIALSTATE.Expression IsNot Nothing) Then
                fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
            End If
            If (ALLOWEDIT.Expression IsNot Nothing) Then
                fd.ALLOWEDIT = ALLOWEDIT.Get(context)
            End If
            If (OVERDUEIN.Expression IsNot Nothing) Then
                fd.OVERDUEIN = OVERDUEIN.Get(context)
            End If
        End Sub
    End Class
End Namespace
