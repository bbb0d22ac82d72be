Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Shared-only wrapper for the giving-summary data list. Each returned row becomes a
''' ConstituentProfileDashboardGivingSummaryDatalistRow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGivingSummaryDatalist

	''' <summary>
	''' Private so the class is never instantiated; every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' Identifies the data list the service runs for every request built here.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid = New System.Guid("5f0a07b9-045d-437b-be7c-cb12a92a13ec")


	Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardGivingSummaryDatalistRow
		Return New ConstituentProfileDashboardGivingSummaryDatalistRow(rowValues)
	End Function

	''' <summary>
	''' Built once and reused; GetListRows calls it once per row the service returns.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardGivingSummaryDatalistRow) = New DataListRowFactoryDelegate(Of ConstituentProfileDashboardGivingSummaryDatalistRow)(AddressOf CreateListRow)

	''' <summary>
	''' Creates a data list load request for the data list.
	'''
	''' Class: ConstituentProfileDashboardGivingSummaryDatalist
	''' </summary>
	''' <param name="provider">A service provider instance.</param>
	''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> populated with the necessary information to execute the catalog data list.</returns>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		' Callers may change the returned request and then execute it through the request overload
		' of GetRows.
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>
	''' Executes the datalist, applying the filter and limit,
	''' and returns an array of rows.
	''' 
	''' Executed in the target database.
	'''
	''' Class: ConstituentProfileDashboardGivingSummaryDatalist
	''' </summary>
	''' <param name="filter">The <see cref="ConstituentProfileDashboardGivingSummaryDatalistFilterData"/> used as parameters for the request.</param>
	''' <returns>A list of <see cref="ConstituentProfileDashboardGivingSummaryDatalistRow"/> returned from the service.</returns>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardGivingSummaryDatalistFilterData) As ConstituentProfileDashboardGivingSummaryDatalistRow()
		Dim request As DataListLoadRequest = CreateRequest(provider)
		' With no filter, Parameters stays as CreateRequest set it; otherwise it takes whatever
		' the filter builds.
		If Not filter Is Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		' Both overloads finish through the same factory, so rows are parsed identically either
		' way.
		Return GetRows(provider, request)
	End Function

	''' <summary>
	''' Executes the datalist, applying the filter and limit, using the request information provided.
	''' 
	''' Executed in the target database.
	'''
	''' Class: ConstituentProfileDashboardGivingSummaryDatalist
	''' </summary>
	''' <param name="request">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> to execute.</param>
	''' <returns>A list of <see cref="ConstituentProfileDashboardGivingSummaryDatalistRow"/> returned from the service.</returns>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardGivingSummaryDatalistRow()
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardGivingSummaryDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function

End Class
End Namespace
