' Exposes the individual and organization alias edit forms as workflow activities, each typed to
' one form data class. The combined edit-form activities and the load activities fetch a record's
' form data by passing the web service provider and record ID to the matching web API client
' class's shared LoadData. The edit-form and assign-values activities copy bound workflow
' arguments onto a form data object field by field, so a workflow can change only the fields it
' chooses. The save activity declares no arguments of its own. Every activity reports fixed
' catalog name, description and record type strings, and the organization variants all share one
' set.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias]

Namespace EditForms.Alias

    ''' <summary>
    ''' Combines loading by record ID with argument assignment for individual alias form data. Its
    ''' eight arguments match the form data fields of the same names.
    ''' </summary>
    <Designer(GetType(EditFormDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualAliasEditForm")>
    Public NotInheritable Class IndividualAliasEditForm
        Inherits EditForm(Of IndividualAliasEditFormData)

        ''' <summary>
        ''' Each argument is optional. An argument with no expression leaves the matching form data
        ''' field as it was.
        ''' </summary>
        Public Property ALIASTYPECODEID As InArgument(Of Guid?)
        Public Property KEYNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property TITLECODEID As InArgument(Of Guid?)
        Public Property TITLE2CODEID As InArgument(Of Guid?)
        Public Property SUFFIXCODEID As InArgument(Of Guid?)
        Public Property SUFFIX2CODEID As InArgument(Of Guid?)

        ''' <summary>
        ''' Copies each bound argument onto fd, overwriting its current value. For example, if only
        ''' KEYNAME and FIRSTNAME are bound, those two fields change and the other six keep their
        ''' values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As IndividualAliasEditFormData)
            ' Testing Expression rather than the value tells an unbound argument apart from one
            ' bound to an expression that yields Nothing. The second case does clear the field.
            If ALIASTYPECODEID.Expression IsNot Nothing Then
                fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)
            End If
            If KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            If FIRSTNAME.Expression IsNot Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If MIDDLENAME.Expression IsNot Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            If TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If TITLE2CODEID.Expression IsNot Nothing Then
                fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            End If
            If SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If SUFFIX2CODEID.Expression IsNot Nothing Then
                fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The context argument is not used here. The record is identified only by recordId and
        ''' fetched through provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As IndividualAliasEditFormData
            ' The Global-qualified path is needed because the simple name IndividualAliasEditForm
            ' would resolve to this enclosing activity class. It would not reach the web API
            ' client class of the same name.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias].IndividualAliasEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The catalog spec name, description and record type are fixed strings. The record type
        ''' Alias is shared with the organization activities below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Alias Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit an individual alias."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Takes the same eight arguments under the same assignment rules as IndividualAliasEditForm,
    ''' but has no load step. It only changes form data supplied to it.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualAliasEditForm (Assign Values)")>
    Public NotInheritable Class IndividualAliasEditFormAssignValues
        Inherits FormDataAssignValues(Of IndividualAliasEditFormData)

        Public Property ALIASTYPECODEID As InArgument(Of Guid?)
        Public Property KEYNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property TITLECODEID As InArgument(Of Guid?)
        Public Property TITLE2CODEID As InArgument(Of Guid?)
        Public Property SUFFIXCODEID As InArgument(Of Guid?)
        Public Property SUFFIX2CODEID As InArgument(Of Guid?)

        ''' <summary>
        ''' Mirrors IndividualAliasEditForm.AssignValuesToFormData line for line. The two field
        ''' lists have to change together for both activities to set the same fields.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As IndividualAliasEditFormData)
            If ALIASTYPECODEID.Expression IsNot Nothing Then
                fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)
            End If
            If KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            If FIRSTNAME.Expression IsNot Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If MIDDLENAME.Expression IsNot Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            If TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If TITLE2CODEID.Expression IsNot Nothing Then
                fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            End If
            If SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If SUFFIX2CODEID.Expression IsNot Nothing Then
                fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Declares no arguments and no overrides beyond the three catalog-spec strings, so all of its
    ''' behavior comes from EditFormSave.
    ''' </summary>
    <Designer(GetType(EditFormSaveDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationAliasEditForm (Save)")>
    Public NotInheritable Class OrganizationAliasEditFormSave
        Inherits EditFormSave(Of OrganizationAliasEditFormData)


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Alias Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit an organization alias."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Loads organization alias form data for a record ID and sets no fields.
    ''' </summary>
    <Designer(GetType(EditFormLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "OrganizationAliasEditForm (Load)")>
    Public NotInheritable Class OrganizationAliasEditFormLoad
        Inherits EditFormLoad(Of OrganizationAliasEditFormData)

        ''' <summary>
        ''' Uses the same Global qualification as the individual form, because the client class
        ''' shares the name OrganizationAliasEditForm with an activity in this namespace.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As OrganizationAliasEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias].OrganizationAliasEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Alias Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit an organization alias."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' An organization alias exposes only an alias type code and a key name, compared with the
    ''' eight fields of an individual alias.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationAliasEditForm (Assign Values)")>
    Public NotInheritable Class OrganizationAliasEditFormAssignValues
        Inherits FormDataAssignValues(Of OrganizationAliasEditFormData)

        Public Property ALIASTYPECODEID As InArgument(Of Guid?)
        Public Property KEYNAME As InArgument(Of String)

        ''' <summary>
        ''' Applies the same Expression test as the individual forms. An unbound argument leaves its
        ''' field untouched, and one bound to an expression yielding Nothing clears it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As OrganizationAliasEditFormData)
            If ALIASTYPECODEID.Expression IsNot Nothing Then
                fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)
            End If
            If KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Joins the load of OrganizationAliasEditFormLoad and the assignments of
    ''' OrganizationAliasEditFormAssignValues in one activity. Its AssignValuesToFormData body has
    ''' to match that class's body for both to set the same fields.
    ''' </summary>
    <Designer(GetType(EditFormDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationAliasEditForm")>
    Public NotInheritable Class OrganizationAliasEditForm
        Inherits EditForm(Of OrganizationAliasEditFormData)

        Public Property ALIASTYPECODEID As InArgument(Of Guid?)
        Public Property KEYNAME As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As OrganizationAliasEditFormData)
            If ALIASTYPECODEID.Expression IsNot Nothing Then
                fd.ALIASTYPECODEID = Me.ALIASTYPECODEID.Get(context)
            End If
            If KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Identical to the load in OrganizationAliasEditFormLoad, and the workflow context is
        ''' likewise unused.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As OrganizationAliasEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias].OrganizationAliasEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Alias Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit an organization alias."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alias"
            End Get
        End Property

    End Class

End Namespace
