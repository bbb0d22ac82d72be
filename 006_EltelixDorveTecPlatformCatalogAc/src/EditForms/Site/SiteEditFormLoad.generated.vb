' Defines a workflow activity that only loads a site record. ExecuteDataFormLoad passes the
' provider and record id to the web API client's SiteEditForm.LoadData and returns its result
' unchanged. The catalog spec properties repeat the text used by SiteEditForm and
' SiteEditFormSave.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Site

#End Region

#Region " SiteEditFormLoad "

Namespace EditForms.Site
''' <summary>
''' Uses the load-specific designer and its own toolbox icon, and has no field arguments of its own,
''' so it does not alter the loaded values.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SiteEditForm (Load)")>
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>
Public NotInheritable Class SiteEditFormLoad
    Inherits EditFormLoad(Of SiteEditFormData)

#Region " Methods "

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SiteEditFormData
        ' The Global prefix keeps the call on the web API client class rather than on the
        ' SiteEditForm activity declared in this namespace.
        Dim fd As SiteEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Site.SiteEditForm.LoadData(provider, recordId)
        Return fd
    End Function

#End Region

#Region " Catalog Spec Properties "

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Site Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit an existing site's name and description"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Site"
        End Get
    End Property

#End Region

End Class

End Namespace
#End Region
