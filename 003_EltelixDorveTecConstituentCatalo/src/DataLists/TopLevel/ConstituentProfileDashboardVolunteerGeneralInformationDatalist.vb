Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  '''<summary>
  '''Provides methods for configuring requests for the ConstituentProfileDashboardVolunteerGeneralInformationDatalist and getting results of type ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerGeneralInformationDatalist
    
    ''' <summary>
    ''' This GUID picks the general information list on the server. The column count check in the
    ''' row constructor uses the same value.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("fc94b4bb-a957-42dd-ad4b-26a61d16eecb")
    
    'Prevents a default instance of the ConstituentProfileDashboardVolunteerGeneralInformationDatalist class from being created.
    Private Sub New()
      MyBase.New
    End Sub
    
    'Gets the SpecId of the list.
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    'Gets a DataListRowFactoryDelegate that converts a string[] to a ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow) = AddressOf CreateListRow
    
    ''' <summary>
    ''' GetListRows invokes this through the shared delegate once per returned row.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow
      Return New ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow(rowValues)
    End Function
    
    '''<summary>
    '''Creates a request that can be used to load rows of type ConstituentProfileDashboardVolunteerGeneralInformationDatalist.
    '''</summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      'Use the DataListServices methods to create the request.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerGeneralInformationDatalist list given a provider and filter and creates a ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="filter">
    '''The parameters used to filter the results.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerGeneralInformationDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterData) As ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow()
      'Create the request.
      Dim request As DataListLoadRequest = CreateRequest(provider)
      
      'If a filter is applied, use it to specify the filter fields
      If (Not (filter) Is Nothing) Then
        ' When no filter field is set, this assigns Nothing. The request then carries no
        ' parameters, just as when filter is Nothing.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If
      
      'Call to get the rows.
      Return GetRows(provider, request)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerGeneralInformationDatalist list given a provider and request and creates a ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="request">
    '''The DataListLoadRequest that was configured using the ConstituentProfileDashboardVolunteerGeneralInformationDatalist class.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerGeneralInformationDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow()
      'Use the DataListServices methods to deserialize and get the rows.
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class
  
  '''<summary>
  '''Represents a row of the ConstituentProfileDashboardVolunteerGeneralInformationDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow
    
    Private _SPONSOR As String
    
    Private _EMERGENCYCONTACTNAME As String
    
    Private _EMERGENCYCONTACTPHONE As String
    
    Private _STARTDATE As System.Nullable(Of DateTime)
    
    Private _YEARSSERVICE As Integer
    
    Private _HOURSWORKED As Decimal
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property SPONSOR As String
      Get
        Return Me._SPONSOR
      End Get
      Set
        Me._SPONSOR = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property EMERGENCYCONTACTNAME As String
      Get
        Return Me._EMERGENCYCONTACTNAME
      End Get
      Set
        Me._EMERGENCYCONTACTNAME = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property EMERGENCYCONTACTPHONE As String
      Get
        Return Me._EMERGENCYCONTACTPHONE
      End Get
      Set
        Me._EMERGENCYCONTACTPHONE = value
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
    '''Gets or sets a  int.
    '''</summary>
    Public Property YEARSSERVICE As Integer
      Get
        Return Me._YEARSSERVICE
      End Get
      Set
        Me._YEARSSERVICE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  decimal.
    '''</summary>
    Public Property HOURSWORKED As Decimal
      Get
        Return Me._HOURSWORKED
      End Get
      Set
        Me._HOURSWORKED = value
      End Set
    End Property
    
    '''<summary>
    '''Creates a new instance of ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow.
    '''</summary>
    Public Sub New()
      ' YEARSSERVICE starts at 0 and HOURSWORKED at 0D. These cannot be told apart from real
      ' zeros, while STARTDATE starts with no value.
      MyBase.New
    End Sub
    
    '''<summary>
    '''Creates a ConstituentProfileDashboardVolunteerGeneralInformationDatalistRow from a string[] array.
    '''</summary>
    '''<param name="dataListRowValues">
    '''A string[] value that contains the values passed back from the service for this list.
    '''</param>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Columns are positional, so this order must match the list output. STARTDATE uses the date
      ' converter, YEARSSERVICE the integer converter and HOURSWORKED the decimal converter. The
      ' integer and decimal fields are not Nullable, unlike STARTDATE.
      DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, ConstituentProfileDashboardVolunteerGeneralInformationDatalist.SpecId)
      Me._SPONSOR = dataListRowValues(0)
      Me._EMERGENCYCONTACTNAME = dataListRowValues(1)
      Me._EMERGENCYCONTACTPHONE = dataListRowValues(2)
      Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
      Me._YEARSSERVICE = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
      Me._HOURSWORKED = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
    End Sub
  End Class
  
  '''<summary>
  '''Represents parameters for the ConstituentProfileDashboardVolunteerGeneralInformationDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerGeneralInformationDatalistFilterData
    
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
      ' Only fields holding a value are added. ISVISIBLE False is kept and sent.
      Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim fieldValue As Object = Nothing
      
      ' An empty Nullable(Of Guid) boxes to Nothing, so an unset CONSTITUENTID adds no value.
      fieldValue = Me.CONSTITUENTID
      dataFormItem.SetValueIfNotNull("CONSTITUENTID", fieldValue)
      
      fieldValue = Me.ISVISIBLE
      dataFormItem.SetValueIfNotNull("ISVISIBLE", fieldValue)
      
      
      'We return nothing if there are no values set. 
      If ((dataFormItem.Values Is Nothing)  _
                  OrElse (dataFormItem.Values.Count = 0)) Then
        ' With both fields unset the result is Nothing. With one set, the item holds exactly that
        ' one value.
        Return Nothing
      Else
        Return dataFormItem
      End If
    End Function
  End Class
End Namespace
