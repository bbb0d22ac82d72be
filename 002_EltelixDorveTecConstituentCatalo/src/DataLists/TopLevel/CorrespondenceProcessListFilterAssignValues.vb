Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
	''' <summary>
	''' This Assign Values activity assigns parameter values to the filter data of the CorrespondenceProcessList data list.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessList (Filter Assign Values)")> _
	Public NotInheritable Class CorrespondenceProcessListFilterAssignValues 
		Inherits DataListFilterAssignValues(Of CorrespondenceProcessListFilterData)
		
		''' <summary>
		''' Filters the list on the site filter mode.
		''' </summary>
		Public Property SITEFILTERMODE() As InArgument(Of CorrespondenceProcessListFilterData.SITEFILTERMODEVALUES)

		''' <summary>
		''' Specifies whether to include system data list records (true).
		''' </summary>
		Public Property INCLUDEINACTIVE() As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Assigns parameter values to the specified filter.
		''' </summary>
		''' <param name="fd">The filter object.</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceProcessListFilterData)			
			' SITEFILTERMODE is a plain enum, not nullable, so once bound it always writes a value
			' and can never clear the field. Leave it unbound to keep fd's existing mode.
			If SITEFILTERMODE.Expression IsNot Nothing Then fd.SITEFILTERMODE = SITEFILTERMODE.Get(context)
			' INCLUDEINACTIVE is nullable, so a bound expression yielding Nothing clears the
			' field.
			If INCLUDEINACTIVE.Expression IsNot Nothing Then fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
