Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.KPI

  ''' <summary>
  ''' Provides the Spec ID and methods to load the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class KPIParametersList

    ''' <summary>
    ''' Never instantiated
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The Spec Id for the DataList
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("044e07ad-0b88-41d3-86e7-17f8df1a94ad")
    ''' <summary>
    ''' This fixed identifier selects the KPI parameters list on the server. Every request built
    ''' here carries it.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Delegate used to construct row instances.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of KPIParametersListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The shared factory delegate uses this to build one typed row from each row's string values.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As KPIParametersListRow
      Return New KPIParametersListRow(rowValues)
    End Function

    ''' <summary>
    ''' Creates a DataListLoadRequest for this DataList.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Gets the rows for this DataList.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As KPIParametersListRow()
      ' Null or empty record IDs throw before any request is built. An ID of only spaces passes.
      If System.String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If
      Dim requestCritiera As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      requestCritiera.ContextRecordID = recordID

      Return GetRows(provider, requestCritiera)
    End Function

    ''' <summary>
    ''' Gets the rows for this DataList.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As KPIParametersListRow()
      ' Unlike the record ID overload, this one takes the request as given and does not check its
      ' context record.
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of KPIParametersListRow)(provider, _rowFactoryDelegate, request)
    End Function

  End Class

End Namespace
