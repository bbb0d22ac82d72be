' Declares only the Save activity for the individual biographical edit form, keyed on
' IndividualBiographicalEditFormData. It adds no arguments, load step or assign step, and the
' saving itself comes from EditFormSave.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent

 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
 <Designer(GetType(EditFormSaveDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualBiographicalEditForm (Save)")> _
  Public NotInheritable Class IndividualBiographicalEditFormSave
	Inherits EditFormSave(Of IndividualBiographicalEditFormData)
  
	
#Region "Catalog Item Definition"	
  ''' <summary>
  ''' The catalog name, description and Constituent record type are this class's only members, so
  ''' they are all that sets its catalog entry apart.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Individual Biographical Edit Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This dataform template is used to edit biographical information for an individual."
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Constituent"
    End Get
  End Property
#End Region
 End Class
End Namespace 
