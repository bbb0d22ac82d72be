Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Top level data list NewDataListsList.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewDataListsList
		''' <summary>
		''' Identifies the data list the service runs. Row validation also uses this id.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New Guid("b4ba6b28-4f62-49bc-ba46-15f0d03e2916")
		''' <summary>
		''' Row factory delegate associated with top level data list NewDataListsList.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of NewDataListsListRow) = AddressOf CreateListRow

		''' <summary>
		''' The private constructor prevents instances, because all members are shared.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' SpecId of NewDataListsList.
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Row factory delegate.
		''' </summary>
		Private Shared Function CreateListRow(rowValues As String()) As NewDataListsListRow
			Return New NewDataListsListRow(rowValues)
		End Function

		''' <summary>
		''' Creates a load request for NewDataListsList top level data list.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' The request carries only the SpecId. Parameters are the caller's to set.
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Get results of NewDataListsList as array of NewDataListsListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As NewDataListsListFilterData) As NewDataListsListRow()
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				' Even a Nothing build result replaces the parameters. A Nothing filter leaves
				' them as created.
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			' The request overload lets callers adjust a CreateRequest result before loading.
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Get results of NewDataListsList data list as array of NewDataListsListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As NewDataListsListRow()
			' The shared factory turns each result row's values into a NewDataListsListRow.
			Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of NewDataListsListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
