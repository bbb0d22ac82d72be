' Workflow activity that loads the general view form for a data list. The ViewFormLoad base calls
' ExecuteDataFormLoad, which delegates to the client form's LoadData with the given provider and
' record id.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.DataList
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.DataList
	
	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DataListViewForm (Load)")> _
	Public NotInheritable Class DataListViewFormLoad 
		Inherits ViewFormLoad(Of DataListViewFormData)
		
		''' <summary>
		''' The base class is generic over DataListViewFormData, so this override must return
		''' exactly that type. Pointing it at a different client form would also mean changing the
		''' Inherits clause.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DataListViewFormData
			Return DataListViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Data List View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Displays information about the given data list."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Data List"
			End Get
		End Property
	End Class

End Namespace
