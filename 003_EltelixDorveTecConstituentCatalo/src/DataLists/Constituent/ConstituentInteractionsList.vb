Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel

Namespace DataLists.Constituent
''' <summary>
''' An object that represents a list of ConstituentInteractions Data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionsList

  ''' <summary>
  ''' Identifies the interactions list. CreateRequest puts it on every request built here.
  ''' </summary>
  Private Shared ReadOnly _specId As New System.Guid("726e3e71-eda7-4fdf-b9ed-847be35cf30a")
  ''' <summary>
  ''' Created once and shared by every load, so no delegate is allocated per call.
  ''' </summary>
  Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInteractionsListRow) = AddressOf CreateListRow

  ''' <summary>
  ''' Private because every member is Shared and the class is never instantiated.
  ''' </summary>
  Private Sub New()
  End Sub

  ''' <summary>
  ''' The spec ID for this DataList
  ''' </summary>    
  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
  End Property
  
  ''' <summary>
  ''' Creates rows. 
  ''' </summary>
  ''' <param name="rowValues">The row values to create the row with</param>
  ''' <returns>
  ''' A <see cref="ConstituentInteractionsListRow" />
  ''' </returns>    
  Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInteractionsListRow
    Return New ConstituentInteractionsListRow(rowValues)
  End Function

  ''' <summary>
  ''' Creates a DataListLoadRequest. 
  ''' </summary>    
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <returns>
  ''' A new <see cref="ServiceProxy.DataListLoadRequest" />
  ''' </returns>    
  Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
    Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
  End Function
   
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentInteractionsListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="recordID">The get the data for</param>
  ''' <param name="filter">The filter used when loading rows. Optionally provide a <see cref="ConstituentInteractionsListFilterData" /> object or null.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentInteractionsListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>  
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentInteractionsListFilterData) As ConstituentInteractionsListRow()
  
    ' Checked before any request is built. Null or empty throws ArgumentException, but whitespace
    ' still goes to the service.
    If String.IsNullOrEmpty(recordID) Then
      Throw New ArgumentException("recordID is required for this datalist.", "recordID")
    End If
    Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
    request.ContextRecordID = recordID
    ' With no filter, Parameters stays as CreateRequest left it. Otherwise it takes whatever the
    ' filter builds, which may be Nothing.
    If filter IsNot Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
    Return GetRows(provider, request)

  End Function  
  
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentInteractionsListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="request">The <see cref="ServiceProxy.DataListLoadRequest" /> that specifies the DataList spec and parameters.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentInteractionsListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>    
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentInteractionsListRow()
    ' Pass a request from CreateRequest so that its SpecId matches the column layout this row
    ' factory reads.
    Return DataListServices.GetListRows(Of ConstituentInteractionsListRow)(provider, _rowFactoryDelegate, request)
  End Function

End Class

End Namespace
