#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' This data list provides access to goals that are set in a group's charter and applies only to group constituents. Use this data list to get the list of goals for the specified group constituent.
'''  
''' Filter Parameters:
''' CONSTITUENTID : The ID of the group constituent record.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupGoalsDatalist

	#Region " Fields "

	''' <summary>
	''' ID for Goals
	''' </summary>
	Public Shared ReadOnly Property SpecId As Guid
		Get
			' SpecId identifies this data list to the service. Both CreateRequest and the row
			' constructor's column check use it.
			Return _specId
		End Get
	End Property
	Private ReadOnly Shared _specId as Guid
	''' <summary>
	''' This row factory is handed to GetListRows by the request overload of GetRows to build typed
	''' rows.
	''' </summary>
	Private ReadOnly Shared _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardGroupGoalsDatalistRow) = AddressOf CreateListRow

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
	''' <returns>ConstituentProfileDashboardGroupGoalsDatalistRow.</returns>
	Private Shared Function CreateListRow (rowValues() AS String) As ConstituentProfileDashboardGroupGoalsDatalistRow
		' The row constructor is Friend, so only code in this assembly, such as this factory, can
		' build a row from raw values.
		Return New ConstituentProfileDashboardGroupGoalsDatalistRow(rowValues) 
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
	''' <returns>ConstituentProfileDashboardGroupGoalsDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter AS ConstituentProfileDashboardGroupGoalsDatalistFilterData) As ConstituentProfileDashboardGroupGoalsDatalistRow()

		' The request is created anew on each call, so filter values set here apply to this call
		' only.
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' With no filter, Parameters keeps what CreateRequest gave it. A filter with no field set
		' yields Nothing from BuildDataFormItemForFilter, and Parameters becomes Nothing.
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
	''' <returns>ConstituentProfileDashboardGroupGoalsDatalistRow[].</returns>
	Public Shared Function GetRows (provider AS Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request AS Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) AS ConstituentProfileDashboardGroupGoalsDatalistRow()
		
		' Both overloads end here. Callers who need a sort order or load options build the request
		' with CreateRequest and call this overload directly.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows (Of ConstituentProfileDashboardGroupGoalsDatalistRow)(provider, _rowFactoryDelegate, request)

	End Function

	#End Region

End Class

End Namespace
