' Supplies a workflow activity that runs the correspondence process search and returns the IDs of
' the matching records. GetSearchListRows creates a new filter object, has
' AssignValuesToFilterData copy in those of the four arguments that are bound, and passes the
' filter to the search client's GetIDs. It returns that result unchanged.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Bbcw = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.CorrespondenceProcess

Namespace SearchLists.CorrespondenceProcess
	<GeneratedCode("SyneTro", "2010.7.1.0")> _
	<Designer(GetType(SearchListLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "CorrespondenceProcessSearch (Load)")> _
	Public NotInheritable Class CorrespondenceProcessSearchLoad
		Inherits SearchListLoad

		' This class is generated. Any modifications will be lost.

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Correspondence Process Search"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search screen for finding correspondence processes."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property


		Public Property NAME As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)

		''' <summary>
		''' SELECTIONID and CORRESPONDENCECODEID are nullable Guids, so a bound expression can pass
		''' Nothing into the filter.
		''' </summary>
		Public Property SELECTIONID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property CORRESPONDENCECODEID As InArgument(Of System.Nullable(Of System.Guid))


		Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
			Dim fd As Bbcw.CorrespondenceProcessSearchFilterData = New Bbcw.CorrespondenceProcessSearchFilterData
			' Filling must finish before GetIDs, which sends the filter as it stands at that call.
			Me.AssignValuesToFilterData(activityContext, fd)
			Dim ids As String() = Bbcw.CorrespondenceProcessSearch.GetIDs(provider, fd)
			Return ids
		End Function

		''' <summary>
		''' Only arguments with a bound expression are evaluated and assigned. With only NAME bound,
		''' DESCRIPTION, SELECTIONID and CORRESPONDENCECODEID keep the values a new filter object
		''' has.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Bbcw.CorrespondenceProcessSearchFilterData)
			If (Me.NAME.Expression IsNot Nothing) Then
				fd.NAME = Me.NAME.Get(context)
			End If
			If (Me.DESCRIPTION.Expression IsNot Nothing) Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			If (Me.SELECTIONID.Expression IsNot Nothing) Then
				fd.SELECTIONID = Me.SELECTIONID.Get(context)
			End If
			If (Me.CORRESPONDENCECODEID.Expression IsNot Nothing) Then
				fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
			End If
		End Sub
	End Class
End Namespace
