Option Strict Off
Option Explicit On

#Region "Imports statements"
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace DataLists.Constituent
#Region "ConstituentRevenueDocumentationList Load Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentRevenueDocumentationList (Load)"),
	 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentRevenueDocumentationListLoad
		Inherits DataListLoad(Of ConstituentRevenueDocumentationListRow)

		Public Property [ContextRecordId] As InArgument(Of System.String)

		Public Property [FilterData] As InArgument(Of ConstituentRevenueDocumentationListFilterData)

		Protected Overrides Function GetDataListRows(provider As DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentRevenueDocumentationListRow()
			Dim recordId As String = Me.ContextRecordId.Get(activityContext)
			Dim filterValues As ConstituentRevenueDocumentationListFilterData = Me.FilterData.Get(activityContext)

			Return ConstituentRevenueDocumentationList.GetRows(provider, recordId, filterValues)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Revenue Documentation List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of all revenue documentation for the given constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
#End Region

#Region "ConstituentRevenueDocumentationList Filter Assign Values Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentRevenueDocumentationList (Filter Assign Values)"),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentRevenueDocumentationListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentRevenueDocumentationListFilterData)

		Public Property [DOCUMENTATIONTYPECODE] As InArgument(Of ConstituentRevenueDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)

		Public Property [TITLE] As InArgument(Of System.String)

		Public Property [SITEFILTERMODE] As InArgument(Of ConstituentRevenueDocumentationListFilterData.SITEFILTERMODEVALUES)


		Protected Overrides Sub AssignValuesToFilterData(
																					context As CodeActivityContext,
																					fd As ConstituentRevenueDocumentationListFilterData
																						)
			If Me.[DOCUMENTATIONTYPECODE].Expression IsNot Nothing Then
				fd.[DOCUMENTATIONTYPECODE] = Me.[DOCUMENTATIONTYPECODE].Get(context)
			End If
			If Me.[TITLE].Expression IsNot Nothing Then
				fd.[TITLE] = Me.[TITLE].Get(context)
			End If
			If Me.[SITEFILTERMODE].Expression IsNot Nothing Then
				fd.[SITEFILTERMODE] = Me.[SITEFILTERMODE].Get(context)
			End If

		End Sub
	End Class
#End Region

End Namespace
