Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' Entry point for the acquisition member name list. It has no instance state, so all members
	''' are Shared.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AcquisitionMemberNameList
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AcquisitionMemberNameListRow) = AddressOf CreateListRow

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
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AcquisitionMemberNameListRow
			Return New AcquisitionMemberNameListRow(rowValues)
		End Function

        ''' <summary>
        ''' Create a request object for the specified data list. This request can be used with the
        ''' <see cref="M:Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameList.GetRows(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest)"/> method. Or the
        ''' parameters can be manipulated if the filter form UI is available.
        ''' </summary>
        ''' <param name="provider">Provider to retrieve the spec from.</param>
        ''' <returns>A list load request object. </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, AcquisitionMemberNameList.SpecId)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified filter.
        ''' </summary>
        ''' <param name="provider">The provider that retrieves the resource.</param>
        ''' <param name="filter">The filter to be used.</param>
        ''' <returns>A rows array</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As AcquisitionMemberNameListFilterData) As AcquisitionMemberNameListRow()
			' No record ID is required or set. The request carries only what CreateRequest and the
			' filter supply.
			Dim dataListLoadRequest As DataListLoadRequest = AcquisitionMemberNameList.CreateRequest(provider)
			' A Nothing filter leaves Parameters as CreateRequest built them.
			If filter IsNot Nothing Then
				' Returns Nothing when neither filter value was added, and that Nothing overwrites
				' Parameters.
				dataListLoadRequest.Parameters = filter.BuildDataFormItemForFilter()
			End If

			Return AcquisitionMemberNameList.GetRows(provider, dataListLoadRequest)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified load request.
        ''' </summary>
        ''' <param name="provider">The provider that handles the web request.</param>
        ''' <param name="request">The data list load request.</param>
        ''' <returns>An array of rows from the specified data list.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As AcquisitionMemberNameListRow()
			' The request and row factory are passed to DataListServices unchanged.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
