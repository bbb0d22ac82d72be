Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  '''<summary>
  '''Provides methods for configuring requests for the ConstituentProfileDashboardVolunteerTimesheetDatalist and getting results of type ConstituentProfileDashboardVolunteerTimesheetDatalistRow.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentProfileDashboardVolunteerTimesheetDatalist
    
    ''' <summary>
    ''' The timesheet list is addressed on the server by this GUID. CreateRequest sends it with
    ''' every request built here.
    ''' </summary>
    Private Shared ReadOnly _specId As New System.Guid("f939903d-ffc0-4203-82bb-7308adc8a32b")
    
    'Prevents a default instance of the ConstituentProfileDashboardVolunteerTimesheetDatalist class from being created.
    Private Sub New()
      MyBase.New
    End Sub
    
    'Gets the SpecId of the list.
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    'Gets a DataListRowFactoryDelegate that converts a string[] to a ConstituentProfileDashboardVolunteerTimesheetDatalistRow
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerTimesheetDatalistRow) = AddressOf CreateListRow
    
    ''' <summary>
    ''' Each returned row is built through this method by the shared _rowFactoryDelegate. The
    ''' delegate is created once for the class and reused on every call.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow
      Return New ConstituentProfileDashboardVolunteerTimesheetDatalistRow(rowValues)
    End Function
    
    '''<summary>
    '''Creates a request that can be used to load rows of type ConstituentProfileDashboardVolunteerTimesheetDatalist.
    '''</summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      'Use the DataListServices methods to create the request.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerTimesheetDatalist list given a provider and filter and creates a ConstituentProfileDashboardVolunteerTimesheetDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="filter">
    '''The parameters used to filter the results.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerTimesheetDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow()
      'Create the request.
      Dim request As DataListLoadRequest = CreateRequest(provider)
      
      'If a filter is applied, use it to specify the filter fields
      If (Not (filter) Is Nothing) Then
        ' A filter whose CONSTITUENTID and ISVISIBLE are both unset makes
        ' BuildDataFormItemForFilter return Nothing. Parameters then stays empty, the same as with
        ' no filter.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If
      
      'Call to get the rows.
      Return GetRows(provider, request)
    End Function
    
    '''<summary>
    '''Gets the results of the ConstituentProfileDashboardVolunteerTimesheetDatalist list given a provider and request and creates a ConstituentProfileDashboardVolunteerTimesheetDatalistRow for each element.
    '''</summary>
    '''<param name="provider">
    '''The DorveTecWebServiceProvider instance used to call the web service.
    '''</param>
    '''<param name="request">
    '''The DataListLoadRequest that was configured using the ConstituentProfileDashboardVolunteerTimesheetDatalist class.
    '''</param>
    '''<returns>
    '''The ConstituentProfileDashboardVolunteerTimesheetDatalistRows containing the results for the list parameterized by the given provider and request.
    '''</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow()
      'Use the DataListServices methods to deserialize and get the rows.
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardVolunteerTimesheetDatalistRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class
End Namespace
