Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

   ''' <summary>
   ''' Entry point for the email address list. It has only Shared members and a private constructor.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEmailDatalist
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
      Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardEmailDatalistRow
         ' The row's Friend constructor does all the parsing of the positional values.
         Return New ConstituentProfileDashboardEmailDatalistRow(rowValues)
      End Function

      ''' <summary>
      ''' GetListRows uses this to build each typed row.
      ''' </summary>
      Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardEmailDatalistRow) = AddressOf CreateListRow

      ''' <summary>
      ''' Create a ConstituentProfileDashboardEmailDatalist request.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <remark>This method creates a request object that can be passed into the <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' method.</remark>
      Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
         Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardEmailDatalist list rows.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="filter">An optional filter object.</param>
      ''' <returns>An array of ConstituentProfileDashboardEmailDatalistRow list row objects.</returns>
      ''' <remarks>Use this method if you want to use the default settings for the ConstituentProfileDashboardEmailDatalist list. If you want
      ''' to override any of the list settings, use the  <see cref="CreateRequest"/> and  <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' methods instead, overriding the property values you want to change in the request.</remarks>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardEmailDatalistFilterData) As ConstituentProfileDashboardEmailDatalistRow()
         ' The request is created with this list's spec ID before the filter is applied.
         Dim request As DataListLoadRequest = CreateRequest(provider)
         ' A Nothing filter keeps the default Parameters. A filter with every value unset sets
         ' them to Nothing.
         If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
         End If
         Return GetRows(provider, request)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardEmailDatalist list data.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="request">Request object that specifies the query parameters for the request.</param>
      ''' <returns>An array of ConstituentProfileDashboardEmailDatalistRow list row objects.</returns>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardEmailDatalistRow()
         ' The caller's request is sent unchanged.
         Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
      End Function
   End Class

   ''' <summary>
   ''' One email address entry. The dates are Nullable Date, not FuzzyDate.
   ''' </summary>
   <Serializable()> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEmailDatalistRow
      Private _EMAILADDRESS As String
      Private _TYPE As String
      ''' <summary>
      ''' ISPRIMARY is a String here, not a Boolean as in the education list. Callers must test it
      ''' as text.
      ''' </summary>
      Private _ISPRIMARY As String
      Private _DONOTEMAIL As Boolean
      Private _STARTDATE As Nullable(Of Date)
      Private _ENDDATE As Nullable(Of Date)
      ''' <summary>
      ''' Gets or sets the value for the EMAILADDRESS column.
      ''' </summary>
      ''' <value>The email address.</value>
      Public Property EMAILADDRESS() As String
         Get
            Return _EMAILADDRESS
         End Get
         Set(ByVal value As String)
            _EMAILADDRESS = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the TYPE column.
      ''' </summary>
      ''' <value>The kind of email address.</value>
      Public Property [TYPE]() As String
         Get
            Return _TYPE
         End Get
         Set(ByVal value As String)
            _TYPE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the ISPRIMARY column.
      ''' </summary>
      ''' <value>True if this email is primary.</value>
      Public Property ISPRIMARY() As String
         Get
            Return _ISPRIMARY
         End Get
         Set(ByVal value As String)
            _ISPRIMARY = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the DONOTEMAIL column.
      ''' </summary>
      ''' <value>True if this email is an invalid form of communication.</value>
      Public Property DONOTEMAIL() As Boolean
         Get
            Return _DONOTEMAIL
         End Get
         Set(ByVal value As Boolean)
            _DONOTEMAIL = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the STARTDATE column.
      ''' </summary>
      ''' <value>The start date of the time range during which the constituent uses the email address.</value>
      Public Property [STARTDATE]() As Nullable(Of Date)
         Get
            Return _STARTDATE
         End Get
         Set(ByVal value As Nullable(Of Date))
            _STARTDATE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the ENDDATE column.
      ''' </summary>
      ''' <value>The end date for the time range during which the constituent used the email address.</value>
      Public Property [ENDDATE]() As Nullable(Of Date)
         Get
            Return _ENDDATE
         End Get
         Set(ByVal value As Nullable(Of Date))
            _ENDDATE = value
         End Set
      End Property


      'Constructor used by Factory method in the list proxy and by the GetEntityRowWeb method on the entity proxy.
      Public Sub New()
      End Sub

      'Constructor used by Factory method in the list proxy.
      Friend Sub New(ByVal dataListRowValues() As String)
         ' Checks the column count against this list's spec ID before indexing.
         DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, ConstituentProfileDashboardEmailDatalist.SpecId)
         ' Positions follow the server's columns: 0 address, 1 type, 2 primary, 3 do-not-email, 4
         ' start date, 5 end date.
         _EMAILADDRESS = dataListRowValues(0)
         _TYPE = dataListRowValues(1)
         ' Stored as the raw string with no conversion, unlike DONOTEMAIL on the next line, which
         ' goes through the Boolean converter.
         _ISPRIMARY = dataListRowValues(2)
         _DONOTEMAIL = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
         ' Both dates go through the plain Date converter, not the FuzzyDate one.
         _STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
         _ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
      End Sub

   End Class


   ''' <summary>
   ''' Filter with the same two keys as the other profile lists.
   ''' </summary>
   <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEmailDatalistFilterData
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


         ' A Nullable with no value boxes to Nothing, so unset properties are passed as Nothing.
         tempValue = CONSTITUENTID
         ' The key must match the server's parameter name exactly.
         filterData.SetValueIfNotNull("CONSTITUENTID", tempValue)
         tempValue = ISVISIBLE
         filterData.SetValueIfNotNull("ISVISIBLE", tempValue)

         ' OrElse keeps Count from being read on Nothing. An empty filter yields Nothing and sends
         ' no parameters.
         If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
            Return Nothing
         Else
            Return filterData
         End If
      End Function

   End Class
End Namespace
