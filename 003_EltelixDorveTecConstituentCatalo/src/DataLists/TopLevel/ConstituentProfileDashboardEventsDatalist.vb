Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

   ''' <summary>
   ''' Entry point for the event attendance list. It has only Shared members and is never
   ''' instantiated.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEventsDatalist
      'Makes sure there are no unnecessary default constructors.
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Fixed per type. It is used in CreateRequest and in the row's column-count check.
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
      Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardEventsDatalistRow
         ' The typed conversion happens in the row's Friend constructor.
         Return New ConstituentProfileDashboardEventsDatalistRow(rowValues)
      End Function

      ''' <summary>
      ''' Passed to GetListRows to build one row for each returned string array.
      ''' </summary>
      Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardEventsDatalistRow) = AddressOf CreateListRow

      ''' <summary>
      ''' Create a ConstituentProfileDashboardEventsDatalist request.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <remark>This method creates a request object that can be passed into the <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' method.</remark>
      Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
         Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardEventsDatalist list rows.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="filter">An optional filter object.</param>
      ''' <returns>An array of ConstituentProfileDashboardEventsDatalistRow list row objects.</returns>
      ''' <remarks>Use this method if you want to use the default settings for the ConstituentProfileDashboardEventsDatalist list. If you want
      ''' to override any of the list settings, use the  <see cref="CreateRequest"/> and  <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' methods instead, overriding the property values you want to change in the request.</remarks>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardEventsDatalistFilterData) As ConstituentProfileDashboardEventsDatalistRow()
         ' The request starts with this list's spec ID. The filter fills only Parameters.
         Dim request As DataListLoadRequest = CreateRequest(provider)
         ' With no filter, Parameters keeps its default. A filter with all three values unset sets
         ' it to Nothing.
         If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
         End If
         Return GetRows(provider, request)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardEventsDatalist list data.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="request">Request object that specifies the query parameters for the request.</param>
      ''' <returns>An array of ConstituentProfileDashboardEventsDatalistRow list row objects.</returns>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardEventsDatalistRow()
         ' The request is sent as given, so changes made after CreateRequest are kept.
         Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
      End Function
   End Class

   ''' <summary>
   ''' One event entry. The parameterless constructor leaves both amounts at 0 and STARTDATE at
   ''' Nothing.
   ''' </summary>
   <Serializable()> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEventsDatalistRow
      Private _NAME As String
      Private _STARTDATE As Nullable(Of Date)
      ''' <summary>
      ''' The amounts are Decimal, not Nullable, so a row always holds a number. Decimal keeps
      ''' base-ten values such as 0.10 exact, which Double cannot do.
      ''' </summary>
      Private _AMOUNT As Decimal
      Private _AMOUNTPAID As Decimal

      ''' <summary>
      ''' Gets or sets the value for the NAME column.
      ''' </summary>
      ''' <value>The name of the event. </value>
      Public Property [NAME]() As String
         Get
            Return _NAME
         End Get
         Set(ByVal value As String)
            _NAME = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the STARTDATE column.
      ''' </summary>
      ''' <value>The start date of the event. </value>
      Public Property [STARTDATE]() As Nullable(Of Date)
         Get
            Return _STARTDATE
         End Get
         Set(ByVal value As Nullable(Of Date))
            _STARTDATE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the AMOUNT column.
      ''' </summary>
      ''' <value>The invited amount for the event in the present company exchange rate. </value>
      Public Property [AMOUNT]() As Decimal
         Get
            Return _AMOUNT
         End Get
         Set(ByVal value As Decimal)
            _AMOUNT = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the AMOUNTPAID column.
      ''' </summary>
      ''' <value> The current paid amount of all the paid invitees, in the present company exchange rate. </value>
      Public Property [AMOUNTPAID]() As Decimal
         Get
            Return _AMOUNTPAID
         End Get
         Set(ByVal value As Decimal)
            _AMOUNTPAID = value
         End Set
      End Property


      'Constructor used by Factory method in the list proxy and by the GetEntityRowWeb method on the entity proxy.
      Public Sub New()
      End Sub

      'Constructor used by Factory method in the list proxy.
      Friend Sub New(ByVal dataListRowValues() As String)
         ' The column count is checked against this list's spec ID before any index is read.
         DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentProfileDashboardEventsDatalist.SpecId)
         ' Positions follow the server's columns: 0 name, 1 start date, 2 amount, 3 amount paid.
         _NAME = dataListRowValues(0)
         _STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
         ' Indexes 2 and 3 are both Decimal, so swapping them would compile and silently exchange
         ' the amounts.
         _AMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
         _AMOUNTPAID = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
      End Sub

   End Class


   ''' <summary>
   ''' The only filter among these lists with a third key, SELECTEDCURRENCYID.
   ''' </summary>
   <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEventsDatalistFilterData
      Private _CONSTITUENTID As Nullable(Of Guid)
      Private _ISVISIBLE As Nullable(Of Boolean)
      ''' <summary>
      ''' Nullable like the other keys. Left unset, it is not sent.
      ''' </summary>
      Private _SELECTEDCURRENCYID As Nullable(Of Guid)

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

      ''' <summary>
      ''' Gets or sets the SELECTEDCURRENCYID filter value.
      ''' </summary>
      ''' <value>The currently selected currency's ID, and reference to the actual currency record in the CurrencyItem table. </value>
      Public Property SELECTEDCURRENCYID() As Nullable(Of Guid)
         Get
            Return _SELECTEDCURRENCYID
         End Get
         Set(ByVal value As Nullable(Of Guid))
            _SELECTEDCURRENCYID = value
         End Set
      End Property


      Friend Function BuildDataFormItemForFilter() As DataFormItem
         Dim filterData As New DataFormItem()
         Dim tempValue As Object = Nothing


         ' An unset Nullable boxes to Nothing, so SetValueIfNotNull receives Nothing for it.
         tempValue = CONSTITUENTID
         filterData.SetValueIfNotNull("CONSTITUENTID", tempValue)
         tempValue = ISVISIBLE
         filterData.SetValueIfNotNull("ISVISIBLE", tempValue)
         ' The key string must match the server's parameter name exactly.
         tempValue = SELECTEDCURRENCYID
         filterData.SetValueIfNotNull("SELECTEDCURRENCYID", tempValue)

         ' OrElse short-circuits on Nothing. With none of the three values set, the method returns
         ' Nothing, so no parameters are sent.
         If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
            Return Nothing
         Else
            Return filterData
         End If
      End Function

   End Class
End Namespace
