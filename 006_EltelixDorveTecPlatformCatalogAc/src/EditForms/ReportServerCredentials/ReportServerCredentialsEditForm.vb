Imports System
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportServerCredentials

Namespace EditForms.ReportServerCredentials

    ''' <summary>
    ''' The record type here is "ReportServerCredentials" with no spaces, unlike the other forms.
    ''' Grouping uses this exact text, so all four activities must keep the same spelling.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportServerCredentialsEditForm (Save)")>
    Public NotInheritable Class ReportServerCredentialsEditFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ReportServerCredentialsEditFormData)

        '''<Summary>
        ''' Returns the name of the activity.  This is the name of the activity that will appear in
        ''' the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This title must stay identical across the Save, Load and edit form activities so
                ' they are listed as one form.
                Return "Report server credentials edit form"
            End Get
        End Property

        '<Summary>
        ''' Returns a description of the activity.
        ''' The description with be shown in the properties window when the activity is selected and when hovering over the activity in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit the report server credentials"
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
                Return "ReportServerCredentials"
            End Get
        End Property
    End Class

    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ReportServerCredentialsEditForm (Load)")>
    Public NotInheritable Class ReportServerCredentialsEditFormLoad
        Inherits EditFormLoad(Of ReportServerCredentialsEditFormData)

        ''' <summary>
        ''' The client's result is returned unchanged, and no field is filtered or altered here.
        ''' LoadData alone decides how an empty or unknown recordId is handled.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportServerCredentialsEditFormData
            ' This is fully qualified because ReportServerCredentialsEditForm in this namespace is
            ' the activity class below. A short name would bind to that class instead of the web
            ' API client.
            Dim fd As ReportServerCredentialsEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportServerCredentials.ReportServerCredentialsEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        '''<Summary>
        ''' Returns the name of the activity.  This is the name of the activity
        ''' that will appear in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report server credentials edit form"
            End Get
        End Property

        '<Summary>
        ''' Returns a description of the activity.
        ''' The description with be shown in the properties window when the activity is selected and when hovering over the activity in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit the report server credentials"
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
                Return "ReportServerCredentials"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Only AssignValuesToFormData is overridden. Unlike the edit form below, this activity has no
    ''' load step of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportServerCredentialsEditForm (Assign Values)")>
    Public NotInheritable Class ReportServerCredentialsEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ReportServerCredentialsEditFormData)

        Public Property USERNAME As InArgument(Of String)
        ''' <summary>
        ''' An unbound PASSWORD keeps whatever password fd holds. Binding an expression that yields
        ''' an empty string replaces the password with the empty string rather than skipping it.
        ''' </summary>
        Public Property PASSWORD As InArgument(Of String)

        ''' <summary>
        ''' USERNAME and PASSWORD are set independently, so a workflow may change one and keep the
        ''' other.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportServerCredentialsEditFormData)
            If USERNAME.Expression IsNot Nothing Then fd.USERNAME = USERNAME.Get(context)
            If PASSWORD.Expression IsNot Nothing Then fd.PASSWORD = PASSWORD.Get(context)
        End Sub

    End Class

    ''' <inheritdoc />
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportServerCredentialsEditForm")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ReportServerCredentialsEditForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ReportServerCredentialsEditFormData)

        Public Property USERNAME As InArgument(Of String)
        Public Property PASSWORD As InArgument(Of String)

        ''' <summary>
        ''' This mirrors the Assign Values body above, so both must list the same fields.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportServerCredentialsEditFormData)
            If USERNAME.Expression IsNot Nothing Then fd.USERNAME = USERNAME.Get(context)
            If PASSWORD.Expression IsNot Nothing Then fd.PASSWORD = PASSWORD.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ReportServerCredentialsEditFormData
            ' The Global path is needed because the unqualified name is this very class.
            Dim fd As ReportServerCredentialsEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportServerCredentials.ReportServerCredentialsEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        ''' <inheritdoc />
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report server credentials edit form"
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit the report server credentials"
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "ReportServerCredentials"
            End Get
        End Property

    End Class

End Namespace
