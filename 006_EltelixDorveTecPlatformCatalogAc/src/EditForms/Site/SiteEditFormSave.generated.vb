' Defines a site form save activity whose only members here are the three catalog spec properties,
' with text matching SiteEditForm and SiteEditFormLoad. All other behaviour is inherited from
' EditFormSave typed on SiteEditFormData.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Site

#End Region

#Region " SiteEditFormSave "

Namespace EditForms.Site
''' <summary>
''' Picks the save-specific designer and the same toolbox icon as SiteEditForm, labelled as the Save
''' step.
''' </summary>
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteEditForm (Save)")>
Public NotInheritable Class SiteEditFormSave
    Inherits EditFormSave(Of SiteEditFormData)

#Region " Catalog Spec Properties "

    ''' <summary>
    ''' A fixed name is returned on every read; changing it here alone would make it differ from the
    ''' Load and edit activities for the same form.
    ''' </summary>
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
