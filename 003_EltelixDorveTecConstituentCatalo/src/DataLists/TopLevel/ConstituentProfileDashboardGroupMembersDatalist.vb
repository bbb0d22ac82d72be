#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' This datalist returns the list of members in a group constituent. Every row indicates a member, his nickname (if any) and address.
'''  
''' Filter Parameters:
''' CONSTITUENTID : The ID of the group constituent record.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMembersDatalist

	#Region " Fields "

	''' <summary>
	''' ID for Group Members
	''' </summary>
	Public Shared ReadOnly Property SpecId As Guid
		Get
			' SpecId identifies this data list to the service. CreateRequest and the row
			' constructor's column-count check both pass it.
			Return _specId
		End Get
	End Property
	Private ReadOnly Shared _specId as Guid
	''' <summary>
	''' GetListRows uses this row factory to build a typed row from each row the service returns.
	''' </summary>
	Private ReadOnly Shared _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardGroupMembersDatalistRow) = AddressOf CreateListRow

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
	''' <returns>ConstituentProfileDashboardGroupMembersDatalistRow.</returns>
	Private Shared Function CreateListRow (rowValues() AS String) As ConstituentProfileDashboardGroupMembersDatalistRow
		' The row constructor is Friend, so building rows from raw values is limited to this
		' assembly.
		Return New ConstituentProfileDashboardGroupMembersDatalistRow(rowValues) 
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
	''' <returns>ConstituentProfileDashboardGroupMembersDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter AS ConstituentProfileDashboardGroupMembersDatalistFilterData) As ConstituentProfileDashboardGroupMembersDatalistRow()

		' The request is local to this call, so filter parameters set on it apply only here.
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' A Nothing filter keeps the Parameters from CreateRequest. A filter with every field
		' unset makes Parameters Nothing.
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
	''' <returns>ConstituentProfileDashboardGroupMembersDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request AS Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) AS ConstituentProfileDashboardGroupMembersDatalistRow()
		
		' The filter overload finishes here too. Pass a request from CreateRequest directly to add
		' a sort order or load options.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows (Of ConstituentProfileDashboardGroupMembersDatalistRow)(provider, _rowFactoryDelegate, request)

	End Function

	#End Region

End Class

End Namespace
