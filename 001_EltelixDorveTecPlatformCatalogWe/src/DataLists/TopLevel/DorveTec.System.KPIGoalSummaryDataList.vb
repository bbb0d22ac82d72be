Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

#Region "Containing class of static methods and properties"

	''' <summary>
	''' Entry point for the KPI goal summary list. It builds requests for one fixed spec ID and
	''' hands each returned string row to KPIGoalSummaryDataListRow.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIGoalSummaryDataList

		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of KPIGoalSummaryDataListRow)

		''' <summary>
		''' Runs once for the type before first use, so all requests in this class share one spec ID
		''' and one row factory.
		''' </summary>
		Shared Sub New()
			_specId = New Guid("b471bdb3-cbe8-4c00-a24e-22a4a150ac75")
			_rowFactoryDelegate = New DataListRowFactoryDelegate(Of KPIGoalSummaryDataListRow)(AddressOf CreateListRow)
		End Sub

		''' <summary>Private Constructor so this class cannot be instantiated</summary>
		Private Sub New()
		End Sub

		''' <summary>The Spec ID for this data list</summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues() As String) As KPIGoalSummaryDataListRow
			Return New KPIGoalSummaryDataListRow(rowValues)
		End Function

		''' <summary>Creates the initial request for this data list. Add filters, etc.
		''' to the request and pass it into GetRows to get the data</summary>
		Public Shared Function CreateRequest( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) _
		 As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>Runs the list with the provided filter data (can be Nothing)''' and returns the result rows.</summary>
		''' <param name="provider">The provider to use to run the list</param>
		''' <param name="filter">The filter to use or Nothing if no filter.</param>
		''' <returns>An array of list row objects</returns>
		Public Shared Function GetRows( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		 ByVal filter As KPIGoalSummaryDataListFilterData) As KPIGoalSummaryDataListRow()
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' With no filter, Parameters keeps whatever CreateRequest set. Otherwise it is
			' replaced by the filter's item.
			If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
			Return GetRows(provider, request)
		End Function

		''' <summary>Runs the list with the provided request (and allows you to make changes 
		''' to the request) and returns the result rows.</summary>
		''' <param name="provider">The provider to use to run the list</param>
		''' <param name="request">The request to use</param>
		''' <returns>An array of list row objects</returns>
		Public Shared Function GetRows( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		 ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) _
		 As KPIGoalSummaryDataListRow()
			' Both GetRows overloads end here, with the shared row factory building one row for
			' each returned value array.
			Return DataListServices.GetListRows(Of KPIGoalSummaryDataListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

#End Region

End Namespace
