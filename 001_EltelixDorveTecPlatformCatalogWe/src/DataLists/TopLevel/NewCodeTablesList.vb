Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Top level data list NewCodeTablesList.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewCodeTablesList
		''' <summary>
		''' Identifies which data list the service runs. Rows are also checked against this id.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New Guid("65a5934c-b39f-4199-adf4-2f3d87b14931")
		''' <summary>
		''' Row factory delegate associated with top level data list NewCodeTablesList.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of NewCodeTablesListRow) = AddressOf CreateListRow

		''' <summary>
		''' The class has only shared members, and the private constructor keeps it from being
		''' instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' SpecId of NewCodeTablesList.
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Row factory delegate.
		''' </summary>
		Private Shared Function CreateListRow(rowValues As String()) As NewCodeTablesListRow
			Return New NewCodeTablesListRow(rowValues)
		End Function

		''' <summary>
		''' Creates a load request for NewCodeTablesList top level data list.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' The request names the list only by SpecId. Parameters are set afterwards by the
			' caller.
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Get results of NewCodeTablesList as array of NewCodeTablesListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As NewCodeTablesListFilterData) As NewCodeTablesListRow()
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				' If the build returns Nothing, Nothing replaces the parameters. A Nothing filter
				' leaves them as CreateRequest made them.
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			' Callers who need other request settings can use CreateRequest and the request
			' overload instead.
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Get results of NewCodeTablesList data list as array of NewCodeTablesListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As NewCodeTablesListRow()
			' The shared factory is called once per result row to turn its string values into a
			' typed row.
			Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of NewCodeTablesListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
