Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  '''<summary>
  '''Provides methods for configuring requests for the ConstituentProfileDashboardVolunteerAvailabilityDatalist and getting results of type ConstituentProfileDashboardVolunteerAvailabilityDatalistRow.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerAvailabilityDatalist
    
    ''' <summary>
    ''' The server finds the availability list by this GUID. The row constructor passes the same
    ''' value to the column count check.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("4958ff77-d9f0-4655-ae57-16c3c12bf64a")
    
    'Prevents a default instance of the ConstituentProfileDashboardVolunteerAvailabilityDatalist class from being created.
    Private Sub New()
      MyBase.New
    End Sub
    
    'Gets the SpecId of the list.
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    'Gets a DataListRowFactoryDelegate that converts a string[] to a ConstituentProfileDashboardVolunteerAvailabilityDatalistRow
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerAvailabilityDatalistRow) = AddressOf CreateListRow
    
    ''' <summary>
    ''' The shared delegate calls this for each returned row. Keep the signature compatible with
    ''' DataListRowFactoryDelegate.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardVolunteerAvailabilityDatalistRow
      Return New ConstituentProfileDashboardVolunteerAvailabilityDatalistRow(rowValues)
    End Function
    
    '''<summary>
    '''Creates a request that can be used to load rows of type ConstituentProfileDashboardVolunteerAvailabilityDatalist.
    '''</summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      'Use the DataListServices methods to create the request.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerAvailabilityDatalist list given a provider and filter and creates a ConstituentProfileDashboardVolunteerAvailabilityDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="filter">
    '''The parameters used to filter the results.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerAvailabilityDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterData) As ConstituentProfileDashboardVolunteerAvailabilityDatalistRow()
      'Create the request.
      Dim request As DataListLoadRequest = CreateRequest(provider)
      
      'If a filter is applied, use it to specify the filter fields
      If (Not (filter) Is Nothing) Then
        ' If CONSTITUENTID and ISVISIBLE are both unset, Parameters receives Nothing and the list
        ' is loaded without filter values.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If
      
      'Call to get the rows.
      Return GetRows(provider, request)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerAvailabilityDatalist list given a provider and request and creates a ConstituentProfileDashboardVolunteerAvailabilityDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="request">
    '''The DataListLoadRequest that was configured using the ConstituentProfileDashboardVolunteerAvailabilityDatalist class.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerAvailabilityDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardVolunteerAvailabilityDatalistRow()
      'Use the DataListServices methods to deserialize and get the rows.
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardVolunteerAvailabilityDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class
  
  '''<summary>
  '''Represents a row of the ConstituentProfileDashboardVolunteerAvailabilityDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerAvailabilityDatalistRow
    
    Private _STARTDATE As MonthDay
    
    Private _ENDDATE As MonthDay
    
    Private _DAYOFWEEK As String
    
    Private _STARTTIME As String
    
    Private _ENDTIME As String
    
    '''<summary>
    '''Gets or sets a  MonthDay.
    '''</summary>
    Public Property STARTDATE As MonthDay
      Get
        Return Me._STARTDATE
      End Get
      Set
        Me._STARTDATE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  MonthDay.
    '''</summary>
    Public Property ENDDATE As MonthDay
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
    Public Property DAYOFWEEK As String
      Get
        Return Me._DAYOFWEEK
      End Get
      Set
        Me._DAYOFWEEK = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property STARTTIME As String
      Get
        Return Me._STARTTIME
      End Get
      Set
        Me._STARTTIME = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property ENDTIME As String
      Get
        Return Me._ENDTIME
      End Get
      Set
        Me._ENDTIME = value
      End Set
    End Property
    
    '''<summary>
    '''Creates a new instance of ConstituentProfileDashboardVolunteerAvailabilityDatalistRow.
    '''</summary>
    Public Sub New()
      ' The two MonthDay fields keep their type default, and the strings are Nothing.
      MyBase.New
    End Sub
    
    '''<summary>
    '''Creates a ConstituentProfileDashboardVolunteerAvailabilityDatalistRow from a string[] array.
    '''</summary>
    '''<param name="dataListRowValues">
    '''A string[] value that contains the values passed back from the service for this list.
    '''</param>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Columns are read by index, so this order must follow the list output. STARTDATE and
      ' ENDDATE go through the MonthDay converter, while DAYOFWEEK, STARTTIME and ENDTIME stay as
      ' returned strings.
      DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileDashboardVolunteerAvailabilityDatalist.SpecId)
      Me._STARTDATE = DataListUtility.DataListStringValueToMonthDay(dataListRowValues(0))
      Me._ENDDATE = DataListUtility.DataListStringValueToMonthDay(dataListRowValues(1))
      Me._DAYOFWEEK = dataListRowValues(2)
      Me._STARTTIME = dataListRowValues(3)
      Me._ENDTIME = dataListRowValues(4)
    End Sub
  End Class
  
  '''<summary>
  '''Represents parameters for the ConstituentProfileDashboardVolunteerAvailabilityDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerAvailabilityDatalistFilterData
    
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
      ' Only fields with a value become filter values. A False ISVISIBLE is still sent.
      Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim fieldValue As Object = Nothing
      
      ' An unset Nullable boxed into Object is Nothing, which is how SetValueIfNotNull sees an
      ' unset field.
      fieldValue = Me.CONSTITUENTID
      dataFormItem.SetValueIfNotNull("CONSTITUENTID", fieldValue)
      
      fieldValue = Me.ISVISIBLE
      dataFormItem.SetValueIfNotNull("ISVISIBLE", fieldValue)
      
      
      'We return nothing if there are no values set. 
      If ((dataFormItem.Values Is Nothing)  _
                  OrElse (dataFormItem.Values.Count = 0)) Then
        ' Returning Nothing instead of an empty item means GetRows leaves the request without
        ' parameters.
        Return Nothing
      Else
        Return dataFormItem
      End If
    End Function
  End Class
End Namespace
