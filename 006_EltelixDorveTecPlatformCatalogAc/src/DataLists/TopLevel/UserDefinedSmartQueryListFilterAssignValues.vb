' Copies one workflow argument into a UserDefinedSmartQueryListFilterData object by overriding the
' AssignValuesToFilterData hook of DataListFilterAssignValues(Of T). The record type ID field is
' the only field written, and only when an expression is bound to the argument.
Option Strict On
Imports System
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel.Design
Imports System.Security
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Workflow.Core

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
''' <summary>
''' UserDefinedSmartQueryListFilterAssignValues catalog activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "UserDefinedSmartQueryList (Filter Assign Values)")> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class UserDefinedSmartQueryListFilterAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryListFilterData)

	''' <summary>
	''' Nullable Guid, so a bound expression may yield Nothing on purpose.
	''' </summary>
	Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of Guid))

	''' <summary>Assign values from activity's arguments into filter data</summary>
	Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.UserDefinedSmartQueryListFilterData)
		' An unbound argument has no Expression and leaves fd.RECORDTYPEID untouched, but a bound
		' expression that evaluates to Nothing sets the field to Nothing.
		If Me.RECORDTYPEID.Expression IsNot Nothing Then
			fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
		End If
	End Sub
End Class
End Namespace
