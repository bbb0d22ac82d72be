' Defines a workflow activity for the interaction add form, whose context record type is
' Constituent. ExecuteDataFormLoad fetches an InteractionAddFormData object through the web
' service provider for a context record ID. AssignValuesToFormData overwrites fields of that
' object with the values of whichever input arguments are bound. The fixed catalog spec strings
' describe the form, and the generic AddForm base class decides when the load and assign steps run
' and what happens to the result.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Interaction

''' <summary>
''' The Designer attribute chooses the AddFormDesigner editor, and ActivityToolboxInfo names the
''' embedded toolbox icon and the label shown for the activity.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.DocumentationRules", "SA1600")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "InteractionAddForm")> _
Public NotInheritable Class InteractionAddForm
    Inherits AddForm(Of WebApiClient.AddForms.Interaction.InteractionAddFormData)

    ''' <summary>
    ''' Each InArgument mirrors the field of the same name and type on InteractionAddFormData, so
    ''' one Get result can be stored straight into the field.
    ''' </summary>
    Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property OBJECTIVE As InArgument(Of String)
    Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ACTUALDATE As InArgument(Of System.Nullable(Of Date))
    Public Property STATUSCODE As InArgument(Of WebApiClient.AddForms.Interaction.InteractionAddFormData.STATUSCODEVALUES)
    Public Property COMMENT As InArgument(Of String)

    ''' <summary>
    ''' sets fd fields from the current values of activity arguments
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.AddForms.Interaction.InteractionAddFormData)
        ' An argument left without an expression leaves its field as loaded, but a bound
        ' expression that yields Nothing still overwrites it. Binding only OBJECTIVE and COMMENT
        ' therefore changes exactly those two fields.
        If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
        If Me.OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
        If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
        If Me.EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
        If Me.ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
        If Me.STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = Me.STATUSCODE.Get(context)
        If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
    End Sub

    ''' <summary>
    ''' Gets the data form data object to be loaded for this activity.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.Interaction.InteractionAddFormData
        ' contextRecordId is passed through unchanged to the client's LoadData, with no check for
        ' empty or Nothing here, and the loaded object is returned as is.
        Dim fd As WebApiClient.AddForms.Interaction.InteractionAddFormData = WebApiClient.AddForms.Interaction.InteractionAddForm.LoadData(provider, contextRecordId)
        Return fd
    End Function

    ''' <summary>
    ''' return 'Interaction Add Form'
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Interaction Add Form"
        End Get
    End Property

    ''' <summary>
    ''' return 'Add dataform for interaction records.'
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add dataform for interaction records."
        End Get
    End Property

    ''' <summary>
    ''' return Record Type 'Interaction'
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Interaction"
        End Get
    End Property

    ''' <summary>
    ''' return 'Constituent'
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
