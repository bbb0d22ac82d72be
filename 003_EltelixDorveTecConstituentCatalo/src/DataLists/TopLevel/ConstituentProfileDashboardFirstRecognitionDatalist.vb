Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Shared-only wrapper for the first-recognition data list. Each returned row becomes a
''' ConstituentProfileDashboardFirstRecognitionDatalistRow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardFirstRecognitionDatalist

   ''' <summary>
   ''' Private so the class is never instantiated; every member is Shared.
   ''' </summary>
   Private Sub New()
   End Sub

   Public Shared ReadOnly Property SpecId() As System.Guid
      Get
         Return _specId
      End Get
   End Property
   ''' <summary>
   ''' Identifies the data list on the service. The row constructor checks columns against this same
   ''' value, so the list it names must return columns in the order the row reads them.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = New System.Guid("08f8c0ee-4a22-4320-87a5-2388261e5ade")


   Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardFirstRecognitionDatalistRow
      Return New ConstituentProfileDashboardFirstRecognitionDatalistRow(rowValues)
   End Function

   ''' <summary>
   ''' Built once and shared by all calls. GetListRows invokes it once per returned row.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardFirstRecognitionDatalistRow) = New DataListRowFactoryDelegate(Of ConstituentProfileDashboardFirstRecognitionDatalistRow)(AddressOf CreateListRow)

   ''' <summary>
   ''' Creates a data list load request for the data list.
   '''
   ''' Class: ConstituentProfileDashboardFirstRecognitionDatalist
   ''' </summary>
   ''' <param name="provider">A service provider instance.</param>
   ''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> populated with the necessary information to execute the catalog data list.</returns>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      ' Callers may change this request before handing it to the request overload of GetRows.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit,
   ''' and returns an array of rows.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardFirstRecognitionDatalist
   ''' </summary>
   ''' <param name="filter">The <see cref="ConstituentProfileDashboardFirstRecognitionDatalistFilterData"/> used as parameters for the request.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardFirstRecognitionDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardFirstRecognitionDatalistFilterData) As ConstituentProfileDashboardFirstRecognitionDatalistRow()
      Dim request As DataListLoadRequest = CreateRequest(provider)
      ' Without a filter, Parameters is left as CreateRequest set it. A filter with nothing set
      ' makes BuildDataFormItemForFilter return Nothing, and Parameters becomes Nothing.
      If Not filter Is Nothing Then
         request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      ' Routing through the request overload keeps one path for turning service output into rows.
      Return GetRows(provider, request)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit, using the request information provided.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardFirstRecognitionDatalist
   ''' </summary>
   ''' <param name="request">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> to execute.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardFirstRecognitionDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardFirstRecognitionDatalistRow()
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardFirstRecognitionDatalistRow)(provider, _rowFactoryDelegate, request)
   End Function

End Class
End Namespace
