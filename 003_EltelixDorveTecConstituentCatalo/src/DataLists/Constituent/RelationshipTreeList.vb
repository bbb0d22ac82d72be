' Loads a relationship tree data list for a context record and turns each returned string array
' into a row object. RelationshipTreeList holds the spec ID and a shared delegate over
' CreateListRow. GetRows checks the record ID, creates the request via CreateRequest, sets its
' context record, and forwards it with the delegate to DataListServices.GetListRows. There is no
' filter, so parameters are set only by callers that build the request themselves.
#Region " Imports "

Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.Constituent

  ''' <summary>
  ''' A row with twelve fields. Except for Relationship and Name, all are value types and never
  ''' Nothing. Setters store values without checks.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class RelationshipTreeListRow

    Private _ID As System.Guid
    Private _ReciprocalID As System.Guid
    Private _Relationship As String
    Private _Name As String
    Private _Is_inactive As Boolean
    ''' <summary>
    ''' Integer filled from column 5 via DataListStringValueToInt.
    ''' </summary>
    Private _Count As Integer
    Private _IsSpouse As Boolean
    Private _IsOrganization As Boolean
    Private _LoadDatalist As Boolean
    Private _LoadPage As Boolean
    Private _ISGROUP As Boolean
    Private _ISHOUSEHOLD As Boolean

    Public Property ID As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property

    Public Property ReciprocalID As System.Guid
      Get
        Return _ReciprocalID
      End Get
      Set(ByVal value As System.Guid)
        _ReciprocalID = value
      End Set
    End Property

    Public Property Relationship As String
      Get
        Return _Relationship
      End Get
      Set(ByVal value As String)
        _Relationship = value
      End Set
    End Property

    Public Property Name As String
      Get
        Return _Name
      End Get
      Set(ByVal value As String)
        _Name = value
      End Set
    End Property

    Public Property Is_inactive As Boolean
      Get
        Return _Is_inactive
      End Get
      Set(ByVal value As Boolean)
        _Is_inactive = value
      End Set
    End Property

    Public Property Count As Integer
      Get
        Return _Count
      End Get
      Set(ByVal value As Integer)
        _Count = value
      End Set
    End Property

    Public Property IsSpouse As Boolean
      Get
        Return _IsSpouse
      End Get
      Set(ByVal value As Boolean)
        _IsSpouse = value
      End Set
    End Property

    Public Property IsOrganization As Boolean
      Get
        Return _IsOrganization
      End Get
      Set(ByVal value As Boolean)
        _IsOrganization = value
      End Set
    End Property

    Public Property LoadDatalist As Boolean
      Get
        Return _LoadDatalist
      End Get
      Set(ByVal value As Boolean)
        _LoadDatalist = value
      End Set
    End Property

    Public Property LoadPage As Boolean
      Get
        Return _LoadPage
      End Get
      Set(ByVal value As Boolean)
        _LoadPage = value
      End Set
    End Property

    Public Property ISGROUP As Boolean
      Get
        Return _ISGROUP
      End Get
      Set(ByVal value As Boolean)
        _ISGROUP = value
      End Set
    End Property

    Public Property ISHOUSEHOLD As Boolean
      Get
        Return _ISHOUSEHOLD
      End Get
      Set(ByVal value As Boolean)
        _ISHOUSEHOLD = value
      End Set
    End Property

    Public Sub New()

      ' Parameterless constructor required for XML serialization.

    End Sub

    ''' <summary>
    ''' Reads indexes 0 to 11 by fixed position. Example: (0) and (1) become the two Guids, (2) and
    ''' (3) stay as strings, (5) becomes Count, and the remaining seven are Booleans. The order must
    ''' match the list's output columns. Validation against SpecId happens before any assignment.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, RelationshipTreeList.SpecId)

      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _ReciprocalID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      _Relationship = dataListRowValues(2)
      _Name = dataListRowValues(3)
      _Is_inactive = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
      _Count = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
      _IsSpouse = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
      _IsOrganization = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
      _LoadDatalist = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
      _LoadPage = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
      _ISGROUP = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
      _ISHOUSEHOLD = DataListUtility.DataListStringValueToBool(dataListRowValues(11))

    End Sub

  End Class

  ''' <summary>
  ''' Represents the RelationshipTreeList datalist.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipTreeList

    ''' <summary>
    ''' Exposed by SpecId and used by both CreateRequest and the row constructor's column check.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Initialized once and passed to GetListRows on every load as the row factory.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RelationshipTreeListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Private constructor: the class exposes only shared members.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Hands the raw array straight to the row's Friend constructor.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipTreeListRow
      Return New RelationshipTreeListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Throws ArgumentException for a null or empty recordID before creating any request;
    ''' whitespace is not rejected. The ID is set after CreateRequest so it applies to the new
    ''' request.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal recordID As String _
      ) As RelationshipTreeListRow()

      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = Nothing
      request = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)

    End Function

    ''' <summary>
    ''' Takes a prepared request as is, with no recordID check. The record-ID overload delegates
    ''' here.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
      ) As RelationshipTreeListRow()

      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RelationshipTreeListRow)( _
        provider, _rowFactoryDelegate, request)

    End Function

  End Class

End Namespace
