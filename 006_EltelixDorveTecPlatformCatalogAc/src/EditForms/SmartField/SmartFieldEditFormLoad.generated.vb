' Defines a workflow activity that fetches smart field edit form data for a record id through the
' web API client's SmartFieldEditForm.LoadData and returns it as is. The catalog spec properties
' hold fixed text that SmartFieldEditFormSave also uses.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField

#End Region

#Region " SmartFieldEditFormLoad "

Namespace EditForms.SmartField
''' <summary>
''' Typed on SmartFieldEditFormData, it uses the load designer and the same template toolbox icon as
''' SiteEditFormLoad, and has no argument properties of its own.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SmartFieldEditForm (Load)")>
<GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>
Public NotInheritable Class SmartFieldEditFormLoad
    Inherits EditFormLoad(Of SmartFieldEditFormData)

#Region " Methods "

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SmartFieldEditFormData
        ' The full Global path names the web API client class unambiguously. The record id is
        ' forwarded without checks, so an empty or Nothing id reaches LoadData unchanged.
        Dim fd As SmartFieldEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField.SmartFieldEditForm.LoadData(provider, recordId)
        Return fd
    End Function

#End Region

#Region " Catalog Spec Properties "

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Field Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Dataform for editing a smart field"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Field"
        End Get
    End Property

#End Region

End Class

End Namespace
#End Region
