' A workflow activity that saves Form 3 edit data. It declares only catalog metadata, and every
' other behaviour comes from EditFormSave over the Form 3 data type. Compiled only when
' SILVERLIGHT is not defined.
#If Not SILVERLIGHT Then
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Constituent
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualBiographicalEditForm3 (Save)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ComponentModel.Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class IndividualBiographicalEditForm3Save
	Inherits EditFormSave(Of IndividualBiographicalEditForm3Data)


	''' <summary>
	''' These strings match those of the Form 3 load activity, pairing the two under one spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Individual Biographical Edit Form 3"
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

End Class

End Namespace
#End If
