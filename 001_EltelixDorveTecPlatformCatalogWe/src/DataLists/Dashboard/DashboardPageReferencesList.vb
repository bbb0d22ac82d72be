Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Dashboard

  ''' <summary>
  ''' Provides the Spec ID and methods to load the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class DashboardPageReferencesList

    ''' <summary>
    ''' Never instantiated
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The Spec Id for the DataList
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("3bc85584-5f5f-42c8-9fca-bf99f0cbf775")
    ''' <summary>
    ''' This fixed identifier selects the dashboard page references list on the server. Row
    ''' validation uses the same value.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Delegate used to construct row instances.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of DashboardPageReferencesListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The shared factory delegate uses this to build one typed row from each row's string values.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As DashboardPageReferencesListRow
      Return New DashboardPageReferencesListRow(rowValues)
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
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As DashboardPageReferencesListRow()
      ' Null or empty record IDs throw before any request is built. Whitespace is not rejected.
      If System.String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If
      Dim requestCritiera As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' The list is scoped to this context record. The request overload does not check it.
      requestCritiera.ContextRecordID = recordID

      Return GetRows(provider, requestCritiera)
    End Function

    ''' <summary>
    ''' Gets the rows for this DataList.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As DashboardPageReferencesListRow()
      ' Callers passing their own request must set ContextRecordID. It is used as given.
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of DashboardPageReferencesListRow)(provider, _rowFactoryDelegate, request)
    End Function

  End Class

  ''' <summary>
  ''' Describes a row returned by the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class DashboardPageReferencesListRow

    ''' <summary>
    ''' The parameterless constructor leaves ID as Guid.Empty and every string as Nothing.
    ''' </summary>
    Private _ID As System.Guid

    ''' <summary>
    ''' Underlying member for Property <see cref="ID"/>.
    ''' </summary>
    Public Property ID As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property

    Private _NAME As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="NAME"/>.
    ''' </summary>
    Public Property NAME As System.String
      Get
        Return _NAME
      End Get
      Set(ByVal value As System.String)
        _NAME = value
      End Set
    End Property

    Private _DESCRIPTION As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="DESCRIPTION"/>.
    ''' </summary>
    Public Property DESCRIPTION As System.String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As System.String)
        _DESCRIPTION = value
      End Set
    End Property

    Private _RECORDTYPE As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="RECORDTYPE"/>.
    ''' </summary>
    Public Property RECORDTYPE As System.String
      Get
        Return _RECORDTYPE
      End Get
      Set(ByVal value As System.String)
        _RECORDTYPE = value
      End Set
    End Property

    Private _IMAGEKEY As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="IMAGEKEY"/>.
    ''' </summary>
    Public Property IMAGEKEY As System.String
      Get
        Return _IMAGEKEY
      End Get
      Set(ByVal value As System.String)
        _IMAGEKEY = value
      End Set
    End Property

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues As String())

      ' Indices 0 through 4 are read, five values. The constant holds the highest index, 4.
      Const ColumnCount As Int32 = 4

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(ColumnCount, dataListRowValues, DashboardPageReferencesList.SpecId)

      ' Only ID is converted. NAME, DESCRIPTION, RECORDTYPE and IMAGEKEY follow in that order,
      ' copied as sent.
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _NAME = dataListRowValues(1)
      _DESCRIPTION = dataListRowValues(2)
      _RECORDTYPE = dataListRowValues(3)
      _IMAGEKEY = dataListRowValues(4)

    End Sub

  End Class

End Namespace
