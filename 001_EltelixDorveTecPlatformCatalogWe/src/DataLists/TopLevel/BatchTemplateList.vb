' Loads the rows of the data list named by a fixed spec Guid as BatchTemplateListRow objects,
' optionally narrowed by a BatchTemplateListFilterData. The filter-based GetRows builds a request
' with CreateRequest and, when a filter is given, copies the result of its
' BuildDataFormItemForFilter into the request Parameters. It then passes the request to the second
' GetRows. That overload calls DataListServices.GetListRows with the shared factory delegate,
' which wraps each row's string array through CreateListRow.
Imports System
Imports Eltelix.DorveTec.WebApi.Utilities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Summary description for BatchTemplateList.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchTemplateList

   Private Sub New()
   End Sub

   Public Shared ReadOnly Property SpecId As Guid
      Get
         Return _specId
      End Get
   End Property

   Private Shared ReadOnly _specId As Guid = New Guid("e8987bfa-6edb-458e-ad40-9f7a5ec29381")

   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
      Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchTemplateListRow
      Return New BatchTemplateListRow(rowValues)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BatchTemplateListFilterData) As BatchTemplateListRow()
      Dim listRequest As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' With a Nothing filter, the request is sent as CreateRequest built it.
      If filter IsNot Nothing Then
         listRequest.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return GetRows(provider, listRequest)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As BatchTemplateListRow()
      Return WebAPI.DataListServices.GetListRows(Of BatchTemplateListRow)(provider, _rowFactoryDelegate, request)
   End Function

   ''' <summary>
   ''' Created once from CreateListRow and shared by all GetRows calls.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BatchTemplateListRow) = AddressOf CreateListRow
End Class

End Namespace
