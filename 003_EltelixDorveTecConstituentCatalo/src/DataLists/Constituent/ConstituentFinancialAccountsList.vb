Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel

Namespace DataLists.Constituent
''' <summary>
''' An object that represents a list of ConstituentFinancialAccounts Data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentFinancialAccountsList

  ''' <summary>
  ''' Identifies the financial accounts list. CreateRequest puts it on each request, and the column
  ''' check receives it when rows are built.
  ''' </summary>
  Private Shared ReadOnly _specId As New System.Guid("e6e1b51f-e39b-46aa-8dfd-e18868f00dd6")
  ''' <summary>
  ''' Created once and shared by every load, so no delegate is allocated per call.
  ''' </summary>
  Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentFinancialAccountsListRow) = AddressOf CreateListRow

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
  ''' A <see cref="ConstituentFinancialAccountsListRow" />
  ''' </returns>    
  Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentFinancialAccountsListRow
    Return New ConstituentFinancialAccountsListRow(rowValues)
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
  ''' Loads an array of <see cref="ConstituentFinancialAccountsListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="recordID">The get the financial account for</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentFinancialAccountsListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>  
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentFinancialAccountsListRow()
  
    ' This list takes no filter, so the record ID is the only input. Null or empty throws
    ' ArgumentException before any service call.
    If String.IsNullOrEmpty(recordID) Then
      Throw New ArgumentException("recordID is required for this datalist.", "recordID")
    End If
    Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
    request.ContextRecordID = recordID
    ' No Parameters are set, so the request is exactly what CreateRequest built plus the record
    ' ID.
    Return GetRows(provider, request)

  End Function  
  
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentFinancialAccountsListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="request">The <see cref="ServiceProxy.DataListLoadRequest" /> that specifies the DataList spec and parameters.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentFinancialAccountsListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>    
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentFinancialAccountsListRow()
    ' Pass a request from CreateRequest so that its SpecId matches the column layout the row
    ' factory expects.
    Return DataListServices.GetListRows(Of ConstituentFinancialAccountsListRow)(provider, _rowFactoryDelegate, request)
  End Function

End Class

''' <summary>
''' An object that represents a row of ConstituentFinancialAccounts data. 
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.Serializable()> _
Public NotInheritable Class ConstituentFinancialAccountsListRow
        
  '''<summary>
  ''' Column name [ID]
  '''</summary>
  Public Property [ID]() As System.Guid
  
  '''<summary>
  ''' Column name [FinancialInstitutionID]
  '''</summary>
  Public Property [Financial_institution_ID]() As System.Guid
  
  '''<summary>
  ''' Column name [Financial institution]
  '''</summary>
  Public Property [Financial_institution]() As String
  
  '''<summary>
  ''' Column name [Routing number]
  '''</summary>
  Public Property [Routing_number]() As String
  
  '''<summary>
  ''' Column name [Account number]
  '''</summary>
  Public Property [Account_number]() As String
  
  '''<summary>
  ''' Column name [Account type]
  '''</summary>
  Public Property [Account_type]() As String
  
  '''<summary>
  ''' Column name [EFT status]
  '''</summary>
  Public Property [EFT_status]() As String
  
  '''<summary>
  ''' Column name [Sort code]
  '''</summary>
  Public Property [Sort_code]() As String
  
  '''<summary>
  ''' Column name [Name on account]
  '''</summary>
  Public Property [Name_on_account]() As String
  
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Internal constructor to create a row based on data list output values.
  ''' </summary>
  ''' <param name="dataListRowValues">The values to use when creating this row.</param>    
  Friend Sub New(ByVal dataListRowValues As String())
    
    ' Values are read by position, so the index order below must match the spec's output column
    ' order.
    DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentFinancialAccountsList.SpecId)
        
    Me.[ID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
    
    ' Only the two ID columns are parsed as Guids. Every other column is kept as the raw string.
    Me.[Financial_institution_ID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
    
    Me.[Financial_institution] = dataListRowValues(2)
    
    ' Routing number, account number and sort code are held as strings, so leading zeros are kept
    ' and nothing here parses them as numbers.
    Me.[Routing_number] = dataListRowValues(3)
    
    Me.[Account_number] = dataListRowValues(4)
    
    Me.[Account_type] = dataListRowValues(5)
    
    Me.[EFT_status] = dataListRowValues(6)
    
    Me.[Sort_code] = dataListRowValues(7)
    
    Me.[Name_on_account] = dataListRowValues(8)
    
  End Sub
        
End Class

End Namespace
