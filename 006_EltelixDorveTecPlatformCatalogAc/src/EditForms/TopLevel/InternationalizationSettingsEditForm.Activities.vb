' Exposes the internationalization settings edit form as four workflow activities: load, assign
' values, a combined edit form and save. The load activity and the combined activity fetch form
' data by passing only the web service provider to the client form's LoadData. The assign activity
' and the combined activity each accept a default country ID and a default time zone entry ID as
' optional nullable Guid arguments. They copy a value into the form data only when its argument is
' bound. The save activity supplies catalog text alone.
#Region "Imports"
Imports System.Activities
Imports System.Activities.Expressions

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace EditForms.TopLevel

    #Region "InternationalizationSettingsEditFormLoad"
    ''' <summary>
    ''' The designer attribute selects the load designer, and the toolbox attribute gives the icon
    ''' resource and the (Load) label.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InternationalizationSettingsEditForm (Load)")> _
    Public NotInheritable Class InternationalizationSettingsEditFormLoad
        Inherits EditFormLoad(Of InternationalizationSettingsEditFormData)

        ''' <summary>
        ''' recordId is not used, so the provider alone drives the load.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InternationalizationSettingsEditFormData
            ' The name is rooted at Global so the call reaches the web API client class and not
            ' the same-named activity class declared further down in this namespace.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.InternationalizationSettingsEditForm.LoadData(provider)
        End Function

#Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Internationalization Settings Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit the internationalization information."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class
    #End Region

    #Region "InternationalizationSettingsEditFormAssignValues"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InternationalizationSettingsEditForm (Assign Values)")> _
    Public NotInheritable Class InternationalizationSettingsEditFormAssignValues
        Inherits FormDataAssignValues(Of InternationalizationSettingsEditFormData)

        ''' <summary>
        ''' The argument is a nullable Guid, so a bound expression may supply an ID or Nothing, and
        ''' Nothing is copied into fd just like an ID.
        ''' </summary>
        Public Property DEFAULTCOUNTRYID As InArgument(Of Nullable(Of Guid))
        Public Property DEFAULTTIMEZONEENTRYID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' An argument with no expression is skipped. With only DEFAULTCOUNTRYID bound,
        ''' fd.DEFAULTCOUNTRYID is replaced and fd.DEFAULTTIMEZONEENTRYID keeps its existing value.
        ''' Both argument objects must be non-null, because Expression is read on each of them.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InternationalizationSettingsEditFormData)
            If DEFAULTCOUNTRYID.Expression IsNot Nothing Then fd.DEFAULTCOUNTRYID = DEFAULTCOUNTRYID.Get(context)
            If DEFAULTTIMEZONEENTRYID.Expression IsNot Nothing Then fd.DEFAULTTIMEZONEENTRYID = DEFAULTTIMEZONEENTRYID.Get(context)
        End Sub

    End Class
    #End Region

    #Region "InternationalizationSettingsEditForm"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InternationalizationSettingsEditForm"), _
    System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class InternationalizationSettingsEditForm
        Inherits EditForm(Of InternationalizationSettingsEditFormData)

        ''' <summary>
        ''' These must match the arguments of the assign activity, so a field added to the form data
        ''' needs a property and a guarded copy in both classes to be settable from either.
        ''' </summary>
        Public Property DEFAULTCOUNTRYID As InArgument(Of Nullable(Of Guid))
        Public Property DEFAULTTIMEZONEENTRYID As InArgument(Of Nullable(Of Guid))

        #Region "AssignValuesToFormData"
        ''' <summary>
        ''' This uses the same guarded copy as the assign activity, so unbound arguments leave fd as
        ''' it was.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InternationalizationSettingsEditFormData)
            If DEFAULTCOUNTRYID.Expression IsNot Nothing Then fd.DEFAULTCOUNTRYID = DEFAULTCOUNTRYID.Get(context)
            If DEFAULTTIMEZONEENTRYID.Expression IsNot Nothing Then fd.DEFAULTTIMEZONEENTRYID = DEFAULTTIMEZONEENTRYID.Get(context)
        End Sub
        #End Region

        #Region "ExecuteDataFormLoad"
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InternationalizationSettingsEditFormData
            ' This uses the same provider-only load as the load activity.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.InternationalizationSettingsEditForm.LoadData(provider)
        End Function
        #End Region

        #Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Internationalization Settings Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit the internationalization information."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
        #End Region

    End Class
    #End Region

    #Region "InternationalizationSettingsEditFormSave"
    ''' <summary>
    ''' Only catalog text is overridden here, so save behaviour comes from EditFormSave.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InternationalizationSettingsEditForm (Save)"), _
    System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class InternationalizationSettingsEditFormSave
        Inherits EditFormSave(Of InternationalizationSettingsEditFormData)

#Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Internationalization Settings Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit the internationalization information."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class
    #End Region

End Namespace
