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

Namespace DataLists.BusinessProcessOutputTableKey

	''' <summary>
	''' The static wrapper class provides shared methods used to retrieve <see cref="BusinessProcessOutputLetterTemplateListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BusinessProcessOutputLetterTemplateList

		''' <summary>
		''' This GUID names the server-side list for letter templates. CreateRequest stamps it on
		''' every request, so editing it redirects all calls.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("23d3d8fd-5d13-4bf1-894b-020eb3495a2a")
		''' <summary>
		''' Built once when the type initializes and shared by every GetRows call. It does nothing
		''' but hand each row array to CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BusinessProcessOutputLetterTemplateListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so no instance can be made; the class only groups Shared members.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Read-only access lets outside code create a request for this list without being
				' able to change which list it is.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As BusinessProcessOutputLetterTemplateListRow

			' One typed row is produced per raw string array the server returns.
			Return New BusinessProcessOutputLetterTemplateListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Only the SpecId is set here. ContextRecordID and Parameters stay for the caller or
			' the recordID overload.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="BusinessProcessOutputLetterTemplateListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <returns>An array of <see cref="BusinessProcessOutputLetterTemplateListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessOutputLetterTemplateListRow()

			' Both Nothing and "" throw ArgumentException before any request exists, so no server
			' call is made.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' Scopes the request to the given record; without it the request is not tied to any
			' record.
			request.ContextRecordID = recordID

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="BusinessProcessOutputLetterTemplateListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As BusinessProcessOutputLetterTemplateListRow()

			' This overload trusts the request as given and adds no checks of its own.
			Return DataListServices.GetListRows(Of BusinessProcessOutputLetterTemplateListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
