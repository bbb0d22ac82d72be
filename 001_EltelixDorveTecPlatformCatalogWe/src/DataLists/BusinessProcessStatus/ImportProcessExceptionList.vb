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
	''' The static wrapper class provides shared methods used to retrieve <see cref="ImportProcessExceptionListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ImportProcessExceptionList

		''' <summary>
		''' The GUID identifying the server-side list of import exceptions. Every request this class
		''' builds uses it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("bab7c989-dc70-460b-98fd-53c16a109f3f")
		''' <summary>
		''' Created once per type and reused. It only routes each raw row array to CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ImportProcessExceptionListRow) = AddressOf CreateListRow

		''' <summary>
		''' Blocks instantiation; all access goes through Shared members.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Callers can read the SpecId to build requests but cannot replace it.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As ImportProcessExceptionListRow

			' Converts one raw row array into one ImportProcessExceptionListRow.
			Return New ImportProcessExceptionListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Returns a request holding just the SpecId. The context record is added by the
			' recordID overload or by the caller.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="ImportProcessExceptionListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <returns>An array of <see cref="ImportProcessExceptionListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ImportProcessExceptionListRow()

			' Rejects Nothing and "" alike, before the provider is used at all.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Ties the request to the record whose exceptions are wanted.
			request.ContextRecordID = recordID

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="ImportProcessExceptionListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ImportProcessExceptionListRow()

			' No validation is done on the request here, so a hand-built one must already carry
			' its context record.
			Return DataListServices.GetListRows(Of ImportProcessExceptionListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
