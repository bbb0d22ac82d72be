' Workflow activity that loads the general view form for a KPI. ViewFormLoad calls
' ExecuteDataFormLoad, which passes the provider and record id to the client form's LoadData and
' returns its result.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPI
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.KPI
	
	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "KPIViewForm (Load)")> _
	Public NotInheritable Class KPIViewFormLoad 
		Inherits ViewFormLoad(Of KPIViewFormData)
		
		''' <summary>
		''' No check is made on the id here. A null or empty value reaches LoadData as is, and any
		''' exception from that call leaves the activity.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIViewFormData
			Return KPIViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "KPI View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Displays information about the given KPI."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "KPI"
			End Get
		End Property
	End Class

End Namespace
