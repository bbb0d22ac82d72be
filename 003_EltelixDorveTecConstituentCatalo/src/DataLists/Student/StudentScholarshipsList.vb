Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Student
	''' <summary>
	''' Entry point for the student scholarships list. It has no instance state, so all members are
	''' Shared.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class StudentScholarshipsList
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of StudentScholarshipsListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so no instance can be made.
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
		''' Turns the string values of one server row into a typed row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As StudentScholarshipsListRow
			Return New StudentScholarshipsListRow(rowValues)
		End Function

        ''' <summary>
        ''' Create a request object for the specified data list. This request can be used with the
        ''' <see cref="M:Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Student.StudentScholarshipsList.GetRows(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest)"/> method. Or the
        ''' parameters can be manipulated if the filter form UI is available.
        ''' </summary>
        ''' <param name="provider">Provider to retrieve the spec from.</param>
        ''' <returns>A list load request object. </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, StudentScholarshipsList.SpecId)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified data list and record id.
        ''' </summary>
        ''' <param name="provider">The provider that retrieves the resource.</param>
        ''' <param name="recordID">The guid of the record that serves as the required context
        ''' of the data list.</param>
        ''' <param name="filter">The filter to be used.</param>
        ''' <returns>An array of rows from the specified data list and record id.</returns>
        Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As StudentScholarshipsListFilterData) As StudentScholarshipsListRow()
            ' Null or empty record IDs throw before a request is built. A whitespace-only ID
            ' passes through.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim dataListLoadRequest As DataListLoadRequest = StudentScholarshipsList.CreateRequest(provider)
            ' The context record is set before the filter, and the filter writes only Parameters.
            dataListLoadRequest.ContextRecordID = recordID
            ' With a Nothing filter, Parameters stay as CreateRequest made them.
            If filter IsNot Nothing Then
                ' The filter's enum property is never Nothing when boxed, so this differs from the
                ' nullable filters. A non-empty filter is the expected result, though that depends
                ' on SetValueIfNotNull.
                dataListLoadRequest.Parameters = filter.BuildDataFormItemForFilter
            End If

            Return StudentScholarshipsList.GetRows(provider, dataListLoadRequest)
        End Function

        ''' <summary>
        ''' Gets the data list rows for the specified load request.
        ''' </summary>
        ''' <param name="provider">The provider that handles the web request.</param>
        ''' <param name="request">The data list load request.</param>
        ''' <returns>An array of rows from the specified data list.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As StudentScholarshipsListRow()
			' The row factory and request go to DataListServices as given.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
