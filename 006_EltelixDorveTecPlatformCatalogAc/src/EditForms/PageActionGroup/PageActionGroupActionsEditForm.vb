' Workflow activities for editing the actions of a page action group, built on
' PageActionGroupActionsEditFormData. The Load activity and the combined edit form activity both
' delegate loading to the web API client's LoadData with the provider and record id they are
' given. The Assign Values activity and the combined activity both take the page action group XML
' as a workflow argument and copy it into the data object, but only when an expression is bound.
' The Save activity has no form logic beyond what its base class provides.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup
imports Eltelix.DorveTec.WebAPI
Namespace EditForms.PageActionGroup
''' <summary>
''' The three overridden properties are its only members; the name, description and record type are
''' the same strings used by the Load and combined activities of this form.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupActionsEditForm (Save)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PageActionGroupActionsEditFormSave
    Inherits EditFormSave(Of PageActionGroupActionsEditFormData)
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Action Group Actions Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the actions for the given page action group."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page Action Group"
        End Get
    End Property
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageActionGroupActionsEditForm (Load)")>
Public NotInheritable Class PageActionGroupActionsEditFormLoad
    Inherits EditFormLoad(Of PageActionGroupActionsEditFormData)
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageActionGroupActionsEditFormData
        ' Fully qualified because this namespace also declares a PageActionGroupActionsEditForm
        ' activity, which would otherwise win over the imported client class.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup.PageActionGroupActionsEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Action Group Actions Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the actions for the given page action group."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page Action Group"
        End Get
    End Property
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageActionGroupActionsEditForm (Assign Values)")>
Public NotInheritable Class PageActionGroupActionsEditFormAssignValues
    Inherits FormDataAssignValues(Of PageActionGroupActionsEditFormData)
    ''' <summary>
    ''' The single form field this activity sets; its override writes no other field of the form
    ''' data.
    ''' </summary>
    Public Property PAGEACTIONGROUPXML As InArgument(Of String)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageActionGroupActionsEditFormData)
        ' Checking Expression rather than the value means a bound expression that yields Nothing
        ' still clears the field, while no binding at all leaves it alone.
        If Me.PAGEACTIONGROUPXML.Expression IsNot Nothing Then
            fd.PAGEACTIONGROUPXML = Me.PAGEACTIONGROUPXML.Get(context)
        End If
    End Sub
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupActionsEditForm")>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
Public NotInheritable Class PageActionGroupActionsEditForm
    Inherits EditForm(Of PageActionGroupActionsEditFormData)
    Public Property PAGEACTIONGROUPXML As InArgument(Of String)
    ''' <summary>
    ''' Duplicates the Assign Values activity's override, so a change to the field mapping has to be
    ''' made in both.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageActionGroupActionsEditFormData)
        If Me.PAGEACTIONGROUPXML.Expression IsNot Nothing Then
            fd.PAGEACTIONGROUPXML = Me.PAGEACTIONGROUPXML.Get(context)
        End If
    End Sub
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageActionGroupActionsEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup.PageActionGroupActionsEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Action Group Actions Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the actions for the given page action group."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' The record type names the group, the same as the group edit form in this namespace,
            ' even though this form edits the group's actions.
            Return "Page Action Group"
        End Get
    End Property
End Class
End Namespace
