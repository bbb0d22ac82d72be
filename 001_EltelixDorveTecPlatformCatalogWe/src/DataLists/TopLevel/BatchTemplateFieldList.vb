' Fetches the rows of a data list, optionally scoped by a batch template Guid, and exposes each
' row as two strings. The filter-based GetRows creates a request from the fixed spec Guid, lets
' BatchTemplateFieldListFilterData turn its set value into a DataFormItem for the request
' Parameters, and then calls the request-based GetRows. That overload hands the provider, the
' shared row factory delegate and the request to DataListServices.GetListRows, which feeds each
' row's string array through the delegate into the Friend row constructor.
Imports System
Imports Eltelix.DorveTec.WebApi.Utilities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Summary description for BatchTemplateFieldList.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchTemplateFieldList

   Private Sub New()
   End Sub

   Public Shared ReadOnly Property SpecId As Guid
      Get
         Return _specId
      End Get
   End Property

   Private Shared ReadOnly _specId As Guid = New Guid("f9bb8d30-c441-4005-ba91-84600fc5639c")

   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
      Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchTemplateFieldListRow
      Return New BatchTemplateFieldListRow(rowValues)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BatchTemplateFieldListFilterData) As BatchTemplateFieldListRow()
      Dim listRequest As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' A Nothing filter leaves Parameters as CreateRequest produced it. A filter with no value
      ' set makes BuildDataFormItemForFilter return Nothing, and that Nothing is then assigned.
      If filter IsNot Nothing Then
         listRequest.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return GetRows(provider, listRequest)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As BatchTemplateFieldListRow()
      Return WebAPI.DataListServices.GetListRows(Of BatchTemplateFieldListRow)(provider, _rowFactoryDelegate, request)
   End Function

   ''' <summary>
   ''' Shared delegate over the private CreateListRow, passed to GetListRows so it can create typed
   ''' rows without calling the Friend constructor itself.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BatchTemplateFieldListRow) = AddressOf CreateListRow
End Class

''' <summary>
''' Summary description for BatchTemplateFieldListRow.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchTemplateFieldListRow

   Public Sub New()
   End Sub

   ''' <summary>
   ''' Copies index 0 into FormMetaData and index 1 into SPECXML after the column check, with no
   ''' parsing of either value.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues() As String)
      WebAPI.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, BatchTemplateFieldList.SpecId)
      Me.FormMetaData = dataListRowValues(0)
      Me.SPECXML = dataListRowValues(1)
   End Sub

   Public Property FormMetaData As String

   Public Property SPECXML As String
End Class

''' <summary>
''' Summary description for BatchTemplateFieldListFilterData.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchTemplateFieldListFilterData
   Public Property BATCHTEMPLATEID As Nullable(Of Guid)

   ''' <summary>
   ''' Boxing the Nullable BATCHTEMPLATEID into an Object gives Nothing when it has no value, for
   ''' example when the property was never set. If the item's Values ends up Nothing or empty, the
   ''' method returns Nothing instead of an empty item.
   ''' </summary>
   Friend Function BuildDataFormItemForFilter() As DataFormItem
      Dim filterValues As New DataFormItem()
      Dim tempValue As Object = Nothing

      tempValue = Me.BATCHTEMPLATEID
      filterValues.SetValueIfNotNull("BATCHTEMPLATEID", tempValue)

      If filterValues.Values Is Nothing OrElse filterValues.Values.Count = 0 Then
         Return Nothing
      End If
      Return filterValues
   End Function
End Class

End Namespace
