' Four workflow activities cover the page tabs edit form: Save, Load, Assign Values, and one that
' combines loading with assigning. Load and the combined activity fetch PageTabsEditFormData for a
' record id by calling the web API client's LoadData with the provider they are given. Assign
' Values and the combined activity copy the page spec XML argument into that data object when it
' is bound. The catalog name, description and record type are repeated word for word in the three
' classes that define them, so a change to one should be made to all.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page
imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Page
''' <summary>
''' Adds no form-specific behaviour of its own; saving is left entirely to EditFormSave, and this
''' class supplies only the catalog metadata and the toolbox entry.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageTabsEditForm (Save)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class PageTabsEditFormSave
    Inherits EditFormSave(Of PageTabsEditFormData)
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Tabs Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the tabs defined for the given page"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page"
        End Get
    End Property
End Class
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageTabsEditForm (Load)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
Public NotInheritable Class PageTabsEditFormLoad
    Inherits EditFormLoad(Of PageTabsEditFormData)
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageTabsEditFormData
        ' Named from Global because the enclosing namespace also holds an activity called
        ' PageTabsEditForm, which the short name would resolve to.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageTabsEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Tabs Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the tabs defined for the given page"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page"
        End Get
    End Property
End Class
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageTabsEditForm (Assign Values)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PageTabsEditFormAssignValues
    Inherits FormDataAssignValues(Of PageTabsEditFormData)
    Public Property PAGESPECXML As InArgument(Of String)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageTabsEditFormData)
        ' Skipped when no expression is bound, so an unset argument leaves the existing
        ' PAGESPECXML in the form data untouched.
        If Me.PAGESPECXML.Expression IsNot Nothing Then
            fd.PAGESPECXML = Me.PAGESPECXML.Get(context)
        End If
    End Sub
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageTabsEditForm")>
Public NotInheritable Class PageTabsEditForm
    Inherits EditForm(Of PageTabsEditFormData)
    Public Property PAGESPECXML As InArgument(Of String)
    ''' <summary>
    ''' Same guarded copy as the Assign Values activity above; this class additionally loads the
    ''' record through ExecuteDataFormLoad, and its base class decides when each override runs.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageTabsEditFormData)
        If Me.PAGESPECXML.Expression IsNot Nothing Then
            fd.PAGESPECXML = Me.PAGESPECXML.Get(context)
        End If
    End Sub
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageTabsEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageTabsEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Tabs Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the tabs defined for the given page"
        End Get
    End Property
    ''' <summary>
    ''' Matches the record type of the Save and Load activities for this form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page"
        End Get
    End Property
End Class
End Namespace
