' Defines a workflow activity that performs only the load step for the second group-to-individual
' relationship add form, producing RelationshipGroupToIndividualAddForm2Data. It declares no input
' arguments and assigns no values. Its one piece of logic is the load call, and the catalog
' properties supply fixed names and record types.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

	''' <summary>This form is used to add a constituent group to individual relationship record.</summary>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipGroupToIndividualAddForm2 (Load)")> _
	<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class RelationshipGroupToIndividualAddForm2Load
		Inherits AddFormLoad(Of RelationshipGroupToIndividualAddForm2Data)


		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToIndividualAddForm2Data
			' Uses the fully qualified client class RelationshipGroupToIndividualAddForm2 and its
			' LoadData, handing over provider and contextRecordId unchanged.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToIndividualAddForm2.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' The name carries the 2 suffix, while the description below is the same text as the first
		''' form's.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Group to Individual Add Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add a constituent group to individual relationship record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

End Namespace
