Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

   ''' <summary>
   ''' Entry point for the correspondence history list. It has only Shared members and a private
   ''' constructor.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardConstituentChronologyDatalist
      'Makes sure there are no unnecessary default constructors.
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Fixed once per type. It identifies this list in CreateRequest and in the row's
      ''' column-count check.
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
      Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardConstituentChronologyDatalistRow
         ' Parsing of the positional values happens in the row's Friend constructor.
         Return New ConstituentProfileDashboardConstituentChronologyDatalistRow(rowValues)
      End Function

      ''' <summary>
      ''' GetListRows calls this once for each returned row.
      ''' </summary>
      Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardConstituentChronologyDatalistRow) = AddressOf CreateListRow

      ''' <summary>
      ''' Create a ConstituentProfileDashboardConstituentChronologyDatalist request.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <remark>This method creates a request object that can be passed into the <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' method.</remark>
      Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
         Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardConstituentChronologyDatalist list rows.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="filter">An optional filter object.</param>
      ''' <returns>An array of ConstituentProfileDashboardConstituentChronologyDatalistRow list row objects.</returns>
      ''' <remarks>Use this method if you want to use the default settings for the ConstituentProfileDashboardConstituentChronologyDatalist list. If you want
      ''' to override any of the list settings, use the  <see cref="CreateRequest"/> and  <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' methods instead, overriding the property values you want to change in the request.</remarks>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardConstituentChronologyDatalistFilterData) As ConstituentProfileDashboardConstituentChronologyDatalistRow()
         ' The request is created with this list's spec ID before any filter is applied.
         Dim request As DataListLoadRequest = CreateRequest(provider)
         ' Leaving the filter as Nothing keeps the request's default Parameters. A filter with
         ' every value unset sets Parameters to Nothing.
         If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
         End If
         Return GetRows(provider, request)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardConstituentChronologyDatalist list data.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="request">Request object that specifies the query parameters for the request.</param>
      ''' <returns>An array of ConstituentProfileDashboardConstituentChronologyDatalistRow list row objects.</returns>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardConstituentChronologyDatalistRow()
         ' The caller's request is sent unchanged.
         Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
      End Function
   End Class

   ''' <summary>
   ''' One correspondence entry. DATESENT is a Nullable Date, unlike the FuzzyDate columns in the
   ''' constituencies and education lists.
   ''' </summary>
   <Serializable()> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardConstituentChronologyDatalistRow
      Private _DATESENT As Nullable(Of Date)
      Private _CORRESPONDENCETYPE As String
      Private _DETAILS As String

      ''' <summary>
      ''' Gets or sets the value for the DATESENT column.
      ''' </summary>
      ''' <value>The correspondence date. This is the date when an email was sent to the constituent or 
      ''' when a letter was generated for the constituent.</value>
      Public Property DATESENT() As Nullable(Of Date)
         Get
            Return _DATESENT
         End Get
         Set(ByVal value As Nullable(Of Date))
            _DATESENT = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the CORRESPONDENCETYPE column.
      ''' </summary>
      ''' <value>The mechanism used to communicate with the constituent.</value>
      Public Property CORRESPONDENCETYPE() As String
         Get
            Return _CORRESPONDENCETYPE
         End Get
         Set(ByVal value As String)
            _CORRESPONDENCETYPE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the DETAILS column.
      ''' </summary>
      ''' <value>The correspondence subject text used in the email or printed in the letter.</value>
      Public Property DETAILS() As String
         Get
            Return _DETAILS
         End Get
         Set(ByVal value As String)
            _DETAILS = value
         End Set
      End Property

      'Constructor used by Factory method in the list proxy and by the GetEntityRowWeb method on the entity proxy.
      Public Sub New()
      End Sub

      'Constructor used by Factory method in the list proxy.
      Friend Sub New(ByVal dataListRowValues() As String)
         ' Checks the column count against this list's spec ID before indexing.
         DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, ConstituentProfileDashboardConstituentChronologyDatalist.SpecId)
         ' Positions must match the server's columns: 0 date sent, 1 correspondence type, 2
         ' details.
         _DATESENT = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
         ' Both text columns are taken as raw strings, with no conversion.
         _CORRESPONDENCETYPE = dataListRowValues(1)
         _DETAILS = dataListRowValues(2)
      End Sub

   End Class


   ''' <summary>
   ''' Same two filter keys as the constituencies list.
   ''' </summary>
   <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardConstituentChronologyDatalistFilterData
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


         ' A Nullable with no value boxes to Nothing, so an unset filter property is passed as
         ' Nothing, not as a default value.
         tempValue = CONSTITUENTID
         ' The key must match the server's parameter name exactly.
         filterData.SetValueIfNotNull("CONSTITUENTID", tempValue)
         tempValue = ISVISIBLE
         filterData.SetValueIfNotNull("ISVISIBLE", tempValue)

         ' OrElse keeps Count from being read on Nothing. An empty filter yields Nothing, so no
         ' parameters are sent.
         If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
            Return Nothing
         Else
            Return filterData
         End If
      End Function

   End Class
End Namespace
