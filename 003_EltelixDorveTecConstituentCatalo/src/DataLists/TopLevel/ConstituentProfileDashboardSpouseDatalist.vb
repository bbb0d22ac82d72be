Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  '''<summary>
  '''Provides methods for configuring requests for the ConstituentProfileDashboardSpouseDatalist and getting results of type ConstituentProfileDashboardSpouseDatalistRow.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardSpouseDatalist
    
    ''' <summary>
    ''' This GUID selects the spouse list on the server. The row constructor passes it to the column
    ''' count check, so a change here changes both the request and that check.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("ff51738a-0b29-4ba3-b1e1-4af2d1c19c33")
    
    'Prevents a default instance of the ConstituentProfileDashboardSpouseDatalist class from being created.
    Private Sub New()
      MyBase.New
    End Sub
    
    'Gets the SpecId of the list.
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    'Gets a DataListRowFactoryDelegate that converts a string[] to a ConstituentProfileDashboardSpouseDatalistRow
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardSpouseDatalistRow) = AddressOf CreateListRow
    
    ''' <summary>
    ''' The shared delegate invokes this once per returned row. Its signature must stay compatible
    ''' with DataListRowFactoryDelegate.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardSpouseDatalistRow
      Return New ConstituentProfileDashboardSpouseDatalistRow(rowValues)
    End Function
    
    '''<summary>
    '''Creates a request that can be used to load rows of type ConstituentProfileDashboardSpouseDatalist.
    '''</summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      'Use the DataListServices methods to create the request.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardSpouseDatalist list given a provider and filter and creates a ConstituentProfileDashboardSpouseDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="filter">
    '''The parameters used to filter the results.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardSpouseDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardSpouseDatalistFilterData) As ConstituentProfileDashboardSpouseDatalistRow()
      'Create the request.
      Dim request As DataListLoadRequest = CreateRequest(provider)
      
      'If a filter is applied, use it to specify the filter fields
      If (Not (filter) Is Nothing) Then
        ' A filter object with no fields set still goes through this path, but it only assigns
        ' Nothing to Parameters.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If
      
      'Call to get the rows.
      Return GetRows(provider, request)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardSpouseDatalist list given a provider and request and creates a ConstituentProfileDashboardSpouseDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="request">
    '''The DataListLoadRequest that was configured using the ConstituentProfileDashboardSpouseDatalist class.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardSpouseDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardSpouseDatalistRow()
      'Use the DataListServices methods to deserialize and get the rows.
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardSpouseDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class
  
  '''<summary>
  '''Represents a row of the ConstituentProfileDashboardSpouseDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardSpouseDatalistRow
    
    Private _NAME As String
    
    Private _NICKNAME As String
    
    Private _MAIDENNAME As String
    
    Private _BIRTHDATE As FuzzyDate
    
    Private _AGE As Integer
    
    Private _DECEASED As Boolean
    
    Private _DECEASEDDATE As FuzzyDate
    
    Private _ADDRESS As String
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property NAME As String
      Get
        Return Me._NAME
      End Get
      Set
        Me._NAME = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property NICKNAME As String
      Get
        Return Me._NICKNAME
      End Get
      Set
        Me._NICKNAME = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property MAIDENNAME As String
      Get
        Return Me._MAIDENNAME
      End Get
      Set
        Me._MAIDENNAME = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  FuzzyDate.
    '''</summary>
    Public Property BIRTHDATE As FuzzyDate
      Get
        Return Me._BIRTHDATE
      End Get
      Set
        Me._BIRTHDATE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  int.
    '''</summary>
    Public Property AGE As Integer
      Get
        Return Me._AGE
      End Get
      Set
        Me._AGE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  bool.
    '''</summary>
    Public Property DECEASED As Boolean
      Get
        Return Me._DECEASED
      End Get
      Set
        Me._DECEASED = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  FuzzyDate.
    '''</summary>
    Public Property DECEASEDDATE As FuzzyDate
      Get
        Return Me._DECEASEDDATE
      End Get
      Set
        Me._DECEASEDDATE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property ADDRESS As String
      Get
        Return Me._ADDRESS
      End Get
      Set
        Me._ADDRESS = value
      End Set
    End Property
    
    '''<summary>
    '''Creates a new instance of ConstituentProfileDashboardSpouseDatalistRow.
    '''</summary>
    Public Sub New()
      ' AGE starts at 0 and DECEASED at False, and these read like real answers. Only the string
      ' and FuzzyDate fields start without a value.
      MyBase.New
    End Sub
    
    '''<summary>
    '''Creates a ConstituentProfileDashboardSpouseDatalistRow from a string[] array.
    '''</summary>
    '''<param name="dataListRowValues">
    '''A string[] value that contains the values passed back from the service for this list.
    '''</param>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Columns are taken by index, so the order below is tied to the list output. BIRTHDATE and
      ' DECEASEDDATE use the FuzzyDate converter, AGE the integer converter and DECEASED the
      ' boolean converter. AGE and DECEASED are not Nullable, so unlike the strings they cannot
      ' hold Nothing.
      DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ConstituentProfileDashboardSpouseDatalist.SpecId)
      Me._NAME = dataListRowValues(0)
      Me._NICKNAME = dataListRowValues(1)
      Me._MAIDENNAME = dataListRowValues(2)
      Me._BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(3))
      Me._AGE = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
      Me._DECEASED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
      Me._DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(6))
      Me._ADDRESS = dataListRowValues(7)
    End Sub
  End Class
  
  '''<summary>
  '''Represents parameters for the ConstituentProfileDashboardSpouseDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardSpouseDatalistFilterData
    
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
      ' An unset filter field is left out, while False or an explicit GUID is kept. Clearing a
      ' property is therefore the way to stop filtering on it.
      Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim fieldValue As Object = Nothing
      
      ' Assigning the Nullable to an Object boxes it. An empty Nullable becomes Nothing rather
      ' than a default GUID.
      fieldValue = Me.CONSTITUENTID
      dataFormItem.SetValueIfNotNull("CONSTITUENTID", fieldValue)
      
      fieldValue = Me.ISVISIBLE
      dataFormItem.SetValueIfNotNull("ISVISIBLE", fieldValue)
      
      
      'We return nothing if there are no values set. 
      If ((dataFormItem.Values Is Nothing)  _
                  OrElse (dataFormItem.Values.Count = 0)) Then
        ' If neither field is set, the caller gets Nothing instead of an empty item. GetRows then
        ' sends the request without parameters.
        Return Nothing
      Else
        Return dataFormItem
      End If
    End Function
  End Class
End Namespace
