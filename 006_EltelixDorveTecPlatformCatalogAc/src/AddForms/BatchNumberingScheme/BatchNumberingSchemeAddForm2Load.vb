Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.BatchNumberingScheme
''' <summary>
''' Load activity for the second batch numbering scheme add form. Unlike
''' BatchNumberingSchemeAddForm, it declares no InArgument properties and overrides no value
''' assignment. What it yields is whatever LoadData returns as BatchNumberingSchemeAddForm2Data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchNumberingSchemeAddForm2 (Load)")> _
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class BatchNumberingSchemeAddForm2Load
	Inherits AddFormLoad(Of BatchNumberingSchemeAddForm2Data)
	''' <summary>
	''' Only defers to the AddFormLoad constructor.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' The provider is passed straight through, and the client's result is returned as it is, with
	''' no change or null check.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BatchNumberingSchemeAddForm2Data

		' Resolves to the web API client class through the imports. An activity class named
		' BatchNumberingSchemeAddForm2 in this namespace would shadow it. contextRecordId is not
		' used.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2.LoadData(provider)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Matches the Save activity's spec name, so change both together.
			Return "Batch Numbering Scheme Add Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			' Same description text as the first add form's activity and the Save activity.
			Return "Add dataform template for adding a batch numbering scheme."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
		Get
			Return "Batch Numbering Scheme"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As System.String
		Get
			' Empty because this form takes no context record, which is also why contextRecordId
			' goes unused above.
			Return ""
		End Get
	End Property
End Class
End Namespace
