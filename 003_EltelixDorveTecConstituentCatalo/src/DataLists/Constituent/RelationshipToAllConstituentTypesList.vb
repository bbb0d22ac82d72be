' Fetches a relationship data list for a context record and parses each returned string array into
' a twelve-field row object. The list class keeps a shared spec ID and a factory delegate over
' CreateListRow. GetRows creates a request for that spec, sets the record ID, optionally attaches
' the parameters built by the filter class, and hands everything to DataListServices.GetListRows.
' Unlike the other filters here, this filter starts with four flags already set. Those flags
' therefore reach the request unless a caller clears them.
#Region " Imports "

Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.Constituent

  ''' <summary>
  ''' One parsed row. Guid, Byte and Boolean fields are value types, so they always hold a value.
  ''' Only the two dates can be Nothing, and the four text fields can hold whatever string the row
  ''' carried.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class RelationshipToAllConstituentTypesListRow

    Private _ID As System.Guid
    Private _RECIPROCALID As System.Guid
    Private _NAME As String
    ''' <summary>
    ''' Stored as a Byte, so it can only hold values from 0 to 255, filled from column 3 by
    ''' DataListStringValueToByte.
    ''' </summary>
    Private _RECIPROCALCONSTITUENTTYPE As Byte
    Private _RELATIONSHIPTYPE As String
    Private _TYPE As String
    Private _RELATIONSHIP As String
    Private _STARTDATE As System.Nullable(Of Date)
    Private _ENDDATE As System.Nullable(Of Date)
    ''' <summary>
    ''' These three flags are plain Boolean rather than nullable, so after parsing each is True or
    ''' False with no third state.
    ''' </summary>
    Private _ISSPOUSE As Boolean
    Private _ISPRIMARYCONTACT As Boolean
    Private _ISCONTACT As Boolean

    Public Property ID As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property

    Public Property RECIPROCALID As System.Guid
      Get
        Return _RECIPROCALID
      End Get
      Set(ByVal value As System.Guid)
        _RECIPROCALID = value
      End Set
    End Property

    Public Property NAME As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property

    Public Property RECIPROCALCONSTITUENTTYPE As Byte
      Get
        Return _RECIPROCALCONSTITUENTTYPE
      End Get
      Set(ByVal value As Byte)
        _RECIPROCALCONSTITUENTTYPE = value
      End Set
    End Property

    Public Property RELATIONSHIPTYPE As String
      Get
        Return _RELATIONSHIPTYPE
      End Get
      Set(ByVal value As String)
        _RELATIONSHIPTYPE = value
      End Set
    End Property

    Public Property TYPE As String
      Get
        Return _TYPE
      End Get
      Set(ByVal value As String)
        _TYPE = value
      End Set
    End Property

    Public Property RELATIONSHIP As String
      Get
        Return _RELATIONSHIP
      End Get
      Set(ByVal value As String)
        _RELATIONSHIP = value
      End Set
    End Property

    Public Property STARTDATE As System.Nullable(Of Date)
      Get
        Return _STARTDATE
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _STARTDATE = value
      End Set
    End Property

    Public Property ENDDATE As System.Nullable(Of Date)
      Get
        Return _ENDDATE
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _ENDDATE = value
      End Set
    End Property

    Public Property ISSPOUSE As Boolean
      Get
        Return _ISSPOUSE
      End Get
      Set(ByVal value As Boolean)
        _ISSPOUSE = value
      End Set
    End Property

    Public Property ISPRIMARYCONTACT As Boolean
      Get
        Return _ISPRIMARYCONTACT
      End Get
      Set(ByVal value As Boolean)
        _ISPRIMARYCONTACT = value
      End Set
    End Property

    Public Property ISCONTACT As Boolean
      Get
        Return _ISCONTACT
      End Get
      Set(ByVal value As Boolean)
        _ISCONTACT = value
      End Set
    End Property

    Public Sub New()

      ' Parameterless constructor required for XML serialization.

    End Sub

    ''' <summary>
    ''' Reads twelve positions, 0 through 11, in a fixed order: two Guids, a name string, a Byte,
    ''' three strings, two nullable dates and three Booleans. For example, dataListRowValues(7)
    ''' feeds STARTDATE and (9) feeds ISSPOUSE. Moving a column in the list output means moving its
    ''' index here too. The column check runs before any field is assigned.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, RelationshipToAllConstituentTypesList.SpecId)

      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _RECIPROCALID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      _NAME = dataListRowValues(2)
      _RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(3))
      _RELATIONSHIPTYPE = dataListRowValues(4)
      _TYPE = dataListRowValues(5)
      _RELATIONSHIP = dataListRowValues(6)
      _STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
      _ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
      _ISSPOUSE = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
      _ISPRIMARYCONTACT = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
      _ISCONTACT = DataListUtility.DataListStringValueToBool(dataListRowValues(11))

    End Sub

  End Class

  ''' <summary>
  ''' Holds optional parameters for this list. Each field is nullable, so "not set" is different
  ''' from an explicit False.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class RelationshipToAllConstituentTypesListFilterData

    ''' <summary>
    ''' The first three fields start unset. The four SHOW fields are given True by the constructor.
    ''' </summary>
    Private _ONLYCONTACTS As System.Nullable(Of Boolean)
    Private _ONLYCURRENT As System.Nullable(Of Boolean)
    Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
    Private _SHOWINDIVIDUALS As System.Nullable(Of Boolean)
    Private _SHOWORGANIZATIONS As System.Nullable(Of Boolean)
    Private _SHOWGROUPS As System.Nullable(Of Boolean)
    Private _SHOWHOUSEHOLDS As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Defaults the four SHOW flags to True, so a fresh filter already offers four non-null values
    ''' to BuildDataFormItemForFilter. Setting a flag to False sends an explicit False. Setting it
    ''' to Nothing makes it arrive at SetValueIfNotNull as Nothing, like the unset fields.
    ''' </summary>
    Public Sub New()
      _SHOWINDIVIDUALS = True
      _SHOWORGANIZATIONS = True
      _SHOWGROUPS = True
      _SHOWHOUSEHOLDS = True
    End Sub

    Public Property ONLYCONTACTS As System.Nullable(Of Boolean)
      Get
        Return _ONLYCONTACTS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _ONLYCONTACTS = value
      End Set
    End Property

    Public Property ONLYCURRENT As System.Nullable(Of Boolean)
      Get
        Return _ONLYCURRENT
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _ONLYCURRENT = value
      End Set
    End Property

    Public Property RECIPROCALTYPECODEID As System.Nullable(Of Guid)
      Get
        Return _RECIPROCALTYPECODEID
      End Get
      Set(ByVal value As System.Nullable(Of Guid))
        _RECIPROCALTYPECODEID = value
      End Set
    End Property

    Public Property SHOWINDIVIDUALS As System.Nullable(Of Boolean)
      Get
        Return _SHOWINDIVIDUALS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _SHOWINDIVIDUALS = value
      End Set
    End Property

    Public Property SHOWORGANIZATIONS As System.Nullable(Of Boolean)
      Get
        Return _SHOWORGANIZATIONS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _SHOWORGANIZATIONS = value
      End Set
    End Property

    Public Property SHOWGROUPS As System.Nullable(Of Boolean)
      Get
        Return _SHOWGROUPS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _SHOWGROUPS = value
      End Set
    End Property

    Public Property SHOWHOUSEHOLDS As System.Nullable(Of Boolean)
      Get
        Return _SHOWHOUSEHOLDS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _SHOWHOUSEHOLDS = value
      End Set
    End Property

    ''' <summary>
    ''' Each Nullable boxed into the Object variable becomes Nothing when unset and its plain value
    ''' when set. Example: a fresh filter with ONLYCURRENT = True offers five non-null values
    ''' (ONLYCURRENT plus the four SHOW flags) and Nothing for ONLYCONTACTS and
    ''' RECIPROCALTYPECODEID.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      Dim result As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim value As Object = Nothing

      value = Me.ONLYCONTACTS
      result.SetValueIfNotNull("ONLYCONTACTS", value)

      value = Me.ONLYCURRENT
      result.SetValueIfNotNull("ONLYCURRENT", value)

      value = Me.RECIPROCALTYPECODEID
      result.SetValueIfNotNull("RECIPROCALTYPECODEID", value)

      value = Me.SHOWINDIVIDUALS
      result.SetValueIfNotNull("SHOWINDIVIDUALS", value)

      value = Me.SHOWORGANIZATIONS
      result.SetValueIfNotNull("SHOWORGANIZATIONS", value)

      value = Me.SHOWGROUPS
      result.SetValueIfNotNull("SHOWGROUPS", value)

      value = Me.SHOWHOUSEHOLDS
      result.SetValueIfNotNull("SHOWHOUSEHOLDS", value)

      ' Yields Nothing rather than an empty item when nothing was stored. Because of the True
      ' defaults, this branch needs the SHOW flags cleared and no other field set.
      If result.Values Is Nothing OrElse result.Values.Count = 0 Then
        Return Nothing
      Else
        Return result
      End If

    End Function

  End Class

  ''' <summary>
  ''' Represents the RelationshipToAllConstituentTypesList datalist.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipToAllConstituentTypesList

    ''' <summary>
    ''' Read through SpecId both when building the request and in each row's column check, so
    ''' requests and parsed rows of this list use the same identifier.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Created once when the type initializes and reused by every GetRows call as the row factory
    ''' passed to GetListRows.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RelationshipToAllConstituentTypesListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Private so this shared-only class cannot be instantiated.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Passes the array unchanged to the row's Friend constructor, which does all parsing and the
    ''' column check.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipToAllConstituentTypesListRow
      Return New RelationshipToAllConstituentTypesListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' A null or empty recordID throws ArgumentException before the request is created, while
    ''' whitespace passes. The record ID is set after CreateRequest so it lands on the new request.
    ''' When filter is Nothing, Parameters is left as CreateRequest made it.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal recordID As String, _
      ByVal filter As RelationshipToAllConstituentTypesListFilterData _
      ) As RelationshipToAllConstituentTypesListRow()

      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = Nothing
      request = CreateRequest(provider)
      request.ContextRecordID = recordID

      If filter IsNot Nothing Then
        ' Assigned even when the builder returns Nothing, which leaves the request with no
        ' Parameters item.
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return GetRows(provider, request)

    End Function

    ''' <summary>
    ''' Skips the recordID check, so a request passed in directly must already carry its context.
    ''' The record-ID overload ends here too.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
      ) As RelationshipToAllConstituentTypesListRow()

      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RelationshipToAllConstituentTypesListRow)( _
        provider, _rowFactoryDelegate, request)

    End Function

  End Class

End Namespace
