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
#Region "ConstituentProspectPlanDocumentationList Load Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProspectPlanDocumentationList (Load)"),
	 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProspectPlanDocumentationListLoad
		Inherits DataListLoad(Of ConstituentProspectPlanDocumentationListRow)

		Public Property [ContextRecordId] As InArgument(Of System.String)

		Public Property [FilterData] As InArgument(Of ConstituentProspectPlanDocumentationListFilterData)

		Protected Overrides Function GetDataListRows(provider As DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentProspectPlanDocumentationListRow()
			Dim recordId As String = Me.ContextRecordId.Get(activityContext)
			Dim filterValues As ConstituentProspectPlanDocumentationListFilterData = Me.FilterData.Get(activityContext)

			Return ConstituentProspectPlanDocumentationList.GetRows(provider, recordId, filterValues)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Prospect Plan Documentation List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of all prospect plan documentation for the given constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
#End Region

#Region "ConstituentProspectPlanDocumentationList Filter Assign Values Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProspectPlanDocumentationList (Filter Assign Values)"),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProspectPlanDocumentationListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProspectPlanDocumentationListFilterData)

		Public Property [DOCUMENTATIONTYPECODE] As InArgument(Of ConstituentProspectPlanDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)

		Public Property [TITLE] As InArgument(Of System.String)

		Public Property [SITEFILTERMODE] As InArgument(Of ConstituentProspectPlanDocumentationListFilterData.SITEFILTERMODEVALUES)


		Protected Overrides Sub AssignValuesToFilterData(
																					context As CodeActivityContext,
																					fd As ConstituentProspectPlanDocumentationListFilterData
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
