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
#Region "ConstituentRecentCompletedInteractionDatalist Load Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentRecentCompletedInteractionDatalist (Load)"),
	 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentRecentCompletedInteractionDatalistLoad
		Inherits DataListLoad(Of ConstituentRecentCompletedInteractionDatalistRow)

		Public Property [ContextRecordId] As InArgument(Of System.String)


		Protected Overrides Function GetDataListRows(provider As DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentRecentCompletedInteractionDatalistRow()
			Dim recordId As String = Me.ContextRecordId.Get(activityContext)


			Return ConstituentRecentCompletedInteractionDatalist.GetRows(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Recent Completed Interaction Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of recent activities a constituent has completed."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
#End Region

End Namespace
