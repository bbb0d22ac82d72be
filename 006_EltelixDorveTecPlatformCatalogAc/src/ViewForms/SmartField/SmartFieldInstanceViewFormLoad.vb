' Workflow activity that loads the properties of one smart field instance, per its catalog
' description, through SmartFieldInstanceViewForm.LoadData. Although it covers an instance, its
' record type is the same "Smart Field" used by the other two smart-field forms. The activity has
' no fields, so each run depends only on its arguments.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartField
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SmartField

''' <summary>
''' Designer comes first in this attribute list; ordering is immaterial.
''' </summary>
<Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartFieldInstanceViewForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SmartFieldInstanceViewFormLoad
	Inherits ViewFormLoad(Of SmartFieldInstanceViewFormData)
	
		''' <summary>
		''' The provider and record id are forwarded untouched, and any failure in LoadData
		''' propagates to the workflow.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldInstanceViewFormData
			Return SmartFieldInstanceViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Smart Field Instance View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Dataform for viewing the properties of a smart field instance."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Smart Field"
				End Get
		End Property
End Class

End Namespace
