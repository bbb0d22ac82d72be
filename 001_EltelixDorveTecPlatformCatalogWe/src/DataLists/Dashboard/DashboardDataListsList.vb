Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Dashboard

  ''' <summary>
  ''' Provides the Spec ID and methods to load the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class DashboardDataListsList

    ''' <summary>
    ''' Never instantiated
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The Spec Id for the DataList
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("f477f788-5178-40cb-b03d-b0cd43662d2f")
    ''' <summary>
    ''' This fixed identifier selects the dashboard data lists list on the server. The row class
    ''' checks columns against the same value.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Delegate used to construct row instances.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of DashboardDataListsListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The shared factory delegate uses this to build one typed row from each row's string values.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As DashboardDataListsListRow
      Return New DashboardDataListsListRow(rowValues)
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
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As DashboardDataListsListRow()
      ' Null or empty record IDs throw before any request exists. An ID of only spaces goes
      ' through.
      If System.String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If
      Dim requestCritiera As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' The context record scopes the list. The request overload skips this check.
      requestCritiera.ContextRecordID = recordID

      Return GetRows(provider, requestCritiera)
    End Function

    ''' <summary>
    ''' Gets the rows for this DataList.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As DashboardDataListsListRow()
      ' The request is used as given, so a caller-built request must already carry its context
      ' record.
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of DashboardDataListsListRow)(provider, _rowFactoryDelegate, request)
    End Function

  End Class

  ''' <summary>
  ''' Describes a row returned by the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class DashboardDataListsListRow

    ''' <summary>
    ''' The parameterless constructor leaves ID as Guid.Empty, strings as Nothing and INSTALLED
    ''' False.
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

    Private _AUTHOR As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="AUTHOR"/>.
    ''' </summary>
    Public Property AUTHOR As System.String
      Get
        Return _AUTHOR
      End Get
      Set(ByVal value As System.String)
        _AUTHOR = value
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

    Private _INSTALLED As System.Boolean

    ''' <summary>
    ''' Underlying member for Property <see cref="INSTALLED"/>.
    ''' </summary>
    Public Property INSTALLED As System.Boolean
      Get
        Return _INSTALLED
      End Get
      Set(ByVal value As System.Boolean)
        _INSTALLED = value
      End Set
    End Property

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues As String())

      ' Indices 0 through 5 are read, six values. The constant holds the highest index, 5, as
      ' elsewhere in this library.
      Const ColumnCount As Int32 = 5

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(ColumnCount, dataListRowValues, DashboardDataListsList.SpecId)

      ' Order is fixed: ID, NAME, DESCRIPTION, AUTHOR, RECORDTYPE, INSTALLED. The four strings are
      ' copied as sent.
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _NAME = dataListRowValues(1)
      _DESCRIPTION = dataListRowValues(2)
      _AUTHOR = dataListRowValues(3)
      _RECORDTYPE = dataListRowValues(4)
      ' INSTALLED is the last column, at index 5, and the only flag in this row.
      _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))

    End Sub

  End Class

End Namespace
