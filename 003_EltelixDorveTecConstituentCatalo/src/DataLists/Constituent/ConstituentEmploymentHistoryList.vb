Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel

Namespace DataLists.Constituent
' <summary>
''' Use this filter when retrieving rows from the <see cref="ConstituentEmploymentHistoryList" />.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class ConstituentEmploymentHistoryListFilterData
    
  ''' <summary>
  ''' Nothing means no preference. Boxing an empty Nullable into val below yields Nothing, not
  ''' False.
  ''' </summary>
  Public Property INCLUDEINACTIVE() As Nullable(Of Boolean)
  
  
  ''' <summary>
  ''' Returns Nothing when the item holds no values, so an unused filter object adds no parameters
  ''' to the request.
  ''' </summary>
  Friend Function BuildDataFormItemForFilter() As DataFormItem
    
    Dim filterData As New DataFormItem
    Dim val As Object = Nothing
    
    val = INCLUDEINACTIVE
    filterData.SetValueIfNotNull("INCLUDEINACTIVE", val)
    
      If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
      Return Nothing
    End If

    Return filterData

  End Function

End Class

''' <summary>
''' An object that represents a list of ConstituentEmploymentHistory Data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentEmploymentHistoryList

  ''' <summary>
  ''' Identifies this list on the service. CreateRequest puts it on every request, and the row
  ''' constructor passes it to the column check.
  ''' </summary>
  Private Shared ReadOnly _specId As New System.Guid("b7f04e99-ced3-46af-af55-2f9bb57cdcc3")
  ''' <summary>
  ''' Created once and shared. Every load reuses this factory to turn one row's string values into a
  ''' typed row.
  ''' </summary>
  Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentEmploymentHistoryListRow) = AddressOf CreateListRow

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
  ''' A <see cref="ConstituentEmploymentHistoryListRow" />
  ''' </returns>    
  Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentEmploymentHistoryListRow
    Return New ConstituentEmploymentHistoryListRow(rowValues)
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
  ''' Loads an array of <see cref="ConstituentEmploymentHistoryListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="recordID">The get the data for</param>
  ''' <param name="filter">The filter used when loading rows. Optionally provide a <see cref="ConstituentEmploymentHistoryListFilterData" /> object or null.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentEmploymentHistoryListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>  
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentEmploymentHistoryListFilterData) As ConstituentEmploymentHistoryListRow()
  
    ' Checked before any request is built. Null or empty throws ArgumentException, but a
    ' whitespace-only ID still goes to the service.
    If String.IsNullOrEmpty(recordID) Then
      Throw New ArgumentException("recordID is required for this datalist.", "recordID")
    End If
    Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
    request.ContextRecordID = recordID
    ' With no filter, Parameters stays as CreateRequest left it. A filter with no values sets
    ' Parameters to Nothing.
    If filter IsNot Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
    Return GetRows(provider, request)

  End Function  
  
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentEmploymentHistoryListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="request">The <see cref="ServiceProxy.DataListLoadRequest" /> that specifies the DataList spec and parameters.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentEmploymentHistoryListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>    
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentEmploymentHistoryListRow()
    ' The request should come from CreateRequest so that it carries this list's SpecId, because
    ' the row factory only knows this list's column layout.
    Return DataListServices.GetListRows(Of ConstituentEmploymentHistoryListRow)(provider, _rowFactoryDelegate, request)
  End Function

End Class

''' <summary>
''' An object that represents a row of ConstituentEmploymentHistory data. 
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.Serializable()> _
Public NotInheritable Class ConstituentEmploymentHistoryListRow
        
  '''<summary>
  ''' Column name [RelationshipSetID]
  '''</summary>
  Public Property [RELATIONSHIPSETID]() As System.Guid
  
  '''<summary>
  ''' Column name [ID]
  '''</summary>
  Public Property [ID]() As System.Guid
  
  '''<summary>
  ''' Column name [ReciprocalID]
  '''</summary>
  Public Property [RECIPROCALID]() As System.Guid
  
  '''<summary>
  ''' Column name [Name]
  '''</summary>
  Public Property [NAME]() As String
  
  '''<summary>
  ''' Column name [JobTitle]
  '''</summary>
  Public Property [JOBTITLE]() As String
  
  '''<summary>
  ''' Column name [JobCategory]
  '''</summary>
  Public Property [JOBCATEGORY]() As String
  
  '''<summary>
  ''' Column name [CareerLevel]
  '''</summary>
  Public Property [CAREERLEVEL]() As String
  
  '''<summary>
  ''' Column name [StartDate]
  '''</summary>
  Public Property [STARTDATE]() As Nullable(Of Date)
  
  '''<summary>
  ''' Column name [EndDate]
  '''</summary>
  Public Property [ENDDATE]() As Nullable(Of Date)
  
  '''<summary>
  ''' Column name [JobSchedule]
  '''</summary>
  Public Property [JOBSCHEDULE]() As String
  
  '''<summary>
  ''' Column name [JobDepartment]
  '''</summary>
  Public Property [JOBDEPARTMENT]() As String
  
  '''<summary>
  ''' Column name [JobDivision]
  '''</summary>
  Public Property [JOBDIVISION]() As String
  
  '''<summary>
  ''' Column name [JobResponsibility]
  '''</summary>
  Public Property [JOBRESPONSIBILITY]() As String
  
  '''<summary>
  ''' Column name [IsPrivateRecord]
  '''</summary>
  Public Property [ISPRIVATERECORD]() As Boolean
  
  ''' <summary>
  ''' Lets callers build an empty row without service output.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Internal constructor to create a row based on data list output values.
  ''' </summary>
  ''' <param name="dataListRowValues">The values to use when creating this row.</param>    
  Friend Sub New(ByVal dataListRowValues As String())
    
    ' Values are read by position, so the index order below must match the spec's output column
    ' order. If the service reorders its columns, every field after the change is shifted.
    DataListServices.ValidateDataListOutputColumnCount(13, dataListRowValues, ConstituentEmploymentHistoryList.SpecId)
        
    ' Guid, date and Boolean columns go through DataListUtility. Text columns keep the raw string,
    ' which may be Nothing.
    Me.[RELATIONSHIPSETID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
    
    Me.[ID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
    
    Me.[RECIPROCALID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
    
    Me.[NAME] = dataListRowValues(3)
    
    Me.[JOBTITLE] = dataListRowValues(4)
    
    Me.[JOBCATEGORY] = dataListRowValues(5)
    
    Me.[CAREERLEVEL] = dataListRowValues(6)
    
    ' STARTDATE and ENDDATE are nullable, so either date can be missing on a row.
    Me.[STARTDATE] = DataListUtility.DataListStringValueToDate(dataListRowValues(7))  
    
    Me.[ENDDATE] = DataListUtility.DataListStringValueToDate(dataListRowValues(8))  
    
    Me.[JOBSCHEDULE] = dataListRowValues(9)
    
    Me.[JOBDEPARTMENT] = dataListRowValues(10)
    
    Me.[JOBDIVISION] = dataListRowValues(11)
    
    Me.[JOBRESPONSIBILITY] = dataListRowValues(12)
    
    ' ISPRIVATERECORD is a plain Boolean with no missing state.
    Me.[ISPRIVATERECORD] = DataListUtility.DataListStringValueToBool(dataListRowValues(13))
    
  End Sub
        
End Class

End Namespace
