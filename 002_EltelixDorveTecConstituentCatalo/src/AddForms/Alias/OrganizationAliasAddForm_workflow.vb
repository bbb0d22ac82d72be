' Workflow activities for the organization alias add form, built around
' OrganizationAliasAddFormData. A Save activity and a Load activity fetch nothing but catalog
' strings and form data respectively. An Assign Values activity copies bound arguments into a form
' data object, and a combined OrganizationAliasAddForm both assigns and loads. All four use
' OrganizationAliasAddFormData as their generic argument and return the same four catalog spec
' strings. Only ALIASTYPECODEID and KEYNAME are exposed, and each is copied only when an
' expression is bound to it.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias]
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Alias

    ''' <summary>
    ''' Save activity. It declares no arguments or methods of its own, so what it does comes
    ''' entirely from AddFormSave(Of OrganizationAliasAddFormData); only the catalog spec strings
    ''' are set here.
    ''' </summary>
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationAliasAddForm (Save)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class OrganizationAliasAddFormSave
        Inherits AddFormSave(Of OrganizationAliasAddFormData)

        ''' <summary>
        ''' These strings match the Load and combined classes in this file word for word; changing
        ''' one without the others leaves the activities describing the same form differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Alias Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an alias for an organization."
            End Get
        End Property

        ''' <summary>
        ''' Alias is the record type and Constituent the context record type, the same pairing as in
        ''' the individual alias form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Load activity, edited with AddFormLoadDesigner. Unlike the combined class it has no
    ''' arguments and only fetches form data.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "OrganizationAliasAddForm (Load)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class OrganizationAliasAddFormLoad
        Inherits AddFormLoad(Of OrganizationAliasAddFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As OrganizationAliasAddFormData

            ' This call is fully qualified because the namespace AddForms.Alias here also declares
            ' a workflow class named OrganizationAliasAddForm. A bare name would resolve to that
            ' class ahead of the imported client class. The result of the client's shared LoadData
            ' is returned as is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddForm.LoadData(provider, contextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Alias Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an alias for an organization."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ' Derive From FormDataAssignValues
    ' Provide Generic Constraint <- System.Type of Form Data Specification (Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Alias.OrganizationAliasAddFormData)
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationAliasAddForm (Assign Values)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OrganizationAliasAddFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddFormData)

        ' Define input arguments
        Public Property ALIASTYPECODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The organization form exposes only the alias type and KEYNAME, with none of the first
        ''' name, middle name, title or suffix arguments of the individual form.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)

        '***********************************************************
        ' Interface to CodeActivity to take arguments and assign to form data specification
        '***********************************************************
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddFormData)

            ' Unbound arguments are skipped, so loaded values survive. With ALIASTYPECODEID
            ' unbound and KEYNAME bound to an expression yielding Nothing, the type code keeps its
            ' loaded value while KEYNAME becomes Nothing.
            If (Me.ALIASTYPECODEID.Expression IsNot Nothing) Then fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)

            If (Me.KEYNAME.Expression IsNot Nothing) Then fd.KEYNAME = Me.KEYNAME.Get(context)

        End Sub

    End Class

    ''' <summary>
    ''' Combined activity that both assigns arguments and loads form data, with the same two
    ''' arguments as the Assign Values class above.
    ''' </summary>
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationAliasAddForm")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class OrganizationAliasAddForm
        Inherits AddForm(Of OrganizationAliasAddFormData)

        ' Define input arguments
        Public Property ALIASTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property KEYNAME As InArgument(Of String)

        '***********************************************************
        ' Interface to CodeActivity to take arguments and assign to form data specification
        '***********************************************************
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As OrganizationAliasAddFormData)

            ' This duplicates the Assign Values logic above; the two copies must change together
            ' for both activities to set the same fields.
            If (Me.ALIASTYPECODEID.Expression IsNot Nothing) Then fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)

            If (Me.KEYNAME.Expression IsNot Nothing) Then fd.KEYNAME = Me.KEYNAME.Get(context)

        End Sub

        '***********************************************************
        ' Interface to Execute Data Form Load from CodeActivity
        '***********************************************************
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As OrganizationAliasAddFormData

            ' Same client call as the Load activity, forwarding provider and contextRecordId
            ' unchanged; nothing here checks contextRecordId for Nothing or an empty string.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddForm.LoadData(provider, contextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Alias Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an alias for an organization."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

        ''' <summary>
        ''' The context record type agrees with the other three activities in this file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
