#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


#End Region

Namespace DataLists.CodeTable

	''' <summary>
	''' The static wrapper class provides shared methods used to retrieve <see cref="CodeTableEntryListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CodeTableEntryList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Created once and shared by every GetRows call. It only routes raw rows to CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CodeTableEntryListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, so the class is never instantiated; it holds only Shared members.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Read-only, so callers can build requests for this list without being able to
				' alter its id.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As CodeTableEntryListRow

			' Produces one CodeTableEntryListRow per raw row array.
			Return New CodeTableEntryListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' The request carries only the SpecId. The record and the filter parameters are added
			' by GetRows or by the caller.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="CodeTableEntryListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <param name="filter">An instance of <see cref="CodeTableEntryListFilterData"/> that contains parameters needed for the request.</param>
		''' <returns>An array of <see cref="CodeTableEntryListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As CodeTableEntryListFilterData) As CodeTableEntryListRow()

			' recordID is checked first; filter may be Nothing and is handled below.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Scopes the request to the code table record whose entries are listed.
			request.ContextRecordID = recordID

			' Without a filter, Parameters keep whatever CreateRequest set. With a filter holding
			' no values, BuildDataFormItemForFilter returns Nothing, and Parameters is set to
			' Nothing.
			If filter IsNot Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="CodeTableEntryListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CodeTableEntryListRow()

			' Sends the request as built; this overload adds neither a record check nor a filter.
			Return DataListServices.GetListRows(Of CodeTableEntryListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
