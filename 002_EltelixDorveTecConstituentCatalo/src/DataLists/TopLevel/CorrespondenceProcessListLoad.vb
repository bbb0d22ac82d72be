' Loads rows of the list of saved correspondence process parameter sets inside a workflow. The
' FilterData argument is read from the activity context and passed with the provider to
' CorrespondenceProcessList.GetRows. CorrespondenceProcessListFilterAssignValues can set its two
' fields first, SITEFILTERMODE as an enum value and INCLUDEINACTIVE as a nullable Boolean, each
' only when its argument is bound.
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
	''' This activity loads a set of rows from the CorrespondenceProcessList data list.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CorrespondenceProcessList (Load)"), Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class CorrespondenceProcessListLoad 
		Inherits DataListLoad(Of CorrespondenceProcessListRow)
		
		''' <summary>
		''' The filter data for the data list
		''' </summary>
		Public Property FilterData() As InArgument(Of CorrespondenceProcessListFilterData)
		
		''' <summary>
		''' Returns the rows of the CorrespondenceProcessList using the specified filter.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As CorrespondenceProcessListRow()
			
			' Read fresh from the context each time the activity runs, then handed to GetRows
			' without checks.
			Dim fd As CorrespondenceProcessListFilterData = Me.FilterData.Get(activityContext)
			
			Dim rows As CorrespondenceProcessListRow() = CorrespondenceProcessList.GetRows(provider, fd)
			
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Correspondence Process List"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "A datalist of saved correspondence process parameter sets."
			End Get
		End Property
		
		''' <summary>
		''' Returns an empty string rather than a record type name, fixed like the name and
		''' description above.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
End Namespace
