' Workflow activity for the constituent interaction attachment add form: it exposes six workflow
' input arguments, one per form field, and fills a ConstituentInteractionAttachmentAddFormData
' from them. ExecuteDataFormLoad gets the form data through the web API client's LoadData for a
' context record ID. AssignValuesToFormData copies onto a form data object only the arguments that
' are bound in the workflow, so unbound fields keep whatever that object already holds. The
' read-only catalog properties return fixed text naming the form, its record type and its context
' record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInteractionAttachment
''' <summary>
''' The toolbox attribute gives the activity its icon and display name, and AddFormDesigner supplies
''' its designer surface.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttachmentAddForm")> _
<Designer(GetType(AddFormDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionAttachmentAddForm
    Inherits AddForm(Of ConstituentInteractionAttachmentAddFormData)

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

    ''' <summary>
    ''' Each block tests Expression rather than the value, so an argument left unbound skips the
    ''' assignment, while a bound argument whose expression yields Nothing still clears the field;
    ''' for example, binding only TITLE and FILENAME changes just those two fields of fd.
    ''' </summary>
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

    ''' <summary>
    ''' Delegates the whole load to the web API client's LoadData; the workflow context is not used
    ''' here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As CodeActivityContext, _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal contextRecordId As String) As ConstituentInteractionAttachmentAddFormData

        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentAddForm.LoadData(provider, contextRecordId)

    End Function

    ''' <summary>
    ''' These four strings are the same as those of ConstituentInteractionAttachmentAddFormLoad.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Interaction Attachment Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add an constituent interaction attachment."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Interaction Attachment"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent Interaction"
        End Get
    End Property

End Class
End Namespace
