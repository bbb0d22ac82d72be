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

Namespace DataLists.BusinessProcessStatus

	''' <summary>
	''' The static wrapper class provides shared methods used to retrieve <see cref="QueueProcessOutputDataListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class QueueProcessOutputDataList

		''' <summary>
		''' Identifies the server-side list of queue process outputs. All requests created here
		''' carry this value.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("81a832c9-d1a5-4aa3-aed4-7bf6f88b3ab9")
		''' <summary>
		''' A single shared delegate serves every GetRows call and forwards each raw row to
		''' CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of QueueProcessOutputDataListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so the class cannot be created; it exists only for its Shared members.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Read-only, so callers can build requests for this list but cannot change the
				' target.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As QueueProcessOutputDataListRow

			' Each raw row array yields one QueueProcessOutputDataListRow.
			Return New QueueProcessOutputDataListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Only the SpecId is filled in. The context record comes later, from the caller or the
			' recordID overload.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="QueueProcessOutputDataListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <returns>An array of <see cref="QueueProcessOutputDataListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As QueueProcessOutputDataListRow()

			' Nothing and "" both throw here, before any request is built or sent.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Scopes the list to the given record.
			request.ContextRecordID = recordID

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="QueueProcessOutputDataListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As QueueProcessOutputDataListRow()

			' Sends the request as it stands; nothing here checks that ContextRecordID was set.
			Return DataListServices.GetListRows(Of QueueProcessOutputDataListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
