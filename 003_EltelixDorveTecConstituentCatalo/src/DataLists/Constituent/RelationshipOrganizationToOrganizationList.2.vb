' Loads one server data list for a context record and turns each returned string array into a
' typed row object. The list class holds a fixed spec ID and a shared factory delegate. GetRows
' builds a load request for that spec, sets the record ID and any filter parameters, then passes
' the request and the delegate to DataListServices.GetListRows. The filter class turns its set
' properties into a DataFormItem, and the row class's Friend constructor parses one row by column
' position. Callers either use the record-ID overload or build a request with CreateRequest and
' pass it to the request overload.
#Region " Imports "

Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.Constituent

  ''' <summary>
  ''' Each instance is one returned row. The properties are plain get/set wrappers, so values can be
  ''' changed after parsing and nothing checks them again.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationListRow

    Private _ID As System.Guid
    Private _ReciprocalID As System.Guid
    Private _Relationship As String
    Private _Name As String
    Private _Start_date As System.Nullable(Of Date)
    Private _End_date As System.Nullable(Of Date)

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

    Public Property Start_date As System.Nullable(Of Date)
      Get
        Return _Start_date
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _Start_date = value
      End Set
    End Property

    Public Property End_date As System.Nullable(Of Date)
      Get
        Return _End_date
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _End_date = value
      End Set
    End Property

    Public Sub New()

      ' Parameterless constructor required for XML serialization.

    End Sub

    ''' <summary>
    ''' Maps values strictly by position: indexes 0 and 1 become Guids, 2 and 3 stay raw strings,
    ''' and 4 and 5 become nullable dates through DataListUtility. This order must follow the list's
    ''' output column order, or values land in the wrong fields or fail their conversion.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())

      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, RelationshipOrganizationToOrganizationList.SpecId)

      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _ReciprocalID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      _Relationship = dataListRowValues(2)
      _Name = dataListRowValues(3)
      _Start_date = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
      _End_date = DataListUtility.DataListStringValueToDate(dataListRowValues(5))

    End Sub

  End Class

  ''' <summary>
  ''' Both filter fields are nullable and start unset, so a new instance offers only Nothing to
  ''' BuildDataFormItemForFilter until a property is assigned.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationListFilterData

    Private _ONLYCURRENT As System.Nullable(Of Boolean)
    Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

    End Sub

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

    ''' <summary>
    ''' Assigning a Nullable property to the Object variable boxes it, so an unset property reaches
    ''' SetValueIfNotNull as Nothing and a set one arrives as its plain Boolean or Guid. Example:
    ''' with only ONLYCURRENT = True set, True is offered under ONLYCURRENT and Nothing under
    ''' RECIPROCALTYPECODEID.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      Dim result As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim value As Object = Nothing

      value = Me.ONLYCURRENT
      result.SetValueIfNotNull("ONLYCURRENT", value)

      value = Me.RECIPROCALTYPECODEID
      result.SetValueIfNotNull("RECIPROCALTYPECODEID", value)

      ' Returns Nothing instead of an empty item when no value was stored, and GetRows assigns
      ' that result to the request's Parameters as it is.
      If result.Values Is Nothing OrElse result.Values.Count = 0 Then
        Return Nothing
      Else
        Return result
      End If

    End Function

  End Class

  ''' <summary>
  ''' Represents the RelationshipOrganizationToOrganizationList datalist.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationList

    ''' <summary>
    ''' Set once at type initialization. SpecId hands it to CreateRequest and to the row
    ''' constructor's column check, so both refer to the same list.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("9d204017-d643-433b-8c65-65cdbb112fc6")
    ''' <summary>
    ''' Wraps CreateListRow once per type. Every GetRows call passes this same delegate to
    ''' GetListRows together with the request.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As New Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RelationshipOrganizationToOrganizationListRow)(AddressOf CreateListRow)

    Private Sub New()

    End Sub

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipOrganizationToOrganizationListRow
      Return New RelationshipOrganizationToOrganizationListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Rejects a null or empty recordID with ArgumentException before any request exists; a
    ''' whitespace-only ID passes. With filter Nothing, Parameters is not touched. With a filter,
    ''' Parameters becomes the built item or Nothing.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal recordID As String, _
      ByVal filter As RelationshipOrganizationToOrganizationListFilterData _
      ) As RelationshipOrganizationToOrganizationListRow()

      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = Nothing
      request = CreateRequest(provider)
      request.ContextRecordID = recordID

      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return GetRows(provider, request)

    End Function

    ''' <summary>
    ''' Does no recordID check, so a request built with CreateRequest and passed here directly must
    ''' already carry whatever context it needs.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
      ) As RelationshipOrganizationToOrganizationListRow()

      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RelationshipOrganizationToOrganizationListRow)( _
        provider, _rowFactoryDelegate, request)

    End Function

  End Class

End Namespace
