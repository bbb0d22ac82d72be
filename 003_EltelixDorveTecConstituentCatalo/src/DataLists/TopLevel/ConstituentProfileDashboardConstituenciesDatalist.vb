Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

   ''' <summary>
   ''' Entry point for the constituencies dashboard list. Every member is Shared and the constructor
   ''' is private, so the class is never instantiated and cannot be subclassed.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardConstituenciesDatalist
      'Makes sure there are no unnecessary default constructors.
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Shared and ReadOnly, so the value is fixed once the type is initialized and is the same
      ''' for every call. CreateRequest and the row's column-count check both use it.
      ''' </summary>
      Private Shared ReadOnly _specId As Guid
      ''' <summary>
      ''' The catalog identifier that can be passed to the DataListService WCF service to retrieve the list data.
      ''' </summary>
      ''' <value>The specification identifier.</value>
      Public Shared ReadOnly Property SpecId() As Guid
         Get
            Return _specId
         End Get
      End Property

      'Factory method used by GetRows that creates the correct list row type.
      Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardConstituenciesDatalistRow
         ' Row values arrive as a positional string array. All parsing is left to the row's Friend
         ' constructor.
         Return New ConstituentProfileDashboardConstituenciesDatalistRow(rowValues)
      End Function

      ''' <summary>
      ''' Handed to GetListRows, which uses it to turn each returned string array into a typed row.
      ''' </summary>
      Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardConstituenciesDatalistRow) = AddressOf CreateListRow

      ''' <summary>
      ''' Create a ConstituentProfileDashboardConstituenciesDatalist request.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <remark>This method creates a request object that can be passed into the <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' method.</remark>
      Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
         Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardConstituenciesDatalist list rows.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="filter">An optional filter object.</param>
      ''' <returns>An array of ConstituentProfileDashboardConstituenciesDatalistRow list row objects.</returns>
      ''' <remarks>Use this method if you want to use the default settings for the ConstituentProfileDashboardConstituenciesDatalist list. If you want
      ''' to override any of the list settings, use the  <see cref="CreateRequest"/> and  <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' methods instead, overriding the property values you want to change in the request.</remarks>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardConstituenciesDatalistFilterData) As ConstituentProfileDashboardConstituenciesDatalistRow()
         ' The request starts with this list's spec ID. The filter only fills in Parameters.
         Dim request As DataListLoadRequest = CreateRequest(provider)
         ' With no filter, Parameters keeps whatever CreateRequest set. With a filter whose values
         ' are all unset, Parameters becomes Nothing, because BuildDataFormItemForFilter returns
         ' Nothing in that case.
         If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
         End If
         Return GetRows(provider, request)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardConstituenciesDatalist list data.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="request">Request object that specifies the query parameters for the request.</param>
      ''' <returns>An array of ConstituentProfileDashboardConstituenciesDatalistRow list row objects.</returns>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardConstituenciesDatalistRow()
         ' The request is sent as given, so any changes made after CreateRequest, such as to
         ' Parameters, are kept.
         Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
      End Function
   End Class

   ''' <summary>
   ''' One constituency entry. The parameterless constructor leaves CONSTITUENCYTYPECODE at 0,
   ''' DESCRIPTION at Nothing and both dates at their default.
   ''' </summary>
   <Serializable()> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardConstituenciesDatalistRow
      Private _CONSTITUENCYTYPECODE As Short
      Private _DESCRIPTION As String
      Private _DATEFROM As FuzzyDate
      Private _DATETO As FuzzyDate

      ''' <summary>
      ''' Gets or sets the value for the CONSTITUENCYTYPECODE column.
      ''' </summary>
      ''' <value>The constituency type path segment of the constituency object. </value>
      Public Property CONSTITUENCYTYPECODE() As Short
         Get
            Return _CONSTITUENCYTYPECODE
         End Get
         Set(ByVal value As Short)
            _CONSTITUENCYTYPECODE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the DESCRIPTION column.
      ''' </summary>
      ''' <value>The name of the constituent in the given constituency. </value>
      Public Property DESCRIPTION() As String
         Get
            Return _DESCRIPTION
         End Get
         Set(ByVal value As String)
            _DESCRIPTION = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the DATEFROM column.
      ''' </summary>
      ''' <value>The beginning date when the constituent entered the constituency. </value>
      Public Property DATEFROM() As FuzzyDate
         Get
            Return _DATEFROM
         End Get
         Set(ByVal value As FuzzyDate)
            _DATEFROM = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the DATETO column.
      ''' </summary>
      ''' <value>The ending date of the constituent membership in the constituency. </value>
      Public Property DATETO() As FuzzyDate
         Get
            Return _DATETO
         End Get
         Set(ByVal value As FuzzyDate)
            _DATETO = value
         End Set
      End Property

      'Constructor used by Factory method in the list proxy and by the GetEntityRowWeb method on the entity proxy.
      Public Sub New()
      End Sub

      'Constructor used by Factory method in the list proxy.
      Friend Sub New(ByVal dataListRowValues() As String)
         ' The column count is checked against this list's spec ID before any index is read.
         DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentProfileDashboardConstituenciesDatalist.SpecId)
         ' Indexes must follow the server's column order: 0 type code, 1 description, 2 start
         ' date, 3 end date. Swapping the two date indexes would still compile and would silently
         ' exchange the values.
         _CONSTITUENCYTYPECODE = DataListUtility.DataListStringValueToShort(dataListRowValues(0))
         ' Kept as the raw string, with no conversion.
         _DESCRIPTION = dataListRowValues(1)
         _DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(2))
         _DATETO = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(3))
      End Sub

   End Class


   ''' <summary>
   ''' Filter for this list. Any property left as Nothing is not sent.
   ''' </summary>
   <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardConstituenciesDatalistFilterData
      Private _CONSTITUENTID As Nullable(Of Guid)
      Private _ISVISIBLE As Nullable(Of Boolean)

      ''' <summary>
      ''' Gets or sets the CONSTITUENTID filter value.
      ''' </summary>
      ''' <value>The system-generated primary key for the constituent.</value>
      Public Property CONSTITUENTID() As Nullable(Of Guid)
         Get
            Return _CONSTITUENTID
         End Get
         Set(ByVal value As Nullable(Of Guid))
            _CONSTITUENTID = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the ISVISIBLE filter value.
      ''' </summary>
      ''' <value>True if constituency is visible. By default, all constituencies are considered to be visible, 
      ''' except Top Donor and Not-Top Donor, which are considered to be not visible. Only constituencies 
      ''' that are visible are displayed in the UI or in a query.</value>
      Public Property ISVISIBLE() As Nullable(Of Boolean)
         Get
            Return _ISVISIBLE
         End Get
         Set(ByVal value As Nullable(Of Boolean))
            _ISVISIBLE = value
         End Set
      End Property


      Friend Function BuildDataFormItemForFilter() As DataFormItem
         Dim filterData As New DataFormItem()
         Dim tempValue As Object = Nothing


         ' Assigning a Nullable to Object boxes it, and a Nullable without a value boxes to
         ' Nothing. An unset filter therefore reaches SetValueIfNotNull as Nothing, not as an
         ' empty Guid or False.
         tempValue = CONSTITUENTID
         ' The key string is the parameter name the server receives and must match it exactly.
         filterData.SetValueIfNotNull("CONSTITUENTID", tempValue)
         tempValue = ISVISIBLE
         filterData.SetValueIfNotNull("ISVISIBLE", tempValue)

         ' OrElse short-circuits, so Count is never read when Values is Nothing. Returning Nothing
         ' rather than an empty item means a filter with nothing set adds no parameters.
         If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
            Return Nothing
         Else
            Return filterData
         End If
      End Function

   End Class
End Namespace
