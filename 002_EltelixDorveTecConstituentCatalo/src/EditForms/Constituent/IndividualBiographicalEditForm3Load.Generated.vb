' A workflow activity that loads Form 3 edit data for a record through the web API client and
' reports fixed catalog metadata. It declares no input arguments of its own, and it is compiled
' only when SILVERLIGHT is not defined.
#If Not SILVERLIGHT Then
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Constituent
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ComponentModel.Designer(GetType(EditFormLoadDesigner))>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualBiographicalEditForm3 (Load)")> _
Public NotInheritable Class IndividualBiographicalEditForm3Load
	Inherits EditFormLoad(Of IndividualBiographicalEditForm3Data)

	''' <summary>
	''' Hands provider and recordId straight to the client's LoadData for Form 3 and returns its
	''' result unchanged, with no exception handling here.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualBiographicalEditForm3Data
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm3.LoadData(provider, recordId)
	End Function


	''' <summary>
	''' Same name, description and record type as the Form 3 save activity, so both describe one
	''' spec.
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
