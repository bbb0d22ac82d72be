' Workflow activity for saving ConstituentBatchRowEditForm5Data, the same data type the Load
' activity returns. It declares no save logic of its own, so any saving it does comes from
' EditFormSave, and its members only report fixed catalog text.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm5 (Save)"), GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner))>  Public NotInheritable Class ConstituentBatchRowEditForm5Save
    Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm5Data)

    ''' <summary>
    ''' The name, description and record type match the Load activity word for word, so an edit here
    ''' must be mirrored there.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Batch Row Edit Form 5"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit Dataform for Constituent batch records."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Batch Row"
        End Get
    End Property

End Class

End Namespace
