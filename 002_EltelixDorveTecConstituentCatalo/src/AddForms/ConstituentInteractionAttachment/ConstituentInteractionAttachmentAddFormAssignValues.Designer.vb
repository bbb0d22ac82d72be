Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment

Namespace AddForms.ConstituentInteractionAttachment
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionAttachmentAddForm (Assign Values)")> _
Public NotInheritable Class ConstituentInteractionAttachmentAddFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentInteractionAttachmentAddFormData)

    '''<summary>
    '''The title
    '''</summary>
    Public Property [TITLE] As InArgument(Of String)

    '''<summary>
    '''The date and time the attachment was entered.
    '''</summary>
    Public Property [DATEENTERED] As InArgument(Of Global.System.Nullable(Of Date))

    '''<summary>
    '''The ID of the constituent who authored the attachment
    '''</summary>
    Public Property [AUTHORID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    '''<summary>
    '''The file to attach
    '''</summary>
    Public Property [FILE] As InArgument(Of Byte())

    '''<summary>
    '''The file name to attach
    '''</summary>
    Public Property [FILENAME] As InArgument(Of String)

    '''<summary>
    '''The ID of the attachment type code
    '''</summary>
    Public Property [ATTACHMENTTYPECODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInteractionAttachmentAddFormData)

        If Not Me.TITLE.Expression Is Nothing Then
            fd.TITLE = Me.TITLE.Get(context)
        End If

        If Not Me.DATEENTERED.Expression Is Nothing Then
            fd.DATEENTERED = Me.DATEENTERED.Get(context)
        End If

        If Not Me.AUTHORID.Expression Is Nothing Then
            fd.AUTHORID = Me.AUTHORID.Get(context)
        End If

        If Not Me.FILE.Expression Is Nothing Then
            fd.FILE = Me.FILE.Get(context)
        End If

        If Not Me.FILENAME.Expression Is Nothing Then
            fd.FILENAME = Me.FILENAME.Get(context)
        End If

        If Not Me.ATTACHMENTTYPECODEID.Expression Is Nothing Then
            fd.ATTACHMENTTYPECODEID = Me.ATTACHMENTTYPECODEID.Get(context)
        End If

    End Sub

End Class
End Namespace
