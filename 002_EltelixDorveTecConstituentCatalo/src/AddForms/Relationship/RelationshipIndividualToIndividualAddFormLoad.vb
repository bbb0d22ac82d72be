' Provides the save and load workflow activities for the add form that records a relationship
' between two individuals. The save activity overrides only catalog spec metadata, so all of its
' save behaviour comes from its AddFormSave base for
' RelationshipIndividualToIndividualAddFormData. The load activity fetches the form's initial data
' by passing the web service provider and context record ID to the client's LoadData. Both
' activities report identical catalog spec strings, which ties them to the same form.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	''' <summary>
	''' RelationshipIndividualToIndividualAddFormSave
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualAddForm (Save)")> _
	Public NotInheritable Class RelationshipIndividualToIndividualAddFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddFormData)

		#Region "Catalog Spec Properties"
		''' <summary>
		''' These strings match those returned by the Load activity below word for word; edit both
		''' classes together so the save and load sides keep describing the same spec.
		''' </summary>
		Public overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Individual to Individual Add Form"
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add an individual to individual relationship record."
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		#End Region

	End Class

    ''' <summary>
    '''     RelationshipIndividualToIndividualAddFormLoad "The Load activity is called before a data form is displayed to the user."
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipIndividualToIndividualAddForm (Load)")> _
    <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    Public NotInheritable Class RelationshipIndividualToIndividualAddFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddFormData)

		''' <summary>
		''' Same shape as the group form's load: the result of LoadData is returned unchanged, with
		''' no argument values applied, since this activity declares no input arguments.
		''' </summary>
		Protected Overloads Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddForm.LoadData(provider, contextRecordId)
			Return fd
		End Function
		#Region "Catalog Spec Properties"
		''' <summary>
		''' Repeats the Save activity's spec values above; a change to one set should be made to the
		''' other.
		''' </summary>
		Public overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Individual to Individual Add Form"
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add an individual to individual relationship record."
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		#End Region
	End Class

End Namespace
