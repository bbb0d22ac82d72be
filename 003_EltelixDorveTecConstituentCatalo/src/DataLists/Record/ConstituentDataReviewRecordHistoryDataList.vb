Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Record
	''' <summary>
	''' Entry point for the data review record history list. It has no instance state, so all
	''' members are Shared.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewRecordHistoryDataList
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentDataReviewRecordHistoryDataListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so the class is never instantiated.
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
		''' Creates one typed row from the string values of one server row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentDataReviewRecordHistoryDataListRow
			Return New ConstituentDataReviewRecordHistoryDataListRow(rowValues)
		End Function

        ''' <summary>
        ''' Create a request object for the specified data list. This request can be used with the
        ''' <see cref="M:Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Record.ConstituentDataReviewRecordHistoryDataList.GetRows(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest)"/> method. Or the
        ''' parameters can be manipulated if the filter form UI is available.
        ''' </summary>
        ''' <param name="provider">Provider to retrieve the spec from.</param>
        ''' <returns>A list load request object. </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, ConstituentDataReviewRecordHistoryDataList.SpecId)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified data list and record id.
        ''' </summary>
        ''' <param name="provider">The provider that retrieves the resource.</param>
        ''' <param name="recordID">The guid of the record that serves as the required context
        ''' of the data list.</param>
        ''' <returns>An array of rows from the specified data list and record id.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentDataReviewRecordHistoryDataListRow()
			' A null or empty record ID throws before any request is built. An ID of only spaces
			' is not rejected here.
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If

			Dim dataListLoadRequest As DataListLoadRequest = ConstituentDataReviewRecordHistoryDataList.CreateRequest(provider)
			' The context must be set before the other overload sends the request, since that
			' overload does not add it.
			dataListLoadRequest.ContextRecordID = recordID

			Return ConstituentDataReviewRecordHistoryDataList.GetRows(provider, dataListLoadRequest)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified load request.
        ''' </summary>
        ''' <param name="provider">The provider that handles the web request.</param>
        ''' <param name="request">The data list load request.</param>
        ''' <returns>An array of rows from the specified data list.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentDataReviewRecordHistoryDataListRow()
			' The row factory and request go straight to DataListServices. Nothing is validated in
			' this overload.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
