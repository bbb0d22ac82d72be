' Gives the workflow toolbox an assign-values activity for CalendarDataListColorEditDataFormData;
' it has no input arguments, so it changes no fields.
#Region "Auto-generated Imports"

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

#End Region

Namespace EditForms.CalendarCatalog
	
	''' <summary>
	''' an activity that sets the values of a CalendarDataListColorEditDataFormData instance.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CalendarDataListColorEditDataForm (Assign Values)")> _
	Public NotInheritable Class CalendarDataListColorEditDataFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of CalendarDataListColorEditDataFormData)
		
		#Region "Auto-generated form properties"
		
		
		#End Region
		
		''' <summary>
		''' The override is empty, so whatever form data instance the base activity passes in is
		''' left exactly as it came.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, _
													   ByVal fd As CalendarDataListColorEditDataFormData)
			
			#Region "Auto-generated form data assignments"
			
			
			#End Region
			
		End Sub
		
	End Class
	
End Namespace
