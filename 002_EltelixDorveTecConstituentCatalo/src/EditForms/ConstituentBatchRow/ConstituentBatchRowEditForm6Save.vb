' Workflow activity for saving the same edit form's ConstituentBatchRowEditForm6Data. The class
' declares only catalog metadata, so any save behaviour comes from the inherited EditFormSave
' base.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow


    ''' <summary>
    ''' Edit Dataform for Constituent batch records.
    ''' </summary>
    <Designer(GetType(EditFormSaveDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm6 (Save)")>
    <GeneratedCode("BBMetalWeb","2010.7.1.0")>
    Public NotInheritable Class ConstituentBatchRowEditForm6Save
        Inherits EditFormSave(Of ConstituentBatchRowEditForm6Data)

		''' <summary>
		''' Name, description and record type repeat the Load activity's strings word for word; a
		''' change here should be copied there so the two still match.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Row Edit Form 6"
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
