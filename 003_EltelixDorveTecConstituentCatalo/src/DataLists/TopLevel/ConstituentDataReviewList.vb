' Wraps a constituent data review list identified by a fixed spec Guid. GetRows builds a request
' from that SpecId and, when a filter is given, replaces its parameters with the filter's built
' item. It returns the rows that DataListServices.GetListRows creates through the shared
' CreateListRow factory.
#Region "Option Statements"

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region "Imports"

Imports System
Imports System.Diagnostics.CodeAnalysis
Imports System.Runtime.InteropServices
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataListServices
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.DataLists
Imports Eltelix.DorveTec.XmlTypes.ServiceModel

#End Region

Namespace DataLists.TopLevel

#Region "DataList Class: ConstituentDataReviewList"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewList
		Private Sub New()
		End Sub
		''' <summary>
		''' Set once when the type initializes; CreateRequest reads it through SpecId for every
		''' request.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("30e4a65c-ac58-4241-8f75-879c4363feee")
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentDataReviewListRow) = AddressOf CreateListRow
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentDataReviewListRow
			Return New ConstituentDataReviewListRow(rowValues)
		End Function
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' A Nothing filter leaves the request's parameters as CreateDataListLoadRequest set them.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentDataReviewListFilterData) As ConstituentDataReviewListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If

			Return GetRows(provider, request)
		End Function
		''' <summary>
		''' Takes a prepared request directly, so callers can change it after CreateRequest and
		''' before rows are loaded.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentDataReviewListRow()
			Return DataListServices.GetListRows(Of ConstituentDataReviewListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class

#End Region

#Region "DataList Output Row Class: ConstituentDataReviewListRow"

#End Region

End Namespace
