' Workflow activity that loads the data shown on the smart field process status page, per its
' catalog description, by calling SmartFieldProcessStatusViewForm.LoadData. Its record type is
' "Smart Field Process", distinct from the "Smart Field" forms. The class keeps no state, and its
' one override returns the typed status data directly.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartFieldProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SmartFieldProcess

''' <summary>
''' The toolbox label follows the "name (Load)" pattern used throughout this set.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartFieldProcessStatusViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SmartFieldProcessStatusViewFormLoad
	Inherits ViewFormLoad(Of SmartFieldProcessStatusViewFormData)
	
	''' <summary>
	''' Context is unused; provider and recordId pass to LoadData as given, and any exception it
	''' raises propagates.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldProcessStatusViewFormData
		Return SmartFieldProcessStatusViewForm.LoadData(provider, recordId)
	End Function
	
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Smart Field Process Status View Form"
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Provides data for use on the smart field process status page."
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Smart Field Process"
		End Get
	End Property
End Class

End Namespace
