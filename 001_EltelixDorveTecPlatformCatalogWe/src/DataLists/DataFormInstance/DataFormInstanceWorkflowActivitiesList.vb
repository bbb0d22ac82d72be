Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.DataFormInstance

  ''' <summary>
  ''' Provides the Spec ID and methods to load the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class DataFormInstanceWorkflowActivitiesList

    ''' <summary>
    ''' Never instantiated
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The Spec Id for the DataList
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("ec429d72-82aa-4707-b517-8e5e7eef25a6")
    ''' <summary>
    ''' This fixed identifier is what ties the class to its list on the server. Every request built
    ''' here and every column check in the row class uses it.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Delegate used to construct row instances.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of DataFormInstanceWorkflowActivitiesListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' This is the target of the shared factory delegate. GetListRows uses it to turn each row's
    ''' string values into a typed row.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As DataFormInstanceWorkflowActivitiesListRow
      Return New DataFormInstanceWorkflowActivitiesListRow(rowValues)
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
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As DataFormInstanceWorkflowActivitiesListRow()
      ' Null and empty record IDs are rejected before any request is built. An ID of only spaces
      ' passes this check and goes to the server unchanged.
      If System.String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If
      Dim requestCritiera As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' The list is scoped to this context record. The overload that takes a request does not make
      ' this check.
      requestCritiera.ContextRecordID = recordID

      Return GetRows(provider, requestCritiera)
    End Function

    ''' <summary>
    ''' Gets the rows for this DataList.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As DataFormInstanceWorkflowActivitiesListRow()
      ' Callers who build their own request must set the context record themselves. The request is
      ' passed on unchanged.
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of DataFormInstanceWorkflowActivitiesListRow)(provider, _rowFactoryDelegate, request)
    End Function

  End Class

  ''' <summary>
  ''' Describes a row returned by the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class DataFormInstanceWorkflowActivitiesListRow

    ''' <summary>
    ''' Holds one returned row. The parameterless constructor leaves ID as Guid.Empty, ITEMTYPE as 0
    ''' and every string as Nothing.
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

    Private _ITEMTYPE As System.Int32

    ''' <summary>
    ''' Underlying member for Property <see cref="ITEMTYPE"/>.
    ''' </summary>
    Public Property ITEMTYPE As System.Int32
      Get
        Return _ITEMTYPE
      End Get
      Set(ByVal value As System.Int32)
        _ITEMTYPE = value
      End Set
    End Property

    Private _ASSEMBLYNAME As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="ASSEMBLYNAME"/>.
    ''' </summary>
    Public Property ASSEMBLYNAME As System.String
      Get
        Return _ASSEMBLYNAME
      End Get
      Set(ByVal value As System.String)
        _ASSEMBLYNAME = value
      End Set
    End Property

    Private _ACTIVITYCLASS As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="ACTIVITYCLASS"/>.
    ''' </summary>
    Public Property ACTIVITYCLASS As System.String
      Get
        Return _ACTIVITYCLASS
      End Get
      Set(ByVal value As System.String)
        _ACTIVITYCLASS = value
      End Set
    End Property

    Private _WEBAPICLIENTASSEMBLYNAME As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="WEBAPICLIENTASSEMBLYNAME"/>.
    ''' </summary>
    Public Property WEBAPICLIENTASSEMBLYNAME As System.String
      Get
        Return _WEBAPICLIENTASSEMBLYNAME
      End Get
      Set(ByVal value As System.String)
        _WEBAPICLIENTASSEMBLYNAME = value
      End Set
    End Property

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues As String())

      ' Indices 0 through 4 are read, five values in all. The constant holds the highest index, 4.
      Const ColumnCount As Int32 = 4

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(ColumnCount, dataListRowValues, DataFormInstanceWorkflowActivitiesList.SpecId)

      ' Columns are positional. Moving a column on the server shifts every assignment after it.
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      ' ITEMTYPE is the only numeric column here and is parsed to Int32.
      _ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
      ' The assembly and class name strings are copied as sent, with no trimming or checks.
      _ASSEMBLYNAME = dataListRowValues(2)
      _ACTIVITYCLASS = dataListRowValues(3)
      _WEBAPICLIENTASSEMBLYNAME = dataListRowValues(4)

    End Sub

  End Class

End Namespace
