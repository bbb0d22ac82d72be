' Retrieves batch records from a second data list spec, whose rows use the batches list's columns
' plus a trailing site column, and whose filter adds a site filter mode. GetRows with a
' BatchesList2FilterData builds a request from the fixed spec Guid, attaches the filter's
' DataFormItem as Parameters when a filter is given, and calls the request-based GetRows. That
' overload runs DataListServices.GetListRows with the shared row factory delegate, so each row's
' string array passes through CreateListRow into the Friend BatchesList2Row constructor. A change
' to the spec's column order must be matched in the constructor's index mapping.
Imports System
Imports Eltelix.DorveTec.WebApi.Utilities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Summary description for BatchesList2.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchesList2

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
   ''' Fixed Guid for this spec, distinct from the batches list's Guid. It is sent with each request
   ''' and passed to the row's column check.
   ''' </summary>
   Private Shared ReadOnly _specId As Guid = New Guid("b7921199-7d31-46ee-aff0-e86f25761caf")

   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
      Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchesList2Row
      Return New BatchesList2Row(rowValues)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BatchesList2FilterData) As BatchesList2Row()
      Dim listRequest As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' A Nothing filter sends the request as CreateRequest created it. A supplied filter replaces
      ' Parameters with whatever its builder returns.
      If filter IsNot Nothing Then
         listRequest.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return GetRows(provider, listRequest)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As BatchesList2Row()
      Return WebAPI.DataListServices.GetListRows(Of BatchesList2Row)(provider, _rowFactoryDelegate, request)
   End Function

   ''' <summary>
   ''' Created once from CreateListRow and shared by every GetRows call.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BatchesList2Row) = AddressOf CreateListRow
End Class

''' <summary>
''' Summary description for BatchesList2Row.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchesList2Row

   Public Sub New()
   End Sub

   ''' <summary>
   ''' Uses the same mapping as the batches list row for indexes 0 to 21, then reads index 22 into
   ''' BATCHTEMPLATESITE as a string. The number passed to the column check is 22 here where the
   ''' other row passes 21, matching the one extra column.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues() As String)
      WebAPI.DataListServices.ValidateDataListOutputColumnCount(22, dataListRowValues, BatchesList2.SpecId)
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
      Me.BATCHTEMPLATESITE = dataListRowValues(22)
   End Sub

   Public Property ID As Guid

   Public Property BATCHNUMBER As String

   Public Property DESCRIPTION As String

   Public Property OWNER As String

   Public Property [STATUS] As String

   Public Property CATEGORY As String

   Public Property COMMENTS As String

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

   Public Property BATCHTEMPLATESITE As String
End Class

''' <summary>
''' Summary description for BatchesList2FilterData.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchesList2FilterData
   Public Property BATCHDESIGN As Nullable(Of Guid)

   Public Property CATEGORY As String

   Public Property OWNER As Nullable(Of Guid)

   ''' <summary>
   ''' Defaults to All_Sites (0) and is not Nullable, so every filter instance carries a mode even
   ''' when the caller never sets it.
   ''' </summary>
   Public Property SITEFILTERMODE As BatchesList2FilterData.SITEFILTERMODEVALUES = BatchesList2FilterData.SITEFILTERMODEVALUES.All_Sites

   ''' <summary>
   ''' The explicit values 0 to 3 fix each member's underlying integer, so reordering the members
   ''' does not change them.
   ''' </summary>
   Public Enum SITEFILTERMODEVALUES
      All_Sites = 0
      My_Site = 1
      My_SiteS_Branch = 2
      Selected_Sites = 3
   End Enum


   ''' <summary>
   ''' BATCHDESIGN and OWNER box to Nothing when unset, and CATEGORY can be Nothing. SITEFILTERMODE
   ''' is a non-nullable enum, so its boxed value is never Nothing, even at the default All_Sites.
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
      tempValue = Me.SITEFILTERMODE
      filterValues.SetValueIfNotNull("SITEFILTERMODE", tempValue)

      If filterValues.Values Is Nothing OrElse filterValues.Values.Count = 0 Then
         Return Nothing
      End If
      Return filterValues
   End Function
End Class

End Namespace
