Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Shared-only wrapper for one data list. Requests are built from SpecId, and each returned row
''' becomes a ConstituentProfileDashboardFirstGiftDatalistRow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardFirstGiftDatalist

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
   ''' Identifies the data list on the service. The row constructor passes the same value when
   ''' checking columns, so any list this points to must return columns in the order the row parses
   ''' them.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = New System.Guid("2f2dff6b-b586-4c34-b4b3-b8bf16f61add")


   Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardFirstGiftDatalistRow
      Return New ConstituentProfileDashboardFirstGiftDatalistRow(rowValues)
   End Function

   ''' <summary>
   ''' Built once and reused on every call. GetListRows calls it to turn each raw string array into
   ''' a row.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardFirstGiftDatalistRow) = New DataListRowFactoryDelegate(Of ConstituentProfileDashboardFirstGiftDatalistRow)(AddressOf CreateListRow)

   ''' <summary>
   ''' Creates a data list load request for the data list.
   '''
   ''' Class: ConstituentProfileDashboardFirstGiftDatalist
   ''' </summary>
   ''' <param name="provider">A service provider instance.</param>
   ''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> populated with the necessary information to execute the catalog data list.</returns>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      ' Callers may adjust the returned request and then pass it to the request overload of
      ' GetRows.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit,
   ''' and returns an array of rows.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardFirstGiftDatalist
   ''' </summary>
   ''' <param name="filter">The <see cref="ConstituentProfileDashboardFirstGiftDatalistFilterData"/> used as parameters for the request.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardFirstGiftDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardFirstGiftDatalistFilterData) As ConstituentProfileDashboardFirstGiftDatalistRow()
      Dim request As DataListLoadRequest = CreateRequest(provider)
      ' With no filter, the request keeps the parameters CreateRequest gave it. A filter with no
      ' property set yields Nothing, which sets Parameters to Nothing.
      If Not filter Is Nothing Then
         request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      ' Both overloads finish through the same factory delegate, so rows are parsed the same way
      ' either way.
      Return GetRows(provider, request)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit, using the request information provided.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardFirstGiftDatalist
   ''' </summary>
   ''' <param name="request">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> to execute.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardFirstGiftDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardFirstGiftDatalistRow()
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardFirstGiftDatalistRow)(provider, _rowFactoryDelegate, request)
   End Function

End Class
End Namespace
