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
#Region "ConstituentSiteList Load Activity"
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentSiteList (Load)"),
	 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),
	 GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentSiteListLoad
		Inherits DataListLoad(Of ConstituentSiteListRow)

		Public Property [ContextRecordId] As InArgument(Of System.String)

		Protected Overrides Function GetDataListRows(provider As DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentSiteListRow()
			Dim recordId As String = Me.ContextRecordId.Get(activityContext)

			Return ConstituentSiteList.GetRows(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Site List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "A datalist of sites for a given constituent."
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
