#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace DataLists.Country

	''' <summary>
	''' The static wrapper class provides shared methods used to retrieve <see cref="StateListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class StateList

		''' <summary>
		''' The GUID of the server-side state list. Every request this class builds carries it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("a9926fd2-6606-4a45-b53f-0ed0338a6d22")
		''' <summary>
		''' Created once for the type and shared by all GetRows calls; it only forwards raw rows to
		''' CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of StateListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, so no instance of this Shared-only class can be made.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Read-only, so callers can build requests for this list without changing its id.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As StateListRow

			' Produces one StateListRow per raw row array.
			Return New StateListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Only the SpecId is set. The record and any filter parameters are added by GetRows or
			' by the caller.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="StateListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <param name="filter">An instance of <see cref="StateListFilterData"/> that contains parameters needed for the request.</param>
		''' <returns>An array of <see cref="StateListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As StateListFilterData) As StateListRow()

			' recordID is checked before the filter, and both Nothing and "" throw before any
			' request is built.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Scopes the request to the given record.
			request.ContextRecordID = recordID

			' When filter is Nothing, Parameters are left exactly as CreateRequest produced them.
			' Otherwise they are replaced by what the filter builds.
			If filter IsNot Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="StateListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As StateListRow()

			' Sends the request unchanged, with no check on its record or parameters.
			Return DataListServices.GetListRows(Of StateListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
