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
	''' The static wrapper class provides shared methods used to retrieve <see cref="BusinessProcessOutputLabelTemplateListRow"/> instances from the server.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BusinessProcessOutputLabelTemplateList

		''' <summary>
		''' The SpecId ties this wrapper to one server-side list. Every request built here carries
		''' it, so changing it points all calls at a different list.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("ff0f5867-368c-48f1-9dc6-0f8ff7710eef")
		''' <summary>
		''' The delegate is created once for the type and reused by every GetRows call. It only
		''' forwards each raw row to CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BusinessProcessOutputLabelTemplateListRow) = AddressOf CreateListRow

		''' <summary>
		''' The private constructor keeps the class from being instantiated, since every member is
		''' Shared.
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' Gets the SpecId associated with this list.
		''' </summary>
		''' <value>A <see cref="System.Guid"/> containing the SpecId associated with this list.</value>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				' Exposed read-only so callers can build their own requests but cannot repoint the
				' list.
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates an instance of a list row that has not been assigned from the raw row values returned from the server.
		''' </summary>
		''' <param name="rowValues"></param>
		''' <returns></returns>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As BusinessProcessOutputLabelTemplateListRow

			' Each raw string array returned for a row becomes one typed row through the Friend
			' constructor of the row class.
			Return New BusinessProcessOutputLabelTemplateListRow(rowValues)

		End Function

		''' <summary>
		''' Creates the DataListLoadRequest instance.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> used to create the request.</param>
		''' <returns>A DataListLoadRequest initialized to retrieve the rows for this list.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' The request carries only the SpecId. The context record and any parameters are left
			' for the caller or the GetRows overload to fill in.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Gets <see cref="BusinessProcessOutputLabelTemplateListRow"/> rows for this dataList using the desired parameters.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="recordID">Identifies the primary record of the data form that contains the datalist that was requested.  The action taken by the service depends on the type of record.</param>
		''' <returns>An array of <see cref="BusinessProcessOutputLabelTemplateListRow"/> instances.</returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessOutputLabelTemplateListRow()

			' Null and empty are both rejected before any request is built, so a call without a
			' record never reaches the server.
			If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")

			Dim request As DataListLoadRequest = CreateRequest(provider)
			' The record must be set after creation, because CreateRequest knows nothing about it.
			request.ContextRecordID = recordID

			Return GetRows(provider, request)

		End Function

		''' <summary>
		''' Gets <see cref="BusinessProcessOutputLabelTemplateListRow"/> rows for this dataList form a fully initialized request.
		''' </summary>
		''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> used to initialize and execute the request.</param>
		''' <param name="request">A <see cref="DataListLoadRequest"/> that has been initialized with the parameters needed for the request.</param>
		''' <returns></returns>
		Public Shared Overloads Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As BusinessProcessOutputLabelTemplateListRow()

			' ContextRecordID is not checked here. A request built by hand must already hold
			' everything this list needs.
			Return DataListServices.GetListRows(Of BusinessProcessOutputLabelTemplateListRow)(provider, _rowFactoryDelegate, request)

		End Function

	End Class

End Namespace
