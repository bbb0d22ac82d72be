#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' This data list provides access to prospect plans for individual constituents (useful for context tabs that represent a prospect plan). However, this data list does not apply to group constituents. It is used by Team Raiser to show information about individual participants and their team captain.
'''  
''' Filter Parameters:
''' CONSTITUENTID : The ID of the constituent record.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberProspectPlansDatalist

	#Region " Fields "

	''' <summary>
	''' ID for Prospect Plans
	''' </summary>
	Public Shared ReadOnly Property SpecId As Guid
		Get
			' SpecId identifies this data list when CreateRequest builds a load request and when
			' the row constructor checks column count.
			Return _specId
		End Get
	End Property
	Private ReadOnly Shared _specId as Guid
	''' <summary>
	''' This row factory is passed to GetListRows to turn each returned row into a
	''' ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow.
	''' </summary>
	Private ReadOnly Shared _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow) = AddressOf CreateListRow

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
	''' <returns>ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow.</returns>
	Private Shared Function CreateListRow (rowValues() AS String) As ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow
		' The row constructor is Friend, so only code in this assembly can build a row from raw
		' string values.
		Return New ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow(rowValues) 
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
	''' <returns>ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter AS ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterData) As ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow()

		' A new request is built per call, so filter parameters set on it do not carry over to
		' later loads.
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' With no filter, Parameters stays as CreateRequest left it. With a filter whose two
		' fields are both unset, Parameters is set to Nothing.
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
	''' <returns>ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request AS Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) AS ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow()
		
		' Both GetRows overloads load through here. Build the request with CreateRequest and pass
		' it in directly to set a sort order or load options.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows (Of ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow)(provider, _rowFactoryDelegate, request)

	End Function

	#End Region

End Class

End Namespace
