Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel

Namespace DataLists.Constituent
' <summary>
''' Use this filter when retrieving rows from the <see cref="ConstituentHistoryList" />.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class ConstituentHistoryListFilterData
    
  ''' <summary>
  ''' Nullable, so if left unset it boxes to Nothing in BuildDataFormItemForFilter.
  ''' </summary>
  Public Property USERID() As Nullable(Of System.Guid)
  
  ''' <summary>
  ''' Defaults to All (0). A new filter therefore always carries an action type, even when the
  ''' caller sets only USERID or DATE.
  ''' </summary>
  Public Property ACTIONTYPECODE() As ConstituentHistoryListFilterData.ACTIONTYPECODEVALUES = ConstituentHistoryListFilterData.ACTIONTYPECODEVALUES.All
  
  ''' <summary>
  ''' Bracketed because Date is a VB keyword. The parameter is still sent under the name "DATE".
  ''' </summary>
  Public Property [DATE]() As Nullable(Of Date)
  
  
  ''' <summary>
  ''' ACTIONTYPECODE is a value type, so its val is never Nothing. Only USERID and DATE can come
  ''' through as Nothing.
  ''' </summary>
  Friend Function BuildDataFormItemForFilter() As DataFormItem
    
    Dim filterData As New DataFormItem
    Dim val As Object = Nothing
    
    val = USERID
    filterData.SetValueIfNotNull("USERID", val)
    
    val = ACTIONTYPECODE
    filterData.SetValueIfNotNull("ACTIONTYPECODE", val)
    
    val = [DATE]
    filterData.SetValueIfNotNull("DATE", val)
    
      If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
      Return Nothing
    End If

    Return filterData

  End Function
  
    Public enum ACTIONTYPECODEVALUES

    All = 0

    Inserts = 1

    Updates = 2

    Deletes = 3

      End enum

End Class

''' <summary>
''' An object that represents a list of ConstituentHistory Data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentHistoryList

  ''' <summary>
  ''' Identifies the history list. CreateRequest puts it on each request, and the column check
  ''' receives it when rows are built.
  ''' </summary>
  Private Shared ReadOnly _specId As New System.Guid("b653afc9-e823-4beb-911d-8e276d2a826b")
  ''' <summary>
  ''' Created once and shared by every load.
  ''' </summary>
  Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentHistoryListRow) = AddressOf CreateListRow

  ''' <summary>
  ''' Private because every member is Shared and the class is never instantiated.
  ''' </summary>
  Private Sub New()
  End Sub

  ''' <summary>
  ''' The spec ID for this DataList
  ''' </summary>    
  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
  End Property
  
  ''' <summary>
  ''' Creates rows. 
  ''' </summary>
  ''' <param name="rowValues">The row values to create the row with</param>
  ''' <returns>
  ''' A <see cref="ConstituentHistoryListRow" />
  ''' </returns>    
  Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentHistoryListRow
    Return New ConstituentHistoryListRow(rowValues)
  End Function

  ''' <summary>
  ''' Creates a DataListLoadRequest. 
  ''' </summary>    
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <returns>
  ''' A new <see cref="ServiceProxy.DataListLoadRequest" />
  ''' </returns>    
  Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
    Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
  End Function
   
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentHistoryListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="recordID">The get the data for</param>
  ''' <param name="filter">The filter used when loading rows. Optionally provide a <see cref="ConstituentHistoryListFilterData" /> object or null.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentHistoryListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>  
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentHistoryListFilterData) As ConstituentHistoryListRow()
  
    ' Checked before any request exists. Null or empty throws ArgumentException, but whitespace
    ' passes through to the service.
    If String.IsNullOrEmpty(recordID) Then
      Throw New ArgumentException("recordID is required for this datalist.", "recordID")
    End If
    Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
    request.ContextRecordID = recordID
    ' With no filter, Parameters stays as CreateRequest left it. A filter object always adds at
    ' least ACTIONTYPECODE.
    If filter IsNot Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
    Return GetRows(provider, request)

  End Function  
  
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentHistoryListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="request">The <see cref="ServiceProxy.DataListLoadRequest" /> that specifies the DataList spec and parameters.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentHistoryListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>    
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentHistoryListRow()
    ' Pass a request from CreateRequest so that its SpecId matches the column layout this row
    ' factory reads.
    Return DataListServices.GetListRows(Of ConstituentHistoryListRow)(provider, _rowFactoryDelegate, request)
  End Function

End Class

''' <summary>
''' An object that represents a row of ConstituentHistory data. 
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.Serializable()> _
Public NotInheritable Class ConstituentHistoryListRow
        
  '''<summary>
  ''' Column name [RecordID]
  '''</summary>
  Public Property [RecordID]() As System.Guid
  
  '''<summary>
  ''' Column name [Date]
  '''</summary>
  Public Property [Date]() As Nullable(Of Date)
  
  '''<summary>
  ''' Column name [Action]
  '''</summary>
  Public Property [Action]() As String
  
  '''<summary>
  ''' Column name [Field_Changed]
  '''</summary>
  Public Property [Field_Changed]() As String
  
  '''<summary>
  ''' Column name [Value_Before]
  '''</summary>
  Public Property [Value_Before]() As String
  
  '''<summary>
  ''' Column name [Value_After]
  '''</summary>
  Public Property [Value_After]() As String
  
  '''<summary>
  ''' Column name [User]
  '''</summary>
  Public Property [User]() As String
  
  '''<summary>
  ''' Column name [Process]
  '''</summary>
  Public Property [Process]() As String
  
  '''<summary>
  ''' Column name [Application]
  '''</summary>
  Public Property [Application]() As String
  
  '''<summary>
  ''' Column name [Sequence]
  '''</summary>
  Public Property [Sequence]() As Integer
  
  '''<summary>
  ''' Column name [Action_sort]
  '''</summary>
  Public Property [Action_sort]() As Integer
  
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Internal constructor to create a row based on data list output values.
  ''' </summary>
  ''' <param name="dataListRowValues">The values to use when creating this row.</param>    
  Friend Sub New(ByVal dataListRowValues As String())
    
    ' Values are read by position, so the index order below must match the spec's output column
    ' order.
    DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, ConstituentHistoryList.SpecId)
        
    Me.[RecordID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
    
    ' Date is nullable, so a history row may carry no timestamp.
    Me.[Date] = DataListUtility.DataListStringValueToDate(dataListRowValues(1))  
    
    Me.[Action] = dataListRowValues(2)
    
    Me.[Field_Changed] = dataListRowValues(3)
    
    Me.[Value_Before] = dataListRowValues(4)
    
    Me.[Value_After] = dataListRowValues(5)
    
    Me.[User] = dataListRowValues(6)
    
    Me.[Process] = dataListRowValues(7)
    
    Me.[Application] = dataListRowValues(8)
    
    ' Sequence and Action_sort are plain Integers with no missing state, so the converter's result
    ' for each column is stored as it comes.
    Me.[Sequence] = DataListUtility.DataListStringValueToInt(dataListRowValues(9))  
    
    Me.[Action_sort] = DataListUtility.DataListStringValueToInt(dataListRowValues(10))  
    
  End Sub
        
End Class

End Namespace
