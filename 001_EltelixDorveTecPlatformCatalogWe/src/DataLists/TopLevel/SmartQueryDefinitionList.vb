Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

	''' <summary>
	''' Provides methods for manipulating the list of '<see cref="SmartQueryDefinitionList">Smart Query Definitions</see>'.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartQueryDefinitionList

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
		Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SmartQueryDefinitionListRow) = AddressOf CreateListRow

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
		Private Shared Function CreateListRow(ByVal rowValues As String()) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SmartQueryDefinitionListRow
			' Row parsing happens in the row type's Friend constructor, which reads the string
			' columns by position.
			Return New Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SmartQueryDefinitionListRow(rowValues)
		End Function

		''' <summary>
		''' Creates the data list load request.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider with which to make the request.</param>
		Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' This is public so a caller can get the request, change it, and pass it to the
			' GetRows overload that takes a request.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Synchronously executes request using the specified provider and filter
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider with which to make the request.</param>
		''' <param name="filter">The filter.</param>
		Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SmartQueryDefinitionListFilterData) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SmartQueryDefinitionListRow()
			' A fresh request is built on every call, so filters from earlier calls are never
			' carried over.
			Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' A Nothing filter leaves the request's parameters as CreateRequest made them.
			If (filter IsNot Nothing) Then
				' This may assign Nothing when the filter has no values set. The request then goes
				' out without parameters, the same as passing no filter.
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Synchronously executes request using the specified provider
		''' </summary>
		''' <param name="provider">The Data Provider.</param>
		Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SmartQueryDefinitionListRow()
				' Both GetRows overloads end here. Each returned array element is a typed row
				' built from one row of string values.
				Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SmartQueryDefinitionListRow)(provider, _rowFactoryDelegate, request)
		End Function

#End Region

#End Region

	End Class
End Namespace
