' Lets a workflow save CalendarDataListColorEditDataFormData. The saving behaviour comes from the
' inherited EditFormSave base. This class only fixes the form data type and supplies the catalog
' descriptors.
#Region "Auto-generated Imports"

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Collections.Generic
Imports System.Globalization

#End Region

Namespace EditForms.CalendarCatalog
	
	''' <summary>
	''' an activity that saves a CalendarDataListColorEditDataFormData instance.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CalendarDataListColorEditDataForm (Save)"),
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	Public NotInheritable Class CalendarDataListColorEditDataFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of CalendarDataListColorEditDataFormData)
		
		#Region "Auto-generated form properties"
		
		
		#End Region
		
		''' <summary>
		''' Same name as the load activity. A change here should be mirrored there so the two still
		''' describe one form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Calendar Data List Color Edit Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Allows users to change color choices used to render a specific calendar."
			End Get
		End Property
		
		''' <summary>
		''' Record type matches the load activity's value exactly.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Calendar Catalog"
			End Get
		End Property
		
	End Class
	
End Namespace
