Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Shared-only wrapper for the giving-history data list. Each returned row becomes a
''' ConstituentProfileDashboardGivingHistoryDatalistRow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGivingHistoryDatalist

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
   ''' Identifies the data list on the service. The row constructor checks columns against this
   ''' value, so the list must return columns in the order the row reads them.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = New System.Guid("bc26fd02-ce2e-4b19-93fb-daa08c67593c")


   Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardGivingHistoryDatalistRow
      Return New ConstituentProfileDashboardGivingHistoryDatalistRow(rowValues)
   End Function

   ''' <summary>
   ''' Built once and shared; GetListRows invokes it for each returned row.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardGivingHistoryDatalistRow) = New DataListRowFactoryDelegate(Of ConstituentProfileDashboardGivingHistoryDatalistRow)(AddressOf CreateListRow)

   ''' <summary>
   ''' Creates a data list load request for the data list.
   '''
   ''' Class: ConstituentProfileDashboardGivingHistoryDatalist
   ''' </summary>
   ''' <param name="provider">A service provider instance.</param>
   ''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> populated with the necessary information to execute the catalog data list.</returns>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      ' Callers may alter this request before passing it to the request overload of GetRows.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit,
   ''' and returns an array of rows.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardGivingHistoryDatalist
   ''' </summary>
   ''' <param name="filter">The <see cref="ConstituentProfileDashboardGivingHistoryDatalistFilterData"/> used as parameters for the request.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardGivingHistoryDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardGivingHistoryDatalistFilterData) As ConstituentProfileDashboardGivingHistoryDatalistRow()
      Dim request As DataListLoadRequest = CreateRequest(provider)
      ' No filter leaves Parameters as CreateRequest set it. A filter with neither property set
      ' returns Nothing, and Parameters becomes Nothing.
      If Not filter Is Nothing Then
         request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      ' Both overloads share this path, so rows are always built by the same factory.
      Return GetRows(provider, request)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit, using the request information provided.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardGivingHistoryDatalist
   ''' </summary>
   ''' <param name="request">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> to execute.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardGivingHistoryDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardGivingHistoryDatalistRow()
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardGivingHistoryDatalistRow)(provider, _rowFactoryDelegate, request)
   End Function

End Class
End Namespace
