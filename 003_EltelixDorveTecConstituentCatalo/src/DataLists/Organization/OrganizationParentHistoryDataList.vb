Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Organization
	''' <summary>
	''' Entry point for the organization parent history list. It has no instance state, so all
	''' members are Shared.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationParentHistoryDataList
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of OrganizationParentHistoryDataListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so no instance can be created. Only the Shared members are used.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' The spec ID for the data list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Turns one server row's string values into a typed row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As OrganizationParentHistoryDataListRow
			Return New OrganizationParentHistoryDataListRow(rowValues)
		End Function

        ''' <summary>
        ''' Create a request object for the specified data list. This request can be used with the
        ''' <see cref="M:Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Organization.OrganizationParentHistoryDataList.GetRows(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest)"/> method. Or the
        ''' parameters can be manipulated if the filter form UI is available.
        ''' </summary>
        ''' <param name="provider">Provider to retrieve the spec from.</param>
        ''' <returns>A list load request object. </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, OrganizationParentHistoryDataList.SpecId)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified data list and record id.
        ''' </summary>
        ''' <param name="provider">The provider that retrieves the resource.</param>
        ''' <param name="recordID">The guid of the record that serves as the required context
        ''' of the data list.</param>
        ''' <returns>An array of rows from the specified data list and record id.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As OrganizationParentHistoryDataListRow()
			' Null or empty record IDs are rejected here, before a request exists. Whitespace-only
			' IDs pass this check.
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If

			Dim dataListLoadRequest As DataListLoadRequest = OrganizationParentHistoryDataList.CreateRequest(provider)
			' Set before the request is handed to the other overload, which sends it as it stands.
			dataListLoadRequest.ContextRecordID = recordID

			Return OrganizationParentHistoryDataList.GetRows(provider, dataListLoadRequest)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified load request.
        ''' </summary>
        ''' <param name="provider">The provider that handles the web request.</param>
        ''' <param name="request">The data list load request.</param>
        ''' <returns>An array of rows from the specified data list.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As OrganizationParentHistoryDataListRow()
			' Passes the row factory and request to DataListServices as given, with no further
			' checks here.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
