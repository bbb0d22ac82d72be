' Loads rows of the formatted correspondence output list inside a workflow, along the same path as
' the email list load: the FilterData argument is read from the activity context and passed with
' the provider to CorrespondenceOutputList.GetRows. CorrespondenceOutputListFilterAssignValues can
' fill that filter first, including the name format, address processing, household and seasonal
' date fields, each one only when its argument is bound.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
	''' <summary>
	''' This activity loads a set of rows from the CorrespondenceOutputList data list.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CorrespondenceOutputList (Load)"), Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class CorrespondenceOutputListLoad 
		Inherits DataListLoad(Of CorrespondenceOutputListRow)
		
		''' <summary>
		''' The filter data for the data list
		''' </summary>
		Public Property FilterData() As InArgument(Of CorrespondenceOutputListFilterData)
		
		''' <summary>
		''' Returns the rows of the CorrespondenceOutputList using the specified filter.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As CorrespondenceOutputListRow()
			
			Dim fd As CorrespondenceOutputListFilterData = Me.FilterData.Get(activityContext)
			
			' The array from GetRows is returned untouched, with no sorting or filtering added in
			' this method.
			Dim rows As CorrespondenceOutputListRow() = CorrespondenceOutputList.GetRows(provider, fd)
			
			Return rows
			
		End Function
		
		''' <summary>
		''' Fixed catalog metadata; none of these properties depend on the filter or on the run.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Correspondence Output List"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns a list of records from the correspondence process with selected formatting applied in constituent mail form."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
End Namespace
