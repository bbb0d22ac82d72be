Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.DataList

  ''' <summary>
  ''' Provides the Spec ID and methods to load the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class DataListFiltersList

    ''' <summary>
    ''' Never instantiated
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The Spec Id for the DataList
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("1f620ff9-d305-4a84-ac31-0acdbc3a5f2b")
    ''' <summary>
    ''' This fixed identifier selects the filters list on the server. Row validation below uses the
    ''' same value.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Delegate used to construct row instances.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of DataListFiltersListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The shared factory delegate uses this to build one typed row from each row's string values.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As DataListFiltersListRow
      Return New DataListFiltersListRow(rowValues)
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
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As DataListFiltersListRow()
      ' Null or empty record IDs throw before any request is built. Whitespace is not rejected.
      If System.String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If
      Dim requestCritiera As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' The list is scoped to this context record. The request overload does not repeat the check.
      requestCritiera.ContextRecordID = recordID

      Return GetRows(provider, requestCritiera)
    End Function

    ''' <summary>
    ''' Gets the rows for this DataList.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As DataListFiltersListRow()
      ' Callers passing their own request must set its context record. It is used as given.
      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of DataListFiltersListRow)(provider, _rowFactoryDelegate, request)
    End Function

  End Class

  ''' <summary>
  ''' Describes a row returned by the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class DataListFiltersListRow

    ''' <summary>
    ''' Eleven columns map into this row. The parameterless constructor leaves strings as Nothing,
    ''' flags False, DESCRIPTORTYPE 0 and DESCRIPTORID Guid.Empty.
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

    Private _DESCRIPTOR As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="DESCRIPTOR"/>.
    ''' </summary>
    Public Property DESCRIPTOR As System.String
      Get
        Return _DESCRIPTOR
      End Get
      Set(ByVal value As System.String)
        _DESCRIPTOR = value
      End Set
    End Property

    ''' <summary>
    ''' Stored as Byte, so only values 0 through 255 fit.
    ''' </summary>
    Private _DESCRIPTORTYPE As System.Byte

    ''' <summary>
    ''' Underlying member for Property <see cref="DESCRIPTORTYPE"/>.
    ''' </summary>
    Public Property DESCRIPTORTYPE As System.Byte
      Get
        Return _DESCRIPTORTYPE
      End Get
      Set(ByVal value As System.Byte)
        _DESCRIPTORTYPE = value
      End Set
    End Property

    Private _DESCRIPTORID As System.Guid

    ''' <summary>
    ''' Underlying member for Property <see cref="DESCRIPTORID"/>.
    ''' </summary>
    Public Property DESCRIPTORID As System.Guid
      Get
        Return _DESCRIPTORID
      End Get
      Set(ByVal value As System.Guid)
        _DESCRIPTORID = value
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

    Private _REQUIRED As System.Boolean

    ''' <summary>
    ''' Underlying member for Property <see cref="REQUIRED"/>.
    ''' </summary>
    Public Property REQUIRED As System.Boolean
      Get
        Return _REQUIRED
      End Get
      Set(ByVal value As System.Boolean)
        _REQUIRED = value
      End Set
    End Property

    ''' <summary>
    ''' The brackets are needed because ReadOnly is a Visual Basic keyword. Callers write
    ''' row.[READONLY].
    ''' </summary>
    Private _READONLY As System.Boolean

    ''' <summary>
    ''' Underlying member for Property <see cref="[READONLY]"/>.
    ''' </summary>
    Public Property [READONLY] As System.Boolean
      Get
        Return _READONLY
      End Get
      Set(ByVal value As System.Boolean)
        _READONLY = value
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

      ' Indices 0 through 10 are read, eleven values in all. The constant holds the highest index,
      ' 10. Adding a column means raising it and appending an index.
      Const ColumnCount As Int32 = 10

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(ColumnCount, dataListRowValues, DataListFiltersList.SpecId)

      ' Mapping is positional. The four leading strings, and INSTALLEDPRODUCTSLIST at index 9, are
      ' copied as sent.
      _FIELDID = dataListRowValues(0)
      _CAPTION = dataListRowValues(1)
      _DATATYPE = dataListRowValues(2)
      _DESCRIPTOR = dataListRowValues(3)
      ' Parsed to Byte, unlike the other numeric columns in this library, which use Int32.
      _DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
      _DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
      ' Three flags in a row at indices 6, 7 and 8. Swapping their server order would swap their
      ' meanings here without any error.
      _HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
      _REQUIRED = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
      _READONLY = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
      _INSTALLEDPRODUCTSLIST = dataListRowValues(9)
      ' INSTALLED is the last column, at index 10.
      _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(10))

    End Sub

  End Class

End Namespace
