' Exposes the individual display name format edit form as workflow activities: one that only loads
' the form data through the web API client, one that only copies a workflow-bound name format
' function ID onto that data, and one that does both. Loading calls LoadData with the service
' provider alone, so the record ID passed in plays no part in what comes back. Every activity here
' that reports catalog details gives the same name, description and record type, so all of them
' describe one catalog form in the same words.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel

Namespace EditForms.TopLevel

    ''' <summary>
    ''' Load-only activity; the toolbox attribute gives it its icon and label, and
    ''' EditFormLoadDesigner is the designer attached to it.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "IndividualDisplayNameFormatEditDataForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class IndividualDisplayNameFormatEditDataFormLoad
        Inherits EditFormLoad(Of IndividualDisplayNameFormatEditDataFormData)

        ''' <summary>
        ''' Neither context nor recordId reaches the web call, so every call with the same provider
        ''' asks for the same form data whatever record ID is passed.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As IndividualDisplayNameFormatEditDataFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.IndividualDisplayNameFormatEditDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Display Name Format Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Manage the system format for displaying individual names."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign-only activity: it loads nothing itself and sets at most one field on the form data it
    ''' is given.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "IndividualDisplayNameFormatEditDataForm (Assign Values)")> _
    Public NotInheritable Class IndividualDisplayNameFormatEditDataFormAssignValues
        Inherits FormDataAssignValues(Of IndividualDisplayNameFormatEditDataFormData)

        ''' <summary>
        ''' Nullable Guid, so a bound expression can hand Nothing through to the form data's name
        ''' format function ID.
        ''' </summary>
        Public Property NAMEFORMATFUNCTIONID As InArgument(Of Guid?)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As IndividualDisplayNameFormatEditDataFormData)

            ' The check is on Expression, not on the value. For example, an argument left unbound
            ' keeps whatever ID fd already held, while one bound to an expression that yields
            ' Nothing sets the field to Nothing.
            If NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.NAMEFORMATFUNCTIONID = NAMEFORMATFUNCTIONID.Get(context)

        End Sub

    End Class



    ''' <summary>
    ''' Combined activity that overrides both the assign hook and the load hook, so one activity
    ''' carries the work of the two classes above.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "IndividualDisplayNameFormatEditDataForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class IndividualDisplayNameFormatEditDataForm
        Inherits EditForm(Of IndividualDisplayNameFormatEditDataFormData)

        Public Property NAMEFORMATFUNCTIONID As InArgument(Of Guid?)


        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As IndividualDisplayNameFormatEditDataFormData)

            ' Same rule as the assign-only activity: only a bound argument overwrites fd's ID.
            If NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.NAMEFORMATFUNCTIONID = NAMEFORMATFUNCTIONID.Get(context)

        End Sub

        ''' <summary>
        ''' Identical call to the load-only activity, so both yield the same data for the same
        ''' provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As IndividualDisplayNameFormatEditDataFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.IndividualDisplayNameFormatEditDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Display Name Format Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Manage the system format for displaying individual names."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
