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

Namespace DataLists.BusinessProcess

	''' <summary>
	''' The static wrapper class provides shared methods used to retrieve <see cref="BusinessProcessTaskReferencesListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BusinessProcessTaskReferencesList

		''' <summary>
		''' The GUID of the server-side list of business process task references. Each request from
		''' this class carries it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("14b1a4af-4e49-4b34-a599-5466bb2096d8")
		''' <summary>
		''' Created once and shared. It only passes each raw row array to CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BusinessProcessTaskReferencesListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, so the Shared-only class is never instantiated.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Callers can read the SpecId to build requests but have no way to reassign it.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As BusinessProcessTaskReferencesListRow

			' Wraps each raw row array in a typed BusinessProcessTaskReferencesListRow.
			Return New BusinessProcessTaskReferencesListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' The new request holds only the SpecId; the context record is filled in afterwards.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="BusinessProcessTaskReferencesListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <returns>An array of <see cref="BusinessProcessTaskReferencesListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessTaskReferencesListRow()

			' Both Nothing and "" are refused before any request is built, so no server call
			' happens.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Binds the request to the record whose task references are listed.
			request.ContextRecordID = recordID

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="BusinessProcessTaskReferencesListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As BusinessProcessTaskReferencesListRow()

			' The request is sent unchanged; a caller-built request must already name its record.
			Return DataListServices.GetListRows(Of BusinessProcessTaskReferencesListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
