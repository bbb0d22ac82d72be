' Fetches the rows of the user-defined smart query list for a workflow through the web API client.
' GetDataListRows takes the FilterData argument from the activity context and passes it, with the
' provider given by DataListLoad(Of T), to UserDefinedSmartQueryList.GetRows, then returns that
' row array as is. The spec name, description and context record type are constant strings that
' the row fetch never reads.
Option Strict On
Imports System
Imports System.Activities
Imports System.Activities.Validation
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Security
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Workflow.Core

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
''' <summary>
''' UserDefinedSmartQueryListLoad catalog activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "UserDefinedSmartQueryList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class UserDefinedSmartQueryListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryListRow)

	''' <summary>Filter arguments for UserDefinedSmartQueryListLoad</summary>
	Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryListFilterData)

	''' <summary>Returns the data list rows for the filter.</summary>
	''' <param name="activityContext">Activity's context.</param>
	Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryListRow()
		' Evaluated once per execution, so the filter is whatever the workflow has bound to
		' FilterData when this activity runs.
		Dim valueFilterData As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryListFilterData = FilterData.Get(activityContext)
		' The client's result goes straight back to the base class with no post-processing, and
		' any exception from the call propagates unchanged.
		Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryList.GetRows(provider, valueFilterData)
	End Function

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Only a label: GetDataListRows does not consult it, so renaming it does not change
			' which list is queried.
			Return "User-Defined Smart Query List"
		End Get
	end Property

	''' <summary>Description of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Provides a list of smart queries that were created from an ad-hoc query."
		End Get
	end Property

	''' <summary>Context record type of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			' Empty string, in contrast to the record type names returned by the edit-form
			' activities in this document.
			Return ""
		End Get
	end Property
End Class
End Namespace
