' Maps the origination settings edit form onto workflow activities: a save step, a load step, an
' assign step for the revenue source code ID, and a combined activity that both loads and assigns.
' Load steps ask the web API client's LoadData for the form using only the service provider, and
' the incoming record ID goes unused. Assign steps copy REVENUESOURCECODEID onto the form data
' only when the workflow binds it to an expression, so an unbound argument never clears an
' existing value. Each activity that reports catalog details gives the same name and description
' and an empty record type.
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
    ''' Save activity; beyond the catalog properties, saving is left to EditFormSave, and
    ''' EditFormSaveDesigner is its designer.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "OriginationSettingsEditForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class OriginationSettingsEditFormSave
        Inherits EditFormSave(Of OriginationSettingsEditFormData)

        ''' <summary>
        ''' The same name string appears in the load activity and the combined activity, which keeps
        ''' all three listed as one catalog form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Origination Settings Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Provides the ability to edit the system origination settings."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Load activity, shown with EditFormLoadDesigner.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "OriginationSettingsEditForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class OriginationSettingsEditFormLoad
        Inherits EditFormLoad(Of OriginationSettingsEditFormData)

        ''' <summary>
        ''' The result depends only on provider: two calls with different recordId values make the
        ''' identical LoadData request.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As OriginationSettingsEditFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.OriginationSettingsEditForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Origination Settings Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Provides the ability to edit the system origination settings."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign activity with one argument and no load or web call of its own.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
   "OriginationSettingsEditForm (Assign Values)")> _
    Public NotInheritable Class OriginationSettingsEditFormAssignValues
        Inherits FormDataAssignValues(Of OriginationSettingsEditFormData)


        ''' <summary>
        ''' Nullable Guid, so an expression can pass Nothing through to fd.REVENUESOURCECODEID.
        ''' </summary>
        Public Property REVENUESOURCECODEID As InArgument(Of Guid?)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As OriginationSettingsEditFormData)

            ' If the argument is bound to an expression yielding a code ID g, the field becomes g,
            ' and an expression yielding Nothing makes it Nothing. If the argument is left
            ' unbound, this line does nothing and fd keeps its prior value.
            If REVENUESOURCECODEID.Expression IsNot Nothing Then fd.REVENUESOURCECODEID = REVENUESOURCECODEID.Get(context)

        End Sub

    End Class

    ''' <summary>
    ''' Combined activity with the same argument and assignment rule as the assign activity plus the
    ''' load call, edited through EditFormDesigner.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "OriginationSettingsEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class OriginationSettingsEditForm
        Inherits EditForm(Of OriginationSettingsEditFormData)

        Public Property REVENUESOURCECODEID As InArgument(Of Guid?)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As OriginationSettingsEditFormData)

            ' Same Expression guard: only a bound argument writes the revenue source code ID.
            If REVENUESOURCECODEID.Expression IsNot Nothing Then fd.REVENUESOURCECODEID = REVENUESOURCECODEID.Get(context)

        End Sub

        ''' <summary>
        ''' Mirrors the load activity's call, so both return the same data for a given provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As OriginationSettingsEditFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.OriginationSettingsEditForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Origination Settings Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Provides the ability to edit the system origination settings."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
