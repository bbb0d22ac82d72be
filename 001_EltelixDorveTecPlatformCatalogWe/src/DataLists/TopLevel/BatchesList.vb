' Retrieves batch records from the data list named by a fixed spec Guid and converts each record
' into a BatchesListRow with 22 typed fields. Callers can pass a BatchesListFilterData, whose set
' properties become the request Parameters. They can also build a request through CreateRequest,
' adjust it, and pass it to the request-based GetRows. Both routes end in
' DataListServices.GetListRows, which calls the shared row factory delegate for each row's string
' array. The row constructor relies on the column order of that array, so the list spec and the
' index mapping must change together.
Imports System
Imports Eltelix.DorveTec.WebApi.Utilities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Summary description for BatchesList.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchesList

   ''' <summary>
   ''' Private, so the list is reached only through its shared members.
   ''' </summary>
   Private Sub New()
   End Sub

   Public Shared ReadOnly Property SpecId As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   ''' Fixed Guid sent with every request and passed to the row constructor's column check.
   ''' </summary>
   Private Shared ReadOnly _specId As Guid = New Guid("64130fcd-9adf-413e-b5cd-17b4b9348b21")

   ''' <summary>
   ''' Public, so a caller can set request options before passing the request to the request-based
   ''' GetRows. The filter overload also starts here.
   ''' </summary>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
      Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchesListRow
      Return New BatchesListRow(rowValues)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BatchesListFilterData) As BatchesListRow()
      Dim listRequest As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' Only a supplied filter touches Parameters, and its builder can still hand back Nothing, in
      ' which case Nothing is assigned.
      If filter IsNot Nothing Then
         listRequest.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return GetRows(provider, listRequest)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As BatchesListRow()
      Return WebAPI.DataListServices.GetListRows(Of BatchesListRow)(provider, _rowFactoryDelegate, request)
   End Function

   ''' <summary>
   ''' Single shared delegate over CreateListRow, given to GetListRows on every call.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BatchesListRow) = AddressOf CreateListRow
End Class

''' <summary>
''' Summary description for BatchesListRow.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchesListRow

   Public Sub New()
   End Sub

   ''' <summary>
   ''' Reads indexes 0 to 21 by position after the column check. Guid, date, Boolean and Byte
   ''' columns are converted through DataListUtility, and the rest stay as strings. For example,
   ''' index 19 becomes BATCHSTATUSCODE as a Byte, while index 16 is stored in BATCHDESIGN as plain
   ''' text even though the filter's BATCHDESIGN is a Guid.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues() As String)
      WebAPI.DataListServices.ValidateDataListOutputColumnCount(21, dataListRowValues, BatchesList.SpecId)
      Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me.BATCHNUMBER = dataListRowValues(1)
      Me.DESCRIPTION = dataListRowValues(2)
      Me.OWNER = dataListRowValues(3)
      Me.STATUS = dataListRowValues(4)
      Me.CATEGORY = dataListRowValues(5)
      Me.COMMENTS = dataListRowValues(6)
      Me.DATECHANGED = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
      Me.REPORTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(8))
      Me.TASKSAVAILABLE = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
      Me.ENABLECOMMIT = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
      Me.ENABLEEDIT = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
      Me.BATCHDELETERECORDOPERATIONID = DataListUtility.DataListStringValueToGuid(dataListRowValues(12))
      Me.Overdue = DataListUtility.DataListStringValueToBool(dataListRowValues(13))
      Me.Image = dataListRowValues(14)
      Me.INEXCEPTIONCHAIN = DataListUtility.DataListStringValueToBool(dataListRowValues(15))
      Me.BATCHDESIGN = dataListRowValues(16)
      Me.ISCUSTOM = DataListUtility.DataListStringValueToBool(dataListRowValues(17))
      Me.DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(18))
      Me.BATCHSTATUSCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(19))
      Me.APPLOCKFREE = DataListUtility.DataListStringValueToBool(dataListRowValues(20))
      Me.PARENTCOMMITTED = DataListUtility.DataListStringValueToBool(dataListRowValues(21))
   End Sub

   Public Property ID As Guid

   Public Property BATCHNUMBER As String

   Public Property DESCRIPTION As String

   Public Property OWNER As String

   Public Property [STATUS] As String

   Public Property CATEGORY As String

   Public Property COMMENTS As String

   ''' <summary>
   ''' Nullable, so DATECHANGED can hold no date, unlike REPORTID and the Boolean fields, which
   ''' always hold a value.
   ''' </summary>
   Public Property DATECHANGED As Nullable(Of DateTime)

   Public Property REPORTID As Guid

   Public Property TASKSAVAILABLE As Boolean

   Public Property ENABLECOMMIT As Boolean

   Public Property ENABLEEDIT As Boolean

   Public Property BATCHDELETERECORDOPERATIONID As Guid

   Public Property Overdue As Boolean

   Public Property Image As String

   Public Property INEXCEPTIONCHAIN As Boolean

   Public Property BATCHDESIGN As String

   Public Property ISCUSTOM As Boolean

   Public Property DATEADDED As Nullable(Of DateTime)

   Public Property BATCHSTATUSCODE As Byte

   Public Property APPLOCKFREE As Boolean

   Public Property PARENTCOMMITTED As Boolean
End Class

''' <summary>
''' Summary description for BatchesListFilterData.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchesListFilterData
   ''' <summary>
   ''' Nullable Guid here, while the row's BATCHDESIGN column is kept as a string, so the two are
   ''' not interchangeable.
   ''' </summary>
   Public Property BATCHDESIGN As Nullable(Of Guid)

   Public Property CATEGORY As String

   Public Property OWNER As Nullable(Of Guid)

   ''' <summary>
   ''' Each property is boxed into tempValue before it is handed to SetValueIfNotNull. An unset
   ''' Nullable(Of Guid) boxes to Nothing, and an unset CATEGORY is already Nothing. If the item's
   ''' Values is Nothing or empty afterwards, Nothing is returned instead of an empty item.
   ''' </summary>
   Friend Function BuildDataFormItemForFilter() As DataFormItem
      Dim filterValues As New DataFormItem()
      Dim tempValue As Object = Nothing

      tempValue = Me.BATCHDESIGN
      filterValues.SetValueIfNotNull("BATCHDESIGN", tempValue)
      tempValue = Me.CATEGORY
      filterValues.SetValueIfNotNull("CATEGORY", tempValue)
      tempValue = Me.OWNER
      filterValues.SetValueIfNotNull("OWNER", tempValue)

      If filterValues.Values Is Nothing OrElse filterValues.Values.Count = 0 Then
         Return Nothing
      End If
      Return filterValues
   End Function
End Class

End Namespace
