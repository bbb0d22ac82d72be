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
	''' The static wrapper class provides shared methods used to retrieve <see cref="CodeTableDataFormReferencesListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CodeTableDataFormReferencesList

		''' <summary>
		''' The GUID of the server-side list of data forms that reference a code table. It is
		''' stamped on every request built here.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("15ab68cd-d5f8-4575-b190-7d37f98f2772")
		''' <summary>
		''' A single delegate, created once, serves every GetRows call by forwarding raw rows to
		''' CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CodeTableDataFormReferencesListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, so the Shared-only class cannot be created.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Read-only, so the list's identity cannot be changed from outside.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As CodeTableDataFormReferencesListRow

			' Turns one raw row array into one CodeTableDataFormReferencesListRow.
			Return New CodeTableDataFormReferencesListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Only the SpecId is placed on the request; the context record is set afterwards.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="CodeTableDataFormReferencesListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <returns>An array of <see cref="CodeTableDataFormReferencesListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CodeTableDataFormReferencesListRow()

			' Rejects Nothing and "" before any request exists, so nothing is sent to the server.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Ties the request to the code table record whose references are wanted.
			request.ContextRecordID = recordID

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="CodeTableDataFormReferencesListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CodeTableDataFormReferencesListRow()

			' Passes the request through unchanged, with no check that a record was set.
			Return DataListServices.GetListRows(Of CodeTableDataFormReferencesListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
