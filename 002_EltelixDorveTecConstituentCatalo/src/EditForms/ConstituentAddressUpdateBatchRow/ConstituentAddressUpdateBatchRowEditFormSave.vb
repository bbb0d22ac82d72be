' Workflow activity that saves ConstituentAddressUpdateBatchRowEditFormData for a constituent
' address update batch row. All saving behaviour comes from the EditFormSave base class. This
' class supplies only the form data type, the designer, the toolbox entry and fixed catalog spec
' strings, which match those of ConstituentAddressUpdateBatchRowEditFormLoad.
Imports BBM=Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace EditForms.ConstituentAddressUpdateBatchRow
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowEditForm (Save)")> _
	<Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditFormSave
		Inherits EditFormSave(Of BBM.ConstituentAddressUpdateBatchRowEditFormData)
		''' <summary>
		''' The brackets around the property names are Visual Basic escaped identifiers and change
		''' nothing here. Keep this text in step with the Load activity.
		''' </summary>
		Public Overrides ReadOnly Property [CatalogSpecName] As String 
			Get 
				Return "Constituent Address Update Batch Row Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property [CatalogSpecDescription] As String 
			Get 
				Return "Edit dataform template for constituent address update batch records."
			End Get
		End Property
		
		Public Overrides ReadOnly Property [CatalogSpecRecordType] As String 
			Get 
				Return "Constituent Address Update Batch Row"
			End Get
		End Property
	End Class
End Namespace
