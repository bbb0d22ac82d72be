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
#Region "ConstituentRelationshipMapDataList Load Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentRelationshipMapDataList (Load)"),
	 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentRelationshipMapDataListLoad
		Inherits DataListLoad(Of ConstituentRelationshipMapDataListRow)

		Public Property [ContextRecordId] As InArgument(Of System.String)

		Public Property [FilterData] As InArgument(Of ConstituentRelationshipMapDataListFilterData)


		Protected Overrides Function GetDataListRows(provider As DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentRelationshipMapDataListRow()
			Dim recordId As String = Me.ContextRecordId.Get(activityContext)
			Dim filterValues As ConstituentRelationshipMapDataListFilterData = Me.FilterData.Get(activityContext)


			Return ConstituentRelationshipMapDataList.GetRows(provider, recordId, filterValues)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Relationship Map Data List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of relationships for a given constituent to be displayed on a relationship map."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
#End Region

#Region "ConstituentRelationshipMapDataList Filter Assign Values Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentRelationshipMapDataList (Filter Assign Values)"),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentRelationshipMapDataListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentRelationshipMapDataListFilterData)

		Public Property [ONLYCONTACTS] As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property [ONLYCURRENT] As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property [RECIPROCALTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))

		Public Property [SHOWINDIVIDUALS] As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property [SHOWORGANIZATIONS] As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property [SHOWGROUPS] As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property [SHOWHOUSEHOLDS] As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property [ROOTID] As InArgument(Of System.Nullable(Of System.Guid))


		Protected Overrides Sub AssignValuesToFilterData(
																					context As CodeActivityContext,
																					fd As ConstituentRelationshipMapDataListFilterData
																						)
			If Me.[ONLYCONTACTS].Expression IsNot Nothing Then
				fd.[ONLYCONTACTS] = Me.[ONLYCONTACTS].Get(context)
			End If
			If Me.[ONLYCURRENT].Expression IsNot Nothing Then
				fd.[ONLYCURRENT] = Me.[ONLYCURRENT].Get(context)
			End If
			If Me.[RECIPROCALTYPECODEID].Expression IsNot Nothing Then
				fd.[RECIPROCALTYPECODEID] = Me.[RECIPROCALTYPECODEID].Get(context)
			End If
			If Me.[SHOWINDIVIDUALS].Expression IsNot Nothing Then
				fd.[SHOWINDIVIDUALS] = Me.[SHOWINDIVIDUALS].Get(context)
			End If
			If Me.[SHOWORGANIZATIONS].Expression IsNot Nothing Then
				fd.[SHOWORGANIZATIONS] = Me.[SHOWORGANIZATIONS].Get(context)
			End If
			If Me.[SHOWGROUPS].Expression IsNot Nothing Then
				fd.[SHOWGROUPS] = Me.[SHOWGROUPS].Get(context)
			End If
			If Me.[SHOWHOUSEHOLDS].Expression IsNot Nothing Then
				fd.[SHOWHOUSEHOLDS] = Me.[SHOWHOUSEHOLDS].Get(context)
			End If
			If Me.[ROOTID].Expression IsNot Nothing Then
				fd.[ROOTID] = Me.[ROOTID].Get(context)
			End If

		End Sub
	End Class
#End Region

End Namespace
