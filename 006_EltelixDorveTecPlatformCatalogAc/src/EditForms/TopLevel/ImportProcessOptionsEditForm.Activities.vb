' Wraps the import process options edit form as four workflow activities: load, assign values, a
' combined edit form and save. The load activity and the combined activity obtain the form data
' from the web API client's LoadData, passing only the provider. The assign activity and the
' combined activity each carry four input arguments, for the import file path and the
' impersonation settings. They copy into the form data only the arguments that a workflow has
' bound an expression to. The save activity adds nothing but catalog text, so its run-time
' behaviour comes from EditFormSave, and all four classes share the same catalog name and
' description.
#Region "Imports"
Imports System.Activities
Imports System.Activities.Expressions

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace EditForms.TopLevel

    #Region "ImportProcessOptionsEditFormLoad"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ImportProcessOptionsEditForm (Load)")> _
    Public NotInheritable Class ImportProcessOptionsEditFormLoad
        Inherits EditFormLoad(Of ImportProcessOptionsEditFormData)

        ''' <summary>
        ''' recordId is not forwarded, so LoadData receives only the provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessOptionsEditFormData
            ' The name is rooted at Global because the bare ImportProcessOptionsEditForm would
            ' bind to the activity class in this namespace rather than to the client class.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.ImportProcessOptionsEditForm.LoadData(provider)
        End Function

#Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Import Process Options Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits the options for importing records into batch."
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

    #Region "ImportProcessOptionsEditFormAssignValues"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportProcessOptionsEditForm (Assign Values)")> _
    Public NotInheritable Class ImportProcessOptionsEditFormAssignValues
        Inherits FormDataAssignValues(Of ImportProcessOptionsEditFormData)

        ''' <summary>
        ''' Each argument mirrors a same-named field of ImportProcessOptionsEditFormData and can be
        ''' left unbound by the workflow author.
        ''' </summary>
        Public Property IMPORTFILEPATH As InArgument(Of String)
        ''' <summary>
        ''' The argument is nullable, so a bound expression can yield True, False or Nothing, and
        ''' Nothing is written through to fd like any other value.
        ''' </summary>
        Public Property IMPERSONATE As InArgument(Of Nullable(Of Boolean))
        Public Property IMPERSONATEUSERNAME As InArgument(Of String)
        Public Property IMPERSONATEPASSWORD As InArgument(Of String)

        ''' <summary>
        ''' Each field has its own guard and is overwritten only when its argument has an
        ''' expression. For example, binding only IMPORTFILEPATH replaces that one field and leaves
        ''' the three impersonation fields as they were. The argument objects themselves must exist,
        ''' because Expression is read on each one.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ImportProcessOptionsEditFormData)
            If IMPORTFILEPATH.Expression IsNot Nothing Then fd.IMPORTFILEPATH = IMPORTFILEPATH.Get(context)
            If IMPERSONATE.Expression IsNot Nothing Then fd.IMPERSONATE = IMPERSONATE.Get(context)
            If IMPERSONATEUSERNAME.Expression IsNot Nothing Then fd.IMPERSONATEUSERNAME = IMPERSONATEUSERNAME.Get(context)
            If IMPERSONATEPASSWORD.Expression IsNot Nothing Then fd.IMPERSONATEPASSWORD = IMPERSONATEPASSWORD.Get(context)
        End Sub

    End Class
    #End Region

    #Region "ImportProcessOptionsEditForm"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessOptionsEditForm"), _
    System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ImportProcessOptionsEditForm
        Inherits EditForm(Of ImportProcessOptionsEditFormData)

        ''' <summary>
        ''' These are the same four arguments as in the assign activity, with the same copying
        ''' rules, so a field added to the form data needs a property and a guarded copy in both
        ''' classes to be settable from either.
        ''' </summary>
        Public Property IMPORTFILEPATH As InArgument(Of String)
        Public Property IMPERSONATE As InArgument(Of Nullable(Of Boolean))
        Public Property IMPERSONATEUSERNAME As InArgument(Of String)
        Public Property IMPERSONATEPASSWORD As InArgument(Of String)

        #Region "AssignValuesToFormData"
        ''' <summary>
        ''' This matches the assign activity's override: a field whose argument has no expression
        ''' keeps the value fd already holds.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ImportProcessOptionsEditFormData)
            If IMPORTFILEPATH.Expression IsNot Nothing Then fd.IMPORTFILEPATH = IMPORTFILEPATH.Get(context)
            If IMPERSONATE.Expression IsNot Nothing Then fd.IMPERSONATE = IMPERSONATE.Get(context)
            If IMPERSONATEUSERNAME.Expression IsNot Nothing Then fd.IMPERSONATEUSERNAME = IMPERSONATEUSERNAME.Get(context)
            If IMPERSONATEPASSWORD.Expression IsNot Nothing Then fd.IMPERSONATEPASSWORD = IMPERSONATEPASSWORD.Get(context)
        End Sub
        #End Region

        #Region "ExecuteDataFormLoad"
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessOptionsEditFormData
            ' This uses the same provider-only load as the load activity.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.ImportProcessOptionsEditForm.LoadData(provider)
        End Function
        #End Region

        #Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Import Process Options Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits the options for importing records into batch."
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

    #Region "ImportProcessOptionsEditFormSave"
    ''' <summary>
    ''' The save activity carries only catalog text; it declares no arguments and overrides no
    ''' behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessOptionsEditForm (Save)"), _
    System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class ImportProcessOptionsEditFormSave
        Inherits EditFormSave(Of ImportProcessOptionsEditFormData)

#Region "CatalogSpecInfo"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Import Process Options Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits the options for importing records into batch."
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
