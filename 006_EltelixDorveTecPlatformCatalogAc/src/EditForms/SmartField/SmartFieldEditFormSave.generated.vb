' Defines the smart field form save activity. Apart from the three catalog spec properties, whose
' text matches SmartFieldEditFormLoad, all its behaviour is inherited from EditFormSave typed on
' SmartFieldEditFormData.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartField

#End Region

#Region " SmartFieldEditFormSave "

Namespace EditForms.SmartField
''' <summary>
''' Uses the save designer and the same toolbox icon as the other save activities here, labelled as
''' the Save step of SmartFieldEditForm.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartFieldEditForm (Save)")>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
Public NotInheritable Class SmartFieldEditFormSave
    Inherits EditFormSave(Of SmartFieldEditFormData)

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

    ''' <summary>
    ''' Returns the same record type text as SmartFieldEditFormLoad, so both activities describe one
    ''' kind of record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Field"
        End Get
    End Property

#End Region

End Class

End Namespace
#End Region
