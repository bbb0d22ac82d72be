#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' This data list provides access to the default summary of giving for each member of a group. The query supports constituents of type=group. In addition to the sum and count of giving for each member, rows are not returned if the group member has no giving, or if the group has no members.
'''  
''' Filter Parameters:
''' CONSTITUENTID : The ID of the group constituent record.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberGivingSummaryDatalist

	#Region " Fields "

	''' <summary>
	''' ID for Giving Summary
	''' </summary>
	Public Shared ReadOnly Property SpecId As Guid
		Get
			' SpecId names this data list to the service. CreateRequest and the row constructor's
			' column-count check both depend on it.
			Return _specId
		End Get
	End Property
	Private ReadOnly Shared _specId as Guid
	''' <summary>
	''' GetListRows uses this row factory to turn each returned row into a
	''' ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow.
	''' </summary>
	Private ReadOnly Shared _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow) = AddressOf CreateListRow

	#End Region

	#Region " Private Constructor "

	''' <summary>
	''' This prevents anyone from creating this class, which will only consist of Shared methods.
	''' </summary>
	Private Sub New
	End Sub

	#End Region

	#Region " Row Factory "

	''' <summary>
	''' Called by the proxy in order to create the row object.
	''' </summary>
	''' <param name="rowValues">The row values.</param>
	''' <returns>ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow.</returns>
	Private Shared Function CreateListRow (rowValues() AS String) As ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow
		' The row constructor is Friend, so raw values can be turned into rows only from within
		' this assembly, here by the factory.
		Return New ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow(rowValues) 
	End Function

	#End Region

	#Region " CreateRequest "

	''' <summary>
	''' Creates a strongly-typed DataListLoadRequest object.
	''' </summary>
	''' <param name="provider">The provider.</param>
	''' <returns>Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest.</returns>
	Public Shared Function CreateRequest (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) AS Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	#End Region

	#Region " Strongly Typed GetRows Methods "

	''' <summary>
	''' Returns a list of rows for this data list.
	''' </summary>
	''' <param name="provider">The provider.</param>
	''' <returns>ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter AS ConstituentProfileDashboardGroupMemberGivingSummaryDatalistFilterData) As ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow()

		' The request is a local object created on each call. Filter values placed on it affect
		' only this load.
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' A Nothing filter leaves Parameters as CreateRequest set it. A filter whose fields are
		' all unset assigns Nothing to Parameters.
		If filter IsNot Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If

		Return GetRows(provider, request) 

	End Function

	''' <summary>
	''' Returns a list of rows for this data list.
	''' </summary>
	''' <param name="provider">The provider.</param>
	''' <param name="request">A request object created by calling CreateRequest() and then optionally setting the sort order or load options.</param>
	''' <returns>ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request AS Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) AS ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow()
		
		' The filter overload also ends here. Call this overload directly with a request from
		' CreateRequest when a sort order or load options are needed.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows (Of ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow)(provider, _rowFactoryDelegate, request)

	End Function

	#End Region

End Class

End Namespace
