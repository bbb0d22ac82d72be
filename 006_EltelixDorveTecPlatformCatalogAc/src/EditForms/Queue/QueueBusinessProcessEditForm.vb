Imports System
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Queue

Namespace EditForms.Queue

    ''' <summary>
    ''' The Save, Load, Assign Values and combined edit form activities for this form all return the
    ''' same name, description and record type. Change them together so the toolbox shows them as
    ''' one form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "QueueBusinessProcessEditForm (Save)")>
    Public NotInheritable Class QueueBusinessProcessEditFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of QueueBusinessProcessEditFormData)

        '''<Summary>
        ''' Returns the name of the activity.  This is the name of the activity that will appear in
        ''' the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Queue Business Process Edit Form"
            End Get
        End Property

        '<Summary>
        ''' Returns a description of the activity.
        ''' The description with be shown in the properties window when the activity is selected and when hovering over the activity in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits a queue business process"
            End Get
        End Property

        '<Summary>
        ''' Determines the high level grouping of the dependencies of act spec.
        ''' The record type is displayed in the properties window in the Catalog when the activity is selected.
        ''' Common values should be derived from other existing act specs to promote grouping of record types.
        ''' Examples: Event, Individual, Constituent, Gift
        ''' </Summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Queue"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "QueueBusinessProcessEditForm (Load)")>
    Public NotInheritable Class QueueBusinessProcessEditFormLoad
        Inherits EditFormLoad(Of QueueBusinessProcessEditFormData)

        ''' <summary>
        ''' The client's result is returned unchanged. LoadData alone decides how an empty or
        ''' unknown recordId is handled.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As QueueBusinessProcessEditFormData
            ' This is fully qualified because QueueBusinessProcessEditForm in this namespace is
            ' the activity class below. A short name would bind to that class instead of the web
            ' API client.
            Dim fd As QueueBusinessProcessEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Queue.QueueBusinessProcessEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        '''<Summary>
        ''' Returns the name of the activity.  This is the name of the activity
        ''' that will appear in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Queue Business Process Edit Form"
            End Get
        End Property

        '<Summary>
        ''' Returns a description of the activity.
        ''' The description with be shown in the properties window when the activity is selected and when hovering over the activity in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits a queue business process"
            End Get
        End Property

        '<Summary>
        ''' Determines the high level grouping of the dependencies of act spec.
        ''' The record type is displayed in the properties window in the Catalog when the activity is selected.
        ''' Common values should be derived from other existing act specs to promote grouping of record types.
        ''' Examples: Event, Individual, Constituent, Gift
        ''' </Summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Queue"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Only AssignValuesToFormData is overridden. Unlike the edit form below, this activity has no
    ''' load step of its own.
    ''' </summary>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "QueueBusinessProcessEditForm (Assign Values)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class QueueBusinessProcessEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of QueueBusinessProcessEditFormData)

        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        ''' <summary>
        ''' SITEID is nullable, so an expression that yields Nothing clears the site on fd. Leaving
        ''' SITEID unbound keeps the value fd already holds.
        ''' </summary>
        Public Property SITEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Each field is written only when its argument has an expression. Unbound arguments leave
        ''' fd untouched, so one field can be changed without restating the others.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As QueueBusinessProcessEditFormData)
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If SITEID.Expression IsNot Nothing Then fd.SITEID = SITEID.Get(context)
        End Sub

    End Class

    ''' <inheritdoc />
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "QueueBusinessProcessEditForm")>
    Public NotInheritable Class QueueBusinessProcessEditForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of QueueBusinessProcessEditFormData)

        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SITEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' This duplicates the Assign Values activity above, so a new form field must be added to
        ''' both.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As QueueBusinessProcessEditFormData)
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If SITEID.Expression IsNot Nothing Then fd.SITEID = SITEID.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As QueueBusinessProcessEditFormData
            ' The Global path is needed because the unqualified name is this very class.
            Dim fd As QueueBusinessProcessEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Queue.QueueBusinessProcessEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        ''' <inheritdoc />
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Queue Business Process Edit Form"
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits a queue business process"
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Queue"
            End Get
        End Property

    End Class

End Namespace
