' Loads rows of the correspondence email output list inside a workflow. GetDataListRows takes the
' web service provider it is given, reads the FilterData argument from the activity context and
' passes both to CorrespondenceEmailOutputList.GetRows, returning that array unchanged. The filter
' object can be filled beforehand by CorrespondenceEmailOutputListFilterAssignValues, which sets a
' field only when its argument has an expression, so unbound fields keep whatever the filter
' already held.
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
	''' This activity loads a set of rows from the CorrespondenceEmailOutputList data list.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CorrespondenceEmailOutputList (Load)"), Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class CorrespondenceEmailOutputListLoad 
		Inherits DataListLoad(Of CorrespondenceEmailOutputListRow)
		
		''' <summary>
		''' The filter data for the data list
		''' </summary>
		Public Property FilterData() As InArgument(Of CorrespondenceEmailOutputListFilterData)
		
		''' <summary>
		''' Returns the rows of the CorrespondenceEmailOutputList using the specified filter.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As CorrespondenceEmailOutputListRow()
			
			' Read on every run, so the filter reflects whatever was assigned to it earlier in the
			' workflow.
			Dim fd As CorrespondenceEmailOutputListFilterData = Me.FilterData.Get(activityContext)
			
			' No check or change happens here, so the filter value is handed to GetRows exactly as
			' the argument produced it.
			Dim rows As CorrespondenceEmailOutputListRow() = CorrespondenceEmailOutputList.GetRows(provider, fd)
			
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Correspondence Email Output List"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns a list of records from the correspondence process in constituent mail form."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
End Namespace
