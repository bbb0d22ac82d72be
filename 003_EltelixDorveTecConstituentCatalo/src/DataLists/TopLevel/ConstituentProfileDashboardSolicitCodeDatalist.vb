Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  '''<summary>
  '''Provides methods for configuring requests for the ConstituentProfileDashboardSolicitCodeDatalist and getting results of type ConstituentProfileDashboardSolicitCodeDatalistRow.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardSolicitCodeDatalist
    
    ''' <summary>
    ''' The service identifies this list by this GUID. CreateRequest sends it, and the row
    ''' constructor passes it to the column count check, so both always refer to the same list.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("c8d493b2-5ab2-4793-8c99-b32fe21d2aaa")
    
    'Prevents a default instance of the ConstituentProfileDashboardSolicitCodeDatalist class from being created.
    Private Sub New()
      MyBase.New
    End Sub
    
    'Gets the SpecId of the list.
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    'Gets a DataListRowFactoryDelegate that converts a string[] to a ConstituentProfileDashboardSolicitCodeDatalistRow
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardSolicitCodeDatalistRow) = AddressOf CreateListRow
    
    ''' <summary>
    ''' GetListRows calls this through the shared _rowFactoryDelegate once for each row the service
    ''' returns. The delegate is created only once for the class, so this signature must keep
    ''' matching DataListRowFactoryDelegate.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardSolicitCodeDatalistRow
      Return New ConstituentProfileDashboardSolicitCodeDatalistRow(rowValues)
    End Function
    
    '''<summary>
    '''Creates a request that can be used to load rows of type ConstituentProfileDashboardSolicitCodeDatalist.
    '''</summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      'Use the DataListServices methods to create the request.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardSolicitCodeDatalist list given a provider and filter and creates a ConstituentProfileDashboardSolicitCodeDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="filter">
    '''The parameters used to filter the results.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardSolicitCodeDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardSolicitCodeDatalistFilterData) As ConstituentProfileDashboardSolicitCodeDatalistRow()
      'Create the request.
      Dim request As DataListLoadRequest = CreateRequest(provider)
      
      'If a filter is applied, use it to specify the filter fields
      If (Not (filter) Is Nothing) Then
        ' If CONSTITUENTID and ISVISIBLE are both unset, BuildDataFormItemForFilter returns
        ' Nothing. Parameters then stays empty, the same as passing no filter.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If
      
      'Call to get the rows.
      Return GetRows(provider, request)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardSolicitCodeDatalist list given a provider and request and creates a ConstituentProfileDashboardSolicitCodeDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="request">
    '''The DataListLoadRequest that was configured using the ConstituentProfileDashboardSolicitCodeDatalist class.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardSolicitCodeDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardSolicitCodeDatalistRow()
      'Use the DataListServices methods to deserialize and get the rows.
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardSolicitCodeDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class
  
  '''<summary>
  '''Represents a row of the ConstituentProfileDashboardSolicitCodeDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardSolicitCodeDatalistRow
    
    Private _DESCRIPTION As String
    
    Private _STARTDATE As System.Nullable(Of DateTime)
    
    Private _ENDDATE As System.Nullable(Of DateTime)
    
    Private _COMMENTS As String
    
    Private _SITENAME As String
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property DESCRIPTION As String
      Get
        Return Me._DESCRIPTION
      End Get
      Set
        Me._DESCRIPTION = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  System.Nullable{DateTime}.
    '''</summary>
    Public Property STARTDATE As System.Nullable(Of DateTime)
      Get
        Return Me._STARTDATE
      End Get
      Set
        Me._STARTDATE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  System.Nullable{DateTime}.
    '''</summary>
    Public Property ENDDATE As System.Nullable(Of DateTime)
      Get
        Return Me._ENDDATE
      End Get
      Set
        Me._ENDDATE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property COMMENTS As String
      Get
        Return Me._COMMENTS
      End Get
      Set
        Me._COMMENTS = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property SITENAME As String
      Get
        Return Me._SITENAME
      End Get
      Set
        Me._SITENAME = value
      End Set
    End Property
    
    '''<summary>
    '''Creates a new instance of ConstituentProfileDashboardSolicitCodeDatalistRow.
    '''</summary>
    Public Sub New()
      ' Every field keeps its default here. Strings are Nothing and both dates have no value.
      MyBase.New
    End Sub
    
    '''<summary>
    '''Creates a ConstituentProfileDashboardSolicitCodeDatalistRow from a string[] array.
    '''</summary>
    '''<param name="dataListRowValues">
    '''A string[] value that contains the values passed back from the service for this list.
    '''</param>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Values are read by position, so the order of these assignments must match the column order
      ' the list returns. Only STARTDATE and ENDDATE are converted; the other columns are kept as
      ' the strings the service sent.
      DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileDashboardSolicitCodeDatalist.SpecId)
      Me._DESCRIPTION = dataListRowValues(0)
      Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
      Me._ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
      Me._COMMENTS = dataListRowValues(3)
      Me._SITENAME = dataListRowValues(4)
    End Sub
  End Class
  
  '''<summary>
  '''Represents parameters for the ConstituentProfileDashboardSolicitCodeDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardSolicitCodeDatalistFilterData
    
    Private _CONSTITUENTID As System.Nullable(Of System.Guid)
    
    Private _ISVISIBLE As System.Nullable(Of Boolean)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
      MyBase.New
    End Sub
    
    '''<summary>
    '''Gets or sets a  System.Nullable{System.Guid}.
    '''</summary>
    Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
      Get
        Return Me._CONSTITUENTID
      End Get
      Set
        Me._CONSTITUENTID = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  System.Nullable{Boolean}.
    '''</summary>
    Public Property ISVISIBLE As System.Nullable(Of Boolean)
      Get
        Return Me._ISVISIBLE
      End Get
      Set
        Me._ISVISIBLE = value
      End Set
    End Property
    
    '''<summary>
    '''Builds a DataFormItem for the the fields and values that have been applied as filters.
    '''</summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Only fields that hold a value are added. ISVISIBLE set to False is still a value and is
      ' sent.
      Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim fieldValue As Object = Nothing
      
      ' Boxing a Nullable that has no value into Object gives Nothing. An unset filter field
      ' therefore reaches SetValueIfNotNull as Nothing.
      fieldValue = Me.CONSTITUENTID
      dataFormItem.SetValueIfNotNull("CONSTITUENTID", fieldValue)
      
      fieldValue = Me.ISVISIBLE
      dataFormItem.SetValueIfNotNull("ISVISIBLE", fieldValue)
      
      
      'We return nothing if there are no values set. 
      If ((dataFormItem.Values Is Nothing)  _
                  OrElse (dataFormItem.Values.Count = 0)) Then
        ' With CONSTITUENTID set and ISVISIBLE unset, one value is added and the item is returned.
        ' With both unset, Nothing is returned, and GetRows assigns it to Parameters unchanged.
        Return Nothing
      Else
        Return dataFormItem
      End If
    End Function
  End Class
End Namespace
