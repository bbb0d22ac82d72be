Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Top level data list NewKPIsList.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewKPIsList
		''' <summary>
		''' Identifies the data list the service runs. Each row is validated against it.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New Guid("1d9ed4f5-0d92-43a3-a654-89fa85405f4d")
		''' <summary>
		''' Row factory delegate associated with top level data list NewKPIsList.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of NewKPIsListRow) = AddressOf CreateListRow

		''' <summary>
		''' The private constructor prevents instances, because only shared members exist.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' SpecId of NewKPIsList.
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Row factory delegate.
		''' </summary>
		Private Shared Function CreateListRow(rowValues As String()) As NewKPIsListRow
			Return New NewKPIsListRow(rowValues)
		End Function

		''' <summary>
		''' Creates a load request for NewKPIsList top level data list.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' The request names the list by SpecId alone, and the caller adds the parameters.
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Get results of NewKPIsList as array of NewKPIsListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As NewKPIsListFilterData) As NewKPIsListRow()
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				' A Nothing build result still replaces the parameters. A Nothing filter leaves
				' them as created.
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			' Callers can prepare their own request through CreateRequest and pass it to the
			' request overload.
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Get results of NewKPIsList data list as array of NewKPIsListRow.
		''' </summary>
		Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As NewKPIsListRow()
			' The shared factory builds one NewKPIsListRow from each row's string values.
			Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of NewKPIsListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
