Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  '''<summary>
  '''Provides methods for configuring requests for the ConstituentProfileDashboardVolunteerAssignmentsDatalist and getting results of type ConstituentProfileDashboardVolunteerAssignmentsDatalistRow.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerAssignmentsDatalist
    
    ''' <summary>
    ''' This GUID ties the class to the volunteer assignments list. It is also passed to the column
    ''' count check in the row constructor.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("b61cdac6-9238-406b-9f70-667c02256b6b")
    
    'Prevents a default instance of the ConstituentProfileDashboardVolunteerAssignmentsDatalist class from being created.
    Private Sub New()
      MyBase.New
    End Sub
    
    'Gets the SpecId of the list.
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    'Gets a DataListRowFactoryDelegate that converts a string[] to a ConstituentProfileDashboardVolunteerAssignmentsDatalistRow
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerAssignmentsDatalistRow) = AddressOf CreateListRow
    
    ''' <summary>
    ''' This is reached only through the shared delegate, once for each row that GetListRows
    ''' deserializes.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardVolunteerAssignmentsDatalistRow
      Return New ConstituentProfileDashboardVolunteerAssignmentsDatalistRow(rowValues)
    End Function
    
    '''<summary>
    '''Creates a request that can be used to load rows of type ConstituentProfileDashboardVolunteerAssignmentsDatalist.
    '''</summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      'Use the DataListServices methods to create the request.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerAssignmentsDatalist list given a provider and filter and creates a ConstituentProfileDashboardVolunteerAssignmentsDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="filter">
    '''The parameters used to filter the results.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerAssignmentsDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterData) As ConstituentProfileDashboardVolunteerAssignmentsDatalistRow()
      'Create the request.
      Dim request As DataListLoadRequest = CreateRequest(provider)
      
      'If a filter is applied, use it to specify the filter fields
      If (Not (filter) Is Nothing) Then
        ' A filter with no fields set leaves Parameters as Nothing, so the request behaves as if
        ' no filter were given.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If
      
      'Call to get the rows.
      Return GetRows(provider, request)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerAssignmentsDatalist list given a provider and request and creates a ConstituentProfileDashboardVolunteerAssignmentsDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="request">
    '''The DataListLoadRequest that was configured using the ConstituentProfileDashboardVolunteerAssignmentsDatalist class.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerAssignmentsDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardVolunteerAssignmentsDatalistRow()
      'Use the DataListServices methods to deserialize and get the rows.
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardVolunteerAssignmentsDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class
  
  '''<summary>
  '''Represents a row of the ConstituentProfileDashboardVolunteerAssignmentsDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerAssignmentsDatalistRow
    
    Private _JOB As String
    
    Private _OCCURRENCE As String
    
    Private _LOCATION As String
    
    ''' <summary>
    ''' The field name needs no brackets. The DATE property does, because Date is a Visual Basic
    ''' keyword.
    ''' </summary>
    Private _DATE As System.Nullable(Of DateTime)
    
    Private _STARTTIME As String
    
    Private _ENDTIME As String
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property JOB As String
      Get
        Return Me._JOB
      End Get
      Set
        Me._JOB = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property OCCURRENCE As String
      Get
        Return Me._OCCURRENCE
      End Get
      Set
        Me._OCCURRENCE = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  string.
    '''</summary>
    Public Property LOCATION As String
      Get
        Return Me._LOCATION
      End Get
      Set
        Me._LOCATION = value
      End Set
    End Property
    
    '''<summary>
    '''Gets or sets a  System.Nullable{DateTime}.
    '''</summary>
    Public Property [DATE] As System.Nullable(Of DateTime)
      Get
        Return Me._DATE
      End Get
      Set
        Me._DATE = value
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
    '''Creates a new instance of ConstituentProfileDashboardVolunteerAssignmentsDatalistRow.
    '''</summary>
    Public Sub New()
      ' Every field starts as Nothing, including _DATE, which is a Nullable with no value.
      MyBase.New
    End Sub
    
    '''<summary>
    '''Creates a ConstituentProfileDashboardVolunteerAssignmentsDatalistRow from a string[] array.
    '''</summary>
    '''<param name="dataListRowValues">
    '''A string[] value that contains the values passed back from the service for this list.
    '''</param>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Values map by position, so this order must track the list columns. Only _DATE is
      ' converted. JOB, OCCURRENCE, LOCATION, STARTTIME and ENDTIME keep the text exactly as the
      ' service returned it.
      DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, ConstituentProfileDashboardVolunteerAssignmentsDatalist.SpecId)
      Me._JOB = dataListRowValues(0)
      Me._OCCURRENCE = dataListRowValues(1)
      Me._LOCATION = dataListRowValues(2)
      Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
      Me._STARTTIME = dataListRowValues(4)
      Me._ENDTIME = dataListRowValues(5)
    End Sub
  End Class
  
  '''<summary>
  '''Represents parameters for the ConstituentProfileDashboardVolunteerAssignmentsDatalist.
  '''</summary>
  <System.Serializable(),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerAssignmentsDatalistFilterData
    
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
      ' Fields are added only when they hold a value. ISVISIBLE = False counts as a value and is
      ' sent.
      Dim dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim fieldValue As Object = Nothing
      
      ' Boxing an unset Nullable(Of Guid) into Object yields Nothing, not Guid.Empty.
      fieldValue = Me.CONSTITUENTID
      dataFormItem.SetValueIfNotNull("CONSTITUENTID", fieldValue)
      
      fieldValue = Me.ISVISIBLE
      dataFormItem.SetValueIfNotNull("ISVISIBLE", fieldValue)
      
      
      'We return nothing if there are no values set. 
      If ((dataFormItem.Values Is Nothing)  _
                  OrElse (dataFormItem.Values.Count = 0)) Then
        ' With both fields unset this returns Nothing. With, for example, only CONSTITUENTID set,
        ' it returns an item holding that one value.
        Return Nothing
      Else
        Return dataFormItem
      End If
    End Function
  End Class
End Namespace
