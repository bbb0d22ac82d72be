' Two workflow activities for the page action group edit form. The first is an Assign Values step
' that writes a workflow-supplied XML string onto a PageActionGroupEditFormData it receives. The
' second is a combined step that also loads that data for a record through the catalog web API
' client. Each activity gives its generic base class only the pieces that belong to this form.
' Both copy the single PAGEACTIONGROUPXML argument with the same guard, so a field added to one
' must be added to the other.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Diagnostics
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.PageActionGroup

    ''' <summary>
    ''' Has no load or catalog metadata overrides; its only work is the guarded copy onto the fd
    ''' parameter, and DebuggerNonUserCode makes the debugger step over it by default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageActionGroupEditForm (Assign Values)")>
    Public NotInheritable Class PageActionGroupEditFormAssignValues
        Inherits FormDataAssignValues(Of PageActionGroupEditFormData)

        ''' <summary>
        ''' PAGEACTIONGROUPXML
        ''' </summary>
        Public Property PAGEACTIONGROUPXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageActionGroupEditFormData)
            ' The Expression check tells unbound from bound. An unbound argument leaves
            ' fd.PAGEACTIONGROUPXML untouched, while a bound expression that yields Nothing still
            ' overwrites the field with Nothing.
            If PAGEACTIONGROUPXML.Expression IsNot Nothing Then fd.PAGEACTIONGROUPXML = PAGEACTIONGROUPXML.Get(context)
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupEditForm")>
    Public NotInheritable Class PageActionGroupEditForm
        Inherits EditForm(Of PageActionGroupEditFormData)

        ''' <summary>
        ''' PAGEACTIONGROUPXML
        ''' </summary>
        Public Property PAGEACTIONGROUPXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageActionGroupEditFormData)
            If PAGEACTIONGROUPXML.Expression IsNot Nothing Then fd.PAGEACTIONGROUPXML = PAGEACTIONGROUPXML.Get(context)
        End Sub

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageActionGroupEditFormData
            ' Qualified from Global because the short name PageActionGroupEditForm here resolves
            ' to this activity class, not the client class that owns LoadData; the client's result
            ' for recordId is returned as is.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup.PageActionGroupEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Fixed catalog text for this activity; none of the three properties depends on the record
        ''' or the context.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Action Group Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page action group definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Action Group"
            End Get
        End Property

    End Class


End Namespace
