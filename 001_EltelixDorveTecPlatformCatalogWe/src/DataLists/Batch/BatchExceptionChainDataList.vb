' Fetches the rows of a data list for a given context record. A request is built with the list's
' spec id and given the record id. It is then sent to DataListServices.GetListRows together with a
' cached factory delegate that turns each row's string values into a
' BatchExceptionChainDataListRow.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace DataLists.Batch

  <GeneratedCode("PrireRixWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchExceptionChainDataList
  
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{b1a3315e-2ab3-4160-b58b-7221e1bb6f13}")
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
  
    ''' <summary>
    ''' The private constructor leaves only shared members usable.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub
  
    ''' <summary>
    ''' Called once per returned row with that row's values as strings; the row class decides how
    ''' they map to fields.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchExceptionChainDataListRow
      Return New BatchExceptionChainDataListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Created once when the class initializes and reused by every GetRows call.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BatchExceptionChainDataListRow) = AddressOf CreateListRow
    
    Public Shared Function CreateRequest(ByVal provider as DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    ''' <summary>
    ''' Rejects Nothing or an empty string with ArgumentException before any request is built.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider as DorveTecWebServiceProvider, ByVal recordID As String) As BatchExceptionChainDataListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New System.ArgumentException("recordID is required for this datalist.", "recordID")
      End If
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID
    
      
      return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' This overload performs no record-id check, so a caller that builds its own request must set
    ''' ContextRecordID itself.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider as DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BatchExceptionChainDataListRow()
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of BatchExceptionChainDataListRow)(provider, _rowFactoryDelegate, request)
    End Function
    
  End Class
    
    
End Namespace
