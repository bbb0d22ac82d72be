Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.ResponseCategory
	''' <summary>
	''' Entry point for the response list. It has no instance state, so every member is Shared.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ResponseList
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ResponseListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so the class cannot be instantiated.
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
		''' Builds one typed row from one server row's string values.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ResponseListRow
			Return New ResponseListRow(rowValues)
		End Function

        ''' <summary>
        ''' Create a request object for the specified data list. This request can be used with the
        ''' <see cref="M:Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ResponseCategory.ResponseList.GetRows(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest)"/> method. Or the
        ''' parameters can be manipulated if the filter form UI is available.
        ''' </summary>
        ''' <param name="provider">Provider to retrieve the spec from.</param>
        ''' <returns>A list load request object. </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, ResponseList.SpecId)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified data list and record id.
        ''' </summary>
        ''' <param name="provider">The provider that retrieves the resource.</param>
        ''' <param name="recordID">The guid of the record that serves as the required context
        ''' of the data list.</param>
        ''' <param name="filter">The filter to be used.</param>
        ''' <returns>An array of rows from the specified data list and record id.</returns>
        Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ResponseListFilterData) As ResponseListRow()
            ' A null or empty record ID throws before a request is created. The filter is not
            ' looked at first, so even a valid filter cannot stand in for the ID.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim dataListLoadRequest As DataListLoadRequest = ResponseList.CreateRequest(provider)
            ' The context record goes on the request before the filter, and the filter only
            ' touches Parameters.
            dataListLoadRequest.ContextRecordID = recordID
            ' A Nothing filter leaves Parameters exactly as CreateRequest built them.
            If filter IsNot Nothing Then
                ' This returns Nothing when no filter value was added, and that Nothing replaces
                ' whatever Parameters held.
                dataListLoadRequest.Parameters = filter.BuildDataFormItemForFilter
            End If

            Return ResponseList.GetRows(provider, dataListLoadRequest)
        End Function

        ''' <summary>
        ''' Gets the data list rows for the specified load request.
        ''' </summary>
        ''' <param name="provider">The provider that handles the web request.</param>
        ''' <param name="request">The data list load request.</param>
        ''' <returns>An array of rows from the specified data list.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ResponseListRow()
			' Request and row factory are passed to DataListServices unchanged.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
