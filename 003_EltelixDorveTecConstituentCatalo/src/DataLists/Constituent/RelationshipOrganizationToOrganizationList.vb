' Loads the organization-to-organization relationships of one context record as typed rows.
' GetRows checks the record ID, builds a request for SpecId and applies filter parameters when a
' filter is given. It then hands the request to DataListServices.GetListRows with the shared
' factory delegate. That delegate turns each returned string array into a row object.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToOrganizationList

		Private Sub New()
		End Sub

		''' <summary>
		''' Shared by CreateRequest and row validation, so both target the same list.
		''' </summary>
		Private Shared ReadOnly _specId As New Guid("9d204017-d643-433b-8c65-65cdbb112fc6")
		Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of RelationshipOrganizationToOrganizationListRow)(AddressOf CreateListRow)

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipOrganizationToOrganizationListRow
			Return New RelationshipOrganizationToOrganizationListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' An empty or Nothing recordID raises ArgumentException. A filter with no values set
		''' clears Parameters to Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipOrganizationToOrganizationListFilterData) As RelationshipOrganizationToOrganizationListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If

			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If

			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Lets a caller load rows from a request it prepared itself.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipOrganizationToOrganizationListRow()
    Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
  End Function

	End Class

End Namespace
