Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

	''' <summary>
	''' Provides methods for manipulating the list of '<see cref="TasksList">tasks</see>'.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class TasksList

		''' <summary>
		''' The private constructor blocks instances, so the class is used only through its shared
		''' members.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

#Region "Fields"

		''' <summary>The unique identifier for this type of WebAPI DataList.</summary>
		Private Shared ReadOnly _specId As Global.System.Guid

		''' <summary>The delegate for creating list row object of the proper DataList type.</summary>
		Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.TasksListRow) = AddressOf CreateListRow

#End Region

#Region "Properties"

		''' <summary>
		''' Gets the unique identifier for this type of WebAPI DataList
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

#End Region

#Region "Methods"

#Region "Module (Shared) Methods"

		''' <summary>
		''' Creates a row object for this type of DataList.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.TasksListRow
			' The row's Friend constructor reads the string columns by position, with ImageKey
			' first.
			Return New Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.TasksListRow(rowValues)
		End Function

		''' <summary>
		''' Creates the data list load request.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider with which to make the request.</param>
		Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' This is public so a caller can change the request before passing it to the GetRows
			' overload that takes a request.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Synchronously executes request using the specified provider
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider with which to make the request.</param>
		Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.TasksListRow()
			' This list has no filter type. The request goes out with only what CreateRequest set.
			Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' A request built by CreateRequest and passed to the other overload gives the same
			' result as this call.
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Synchronously executes request using the specified provider
		''' </summary>
		''' <param name="provider">The Data Provider.</param>
		Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.TasksListRow()
				' Both GetRows overloads end here. One typed row is built from each row of string
				' values.
				Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of TasksListRow)(provider, _rowFactoryDelegate, request)
		End Function

#End Region

#End Region

	End Class
End Namespace
