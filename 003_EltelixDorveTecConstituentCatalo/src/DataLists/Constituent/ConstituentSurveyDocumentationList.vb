' Loads the survey documentation list for one context record. It builds a DataListLoadRequest with
' this list's SpecId, sets the context record, optionally attaches filter parameters, and passes
' the request with a row-factory delegate to DataListServices.GetListRows.
Option Infer On

Imports System
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.DataFormWebServiceProxy

Namespace DataLists.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSurveyDocumentationList
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a107218c-b426-4ad5-0035-000100000000")
		
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return ConstituentSurveyDocumentationList._specId
			End Get
		End Property
		
		''' <summary>
		''' Created once and handed to GetListRows, which uses CreateListRow to build each
		''' ConstituentSurveyDocumentationListRow from its string values.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentSurveyDocumentationListRow) = AddressOf ConstituentSurveyDocumentationList.CreateListRow
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentSurveyDocumentationListRow
			Return New ConstituentSurveyDocumentationListRow(rowValues)
		End Function
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Nothing or an empty record ID throws ArgumentException before a request exists; the
		''' filter may be Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentSurveyDocumentationListFilterData) As ConstituentSurveyDocumentationListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			
			Dim request As DataListLoadRequest = ConstituentSurveyDocumentationList.CreateRequest(provider)
			request.ContextRecordID = recordID
			
			' A given filter replaces Parameters with whatever BuildDataFormItemForFilter returns,
			' which may itself be Nothing.
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			
			Return ConstituentSurveyDocumentationList.GetRows(provider, request)
		End Function
		
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentSurveyDocumentationListRow()
			' Shared by both overloads; a request passed straight in skips the record ID check.
			Return DataListServices.GetListRows(Of ConstituentSurveyDocumentationListRow)(provider, ConstituentSurveyDocumentationList._rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
