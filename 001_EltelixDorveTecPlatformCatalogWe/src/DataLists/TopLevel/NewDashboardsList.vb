Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Top level data list NewDashboardsList.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewDashboardsList
		''' <summary>
		''' Identifies the data list the service runs. Row validation reuses this id.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New Guid("c6c1df59-9535-4c48-9fe0-8012ad13b98b")
		''' <summary>
		''' Row factory delegate associated with top level data list NewDashboardsList.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of NewDashboardsListRow) = AddressOf CreateListRow

		''' <summary>
		''' The private constructor blocks instances, because every member is shared.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' SpecId of NewDashboardsList.
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Row factory delegate.
		''' </summary>
		Private Shared Function CreateListRow(rowValues As String()) As NewDashboardsListRow
			Return New NewDashboardsListRow(rowValues)
		End Function

		''' <summary>
		''' Creates a load request for NewDashboardsList top level data list.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' Only the SpecId goes into the new request, and the caller adds the parameters.
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Get results of NewDashboardsList as array of NewDashboardsListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As NewDashboardsListFilterData) As NewDashboardsListRow()
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				' A build result of Nothing overwrites the parameters with Nothing. A Nothing
				' filter leaves them untouched.
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			' Callers can prepare their own request through CreateRequest and pass it to the other
			' overload.
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Get results of NewDashboardsList data list as array of NewDashboardsListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As NewDashboardsListRow()
			' The shared factory turns each result row's string values into a
			' NewDashboardsListRow.
			Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of NewDashboardsListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
