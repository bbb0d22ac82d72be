Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.DataList

  ''' <summary>
  ''' Provides the Spec ID and methods to load the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class DataListOutputList

    ''' <summary>
    ''' Never instantiated
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The Spec Id for the DataList
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("21b73b8b-0334-48cc-bc98-b66b0b37374a")
    ''' <summary>
    ''' This fixed identifier selects the output list on the server. The row class validates against
    ''' the same value.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Delegate used to construct row instances.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of DataListOutputListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The shared factory delegate uses this to build one typed row from each row's string values.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As DataListOutputListRow
      Return New DataListOutputListRow(rowValues)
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
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As DataListOutputListRow()
      ' Null or empty record IDs throw before any request is built. An ID of only spaces passes.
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
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As DataListOutputListRow()
      ' Callers passing their own request must set ContextRecordID themselves.
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of DataListOutputListRow)(provider, _rowFactoryDelegate, request)
    End Function

  End Class

  ''' <summary>
  ''' Describes a row returned by the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class DataListOutputListRow

    ''' <summary>
    ''' The parameterless constructor leaves strings as Nothing and both flags False.
    ''' </summary>
    Private _FIELDID As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="FIELDID"/>.
    ''' </summary>
    Public Property FIELDID As System.String
      Get
        Return _FIELDID
      End Get
      Set(ByVal value As System.String)
        _FIELDID = value
      End Set
    End Property

    Private _CAPTION As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="CAPTION"/>.
    ''' </summary>
    Public Property CAPTION As System.String
      Get
        Return _CAPTION
      End Get
      Set(ByVal value As System.String)
        _CAPTION = value
      End Set
    End Property

    Private _DATATYPE As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="DATATYPE"/>.
    ''' </summary>
    Public Property DATATYPE As System.String
      Get
        Return _DATATYPE
      End Get
      Set(ByVal value As System.String)
        _DATATYPE = value
      End Set
    End Property

    Private _HIDDEN As System.Boolean

    ''' <summary>
    ''' Underlying member for Property <see cref="HIDDEN"/>.
    ''' </summary>
    Public Property HIDDEN As System.Boolean
      Get
        Return _HIDDEN
      End Get
      Set(ByVal value As System.Boolean)
        _HIDDEN = value
      End Set
    End Property

    Private _INSTALLEDPRODUCTSLIST As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="INSTALLEDPRODUCTSLIST"/>.
    ''' </summary>
    Public Property INSTALLEDPRODUCTSLIST As System.String
      Get
        Return _INSTALLEDPRODUCTSLIST
      End Get
      Set(ByVal value As System.String)
        _INSTALLEDPRODUCTSLIST = value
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

      ' Indices 0 through 5 are read, six values. The constant holds the highest index, 5, not the
      ' count.
      Const ColumnCount As Int32 = 5

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(ColumnCount, dataListRowValues, DataListOutputList.SpecId)

      ' Order is fixed: FIELDID, CAPTION, DATATYPE, HIDDEN, INSTALLEDPRODUCTSLIST, INSTALLED.
      _FIELDID = dataListRowValues(0)
      _CAPTION = dataListRowValues(1)
      _DATATYPE = dataListRowValues(2)
      ' The two flags sit at indices 3 and 5, with a string column between them.
      _HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
      ' The products list is kept as one raw string. It is not split here.
      _INSTALLEDPRODUCTSLIST = dataListRowValues(4)
      _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))

    End Sub

  End Class

End Namespace
