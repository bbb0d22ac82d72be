' Workflow activity that produces individual-to-group relationship form data for a record id,
' leaving any use of that data to the EditFormLoad base.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.Common
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>  _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipIndividualToGroupEditForm (Load)")>  _
	Public NotInheritable Class RelationshipIndividualToGroupEditFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToGroupEditFormData)
		
		''' <summary>
		''' Passes the provider and record id straight through to the client's shared LoadData and
		''' returns its result unchanged. This activity has no arguments of its own that could
		''' change what is loaded.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToGroupEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToGroupEditForm.LoadData(provider, recordId)
        End Function
		
		''' <summary>
		''' The name, description and record type match those of
		''' RelationshipIndividualToGroupEditFormSave word for word.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Individual to Group Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used for editing an individual to constituent group relationship record."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property
	End Class
	
End Namespace
