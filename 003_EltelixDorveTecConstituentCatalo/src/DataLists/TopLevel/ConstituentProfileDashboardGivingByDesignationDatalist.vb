Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Shared-only wrapper for the giving-by-designation data list. Each returned row becomes a
''' ConstituentProfileDashboardGivingByDesignationDatalistRow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGivingByDesignationDatalist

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
   ''' Identifies the data list on the service. The row constructor validates columns against this
   ''' value, so the list it names must return the seven columns in the order the row reads them.
   ''' </summary>
   Private Shared ReadOnly _specId As System.Guid = New System.Guid("2dec4bef-409d-4897-a61b-0d88fc2b729b")


   Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardGivingByDesignationDatalistRow
      Return New ConstituentProfileDashboardGivingByDesignationDatalistRow(rowValues)
   End Function

   ''' <summary>
   ''' Built once and reused; GetListRows calls it for every row the service returns.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardGivingByDesignationDatalistRow) = New DataListRowFactoryDelegate(Of ConstituentProfileDashboardGivingByDesignationDatalistRow)(AddressOf CreateListRow)

   ''' <summary>
   ''' Creates a data list load request for the data list.
   '''
   ''' Class: ConstituentProfileDashboardGivingByDesignationDatalist
   ''' </summary>
   ''' <param name="provider">A service provider instance.</param>
   ''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> populated with the necessary information to execute the catalog data list.</returns>
   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      ' Callers can modify the returned request and then run it through the request overload of
      ' GetRows.
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit,
   ''' and returns an array of rows.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardGivingByDesignationDatalist
   ''' </summary>
   ''' <param name="filter">The <see cref="ConstituentProfileDashboardGivingByDesignationDatalistFilterData"/> used as parameters for the request.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardGivingByDesignationDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardGivingByDesignationDatalistFilterData) As ConstituentProfileDashboardGivingByDesignationDatalistRow()
      Dim request As DataListLoadRequest = CreateRequest(provider)
      ' A missing filter leaves Parameters as CreateRequest set it. A filter with no values set
      ' returns Nothing, and Parameters becomes Nothing.
      If Not filter Is Nothing Then
         request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      ' Both overloads end in the same call, so row parsing is identical for filter and request
      ' callers.
      Return GetRows(provider, request)
   End Function

   ''' <summary>
   ''' Executes the datalist, applying the filter and limit, using the request information provided.
   ''' 
   ''' Executed in the target database.
   '''
   ''' Class: ConstituentProfileDashboardGivingByDesignationDatalist
   ''' </summary>
   ''' <param name="request">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest"/> to execute.</param>
   ''' <returns>A list of <see cref="ConstituentProfileDashboardGivingByDesignationDatalistRow"/> returned from the service.</returns>
   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardGivingByDesignationDatalistRow()
      Return DataListServices.GetListRows(Of ConstituentProfileDashboardGivingByDesignationDatalistRow)(provider, _rowFactoryDelegate, request)
   End Function

End Class
End Namespace
