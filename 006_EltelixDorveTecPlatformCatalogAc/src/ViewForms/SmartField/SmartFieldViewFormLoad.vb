' Workflow activity that loads the general view data of a smart field record via
' SmartFieldViewForm.LoadData. The generic base is closed over SmartFieldViewFormData, so the
' override's return type is fixed. Three properties give constant catalog text, sharing the "Smart
' Field" record type with the instance and page-expression forms.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartField
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SmartField

''' <summary>
''' Uses the same toolbox image resource as every sibling load activity.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartFieldViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SmartFieldViewFormLoad
	Inherits ViewFormLoad(Of SmartFieldViewFormData)
	
		''' <summary>
		''' Straight delegation: nothing is validated, cached or caught.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldViewFormData
			Return SmartFieldViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Smart Field View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Displays information about the given smart field."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Smart Field"
				End Get
		End Property
End Class

End Namespace
