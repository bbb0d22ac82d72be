' Save and Load activities for the page action group edit form, both typed on
' PageActionGroupEditFormData. Load fetches the data for a record id through the web API client's
' LoadData. Save overrides only the catalog metadata and relies on EditFormSave for everything
' else. Both classes are NotInheritable, so form-specific changes go into these classes or their
' bases.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup
imports Eltelix.DorveTec.WebAPI
Namespace EditForms.PageActionGroup
''' <summary>
''' Inherits all saving behaviour from EditFormSave; only the toolbox entry, the designer and the
''' catalog strings are specific to this form.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupEditForm (Save)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PageActionGroupEditFormSave
    Inherits EditFormSave(Of PageActionGroupEditFormData)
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
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageActionGroupEditForm (Load)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class PageActionGroupEditFormLoad
    Inherits EditFormLoad(Of PageActionGroupEditFormData)
    ''' <summary>
    ''' Passes the provider and record id straight through without checking them, so any validation
    ''' of the id is left to LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageActionGroupEditFormData
        ' The activity class of the same name in this namespace would capture the short name,
        ' so the client class is named in full.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageActionGroup.PageActionGroupEditForm.LoadData(provider, recordId)
    End Function
    ''' <summary>
    ''' Name, description and record type match the Save activity's strings; edit both together.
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
