' Maps an email-address edit form between the web service's DataFormItem field bag and a typed
' object, and converts origin-code descriptions to and from an enum. A caller loads data through
' ConstituentDataReviewEmailAddressEditDataForm.LoadData, which builds a DataFormLoadRequest for
' SpecId, sets the record ID and hands the request to DataFormServices.GetFormData to produce a
' ConstituentDataReviewEmailAddressEditDataFormData. That object is filled by SetValues, which
' reads each field by name, turns the MATCHINGHOUSEHOLDMEMBERS collection into nested row objects
' and turns ORIGINCODE into the enum. ToDataFormItem goes the other way through
' BuildDataFormItemForSave, which writes fewer fields than SetValues reads. The string field keys
' must match on both paths.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Address
  ''' <summary>
  ''' Data form code values.  This class only exists if the primary record list, or any list 
  '''   in any data list property data item files references codes.
  ''' </summary>
  Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataFormCodes

    ''' <summary>
    ''' Every member here is Shared, so callers reach the lookups through the class name, for
    ''' example ConstituentDataReviewEmailAddressEditDataFormCodes.ORIGINCODEVALUES_GetList().
    ''' </summary>
    Private Sub New()
      ' Never instantiate this class.
    End Sub

    '#Region " ORIGINCODEVALUES"

    Public Shared Function ORIGINCODEVALUES_GetList() As String()

      ' Descriptions follow the order of the ORIGINCODEVALUES members, so index 0 is "User" (User
      ' = 0) and index 1 is "Web Forms" (Web_Forms = 1), and a list position equals the enum's
      ' integer value.
      Dim listItems(1) As String
      listItems(0) = "User"
      listItems(1) = "Web Forms"
      Return listItems

    End Function

    ''' <summary>
    ''' Reverse of ORIGINCODEVALUES_GetDescription: the display text "Web Forms", with its space,
    ''' maps to the member Web_Forms, whose name uses an underscore.
    ''' </summary>
    Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES

      Select Case description
        Case "User"
          Return ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES.User
        Case "Web Forms"
          Return ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES.Web_Forms
        Case Else
          ' Any other description, including an empty string or Nothing, ends here and throws with
          ' the parameter name instead of returning a default member.
          Throw New ArgumentOutOfRangeException("description")
      End Select

    End Function

    Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES) As String

      Select Case id
        Case ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES.User
          Return "User"
        Case ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES.Web_Forms
          Return "Web Forms"
        Case Else
          ' An enum value with no named member, such as CType(5, ORIGINCODEVALUES), gives an empty
          ' string instead of throwing, unlike ORIGINCODEVALUES_GetId.
          Return String.Empty
      End Select

    End Function

    '#End Region

  End Class

  ''' <summary>
  ''' Form specification information.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataForm
    ''' <summary>
    ''' Shared specification identifier, exposed through SpecId; it is used to build load requests
    ''' and is also returned as the DataFormInstanceID of every data object.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
      ' Never instantiate this class.
    End Sub

    ''' <summary>
    ''' Read-only accessor, so the data class and other callers all read the same specification ID
    ''' without touching the private field.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Create a data form request to load or create a ConstituentDataReviewEmailAddressEditDataFormData object.
    ''' Note:  The result data form request requires that the form loader service url is set before
    '''  calling the Load method.
    ''' </summary>
    ''' <param name="provider">Required service provider.</param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest

      ' Only the provider and spec ID go into the request here; the record ID is left to the
      ' caller, which is what the record-ID overload of LoadData sets next.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <summary>
    ''' Load data form data for the base table record with the given record id.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentDataReviewEmailAddressEditDataFormData

      Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      ' RecordID on the request selects the record to load, and the Friend data constructor later
      ' passes this same value to its base class.
      request.RecordID = recordID
      ' Hands off to the request-based overload, so both entry points share one load path.
      Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load data form data from the given request.  Use this method to set options for loading such
    ''' as the list view used to load the collection of base table records.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentDataReviewEmailAddressEditDataFormData

      ' GetFormData is generic over the result type, so the object it returns is already typed as
      ' ConstituentDataReviewEmailAddressEditDataFormData; callers who need to adjust the request
      ' before it is sent use this overload.
      Return DataFormServices.GetFormData(Of ConstituentDataReviewEmailAddressEditDataFormData)(provider, request)

    End Function

  End Class

  ''' <summary>
  ''' Form data class.
  ''' </summary>
  ''' <seealso cref="ConstituentDataReviewEmailAddressEditDataForm"/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataFormData
    Inherits EditFormData

    ''' <summary>
    ''' Returns the shared SpecId instead of storing a per-instance copy, so every instance reports
    ''' the same form specification.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return ConstituentDataReviewEmailAddressEditDataForm.SpecId
      End Get
    End Property

#Region " Fields "

    ''' <summary>
    ''' Nullable types (Guid?, Boolean?, Date?) let an unset field stay Nothing instead of an empty
    ''' Guid or False, and it reaches BuildDataFormItemForSave as Nothing.
    ''' </summary>
    Private _EMAILADDRESSTYPECODEID As Guid?
    Public Property EMAILADDRESSTYPECODEID() As Guid?
      Get
        Return _EMAILADDRESSTYPECODEID
      End Get
      Set(ByVal Value As Guid?)
        _EMAILADDRESSTYPECODEID = Value
      End Set
    End Property

    Private _EMAILADDRESS As String
    Public Property EMAILADDRESS() As String
      Get
        Return _EMAILADDRESS
      End Get
      Set(ByVal Value As String)
        _EMAILADDRESS = Value
      End Set
    End Property

    Private _PRIMARY As Boolean?
    Public Property PRIMARY() As Boolean?
      Get
        Return _PRIMARY
      End Get
      Set(ByVal Value As Boolean?)
        _PRIMARY = Value
      End Set
    End Property

    Private _DONOTEMAIL As Boolean?
    Public Property DONOTEMAIL() As Boolean?
      Get
        Return _DONOTEMAIL
      End Get
      Set(ByVal Value As Boolean?)
        _DONOTEMAIL = Value
      End Set
    End Property

    Private _SPOUSENAME As String
    Public Property SPOUSENAME() As String
      Get
        Return _SPOUSENAME
      End Get
      Set(ByVal Value As String)
        _SPOUSENAME = Value
      End Set
    End Property

    Private _SPOUSEHASMATCHINGEMAILADDRESS As Boolean?
    Public Property SPOUSEHASMATCHINGEMAILADDRESS() As Boolean?
      Get
        Return _SPOUSEHASMATCHINGEMAILADDRESS
      End Get
      Set(ByVal Value As Boolean?)
        _SPOUSEHASMATCHINGEMAILADDRESS = Value
      End Set
    End Property

    Private _UPDATEMATCHINGSPOUSEEMAILADDRESS As Boolean?
    Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS() As Boolean?
      Get
        Return _UPDATEMATCHINGSPOUSEEMAILADDRESS
      End Get
      Set(ByVal Value As Boolean?)
        _UPDATEMATCHINGSPOUSEEMAILADDRESS = Value
      End Set
    End Property

    Private _ISHOUSEHOLD As Boolean?
    Public Property ISHOUSEHOLD() As Boolean?
      Get
        Return _ISHOUSEHOLD
      End Get
      Set(ByVal Value As Boolean?)
        _ISHOUSEHOLD = Value
      End Set
    End Property

    Private _ISHOUSEHOLDMEMBER As Boolean?
    Public Property ISHOUSEHOLDMEMBER() As Boolean?
      Get
        Return _ISHOUSEHOLDMEMBER
      End Get
      Set(ByVal Value As Boolean?)
        _ISHOUSEHOLDMEMBER = Value
      End Set
    End Property

    Private _UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As Boolean?
    Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS() As Boolean?
      Get
        Return _UPDATEMATCHINGHOUSEHOLDEMAILADDRESS
      End Get
      Set(ByVal Value As Boolean?)
        _UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = Value
      End Set
    End Property

    ''' <summary>
    ''' Row type for the MATCHINGHOUSEHOLDMEMBERS collection; each row has its own SetValues and
    ''' BuildDataFormItemForSave over three fields, following the outer class on a smaller scale.
    ''' </summary>
    Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM

      Private _CONSTITUENTID As Guid?
      Public Property CONSTITUENTID() As Guid?
        Get
          Return _CONSTITUENTID
        End Get
        Set(ByVal Value As Guid?)
          _CONSTITUENTID = Value
        End Set
      End Property

      Private _NAME As String
      Public Property NAME() As String
        Get
          Return _NAME
        End Get
        Set(ByVal Value As String)
          _NAME = Value
        End Set
      End Property

      Private _RELATIONSHIPTOPRIMARY As String
      Public Property RELATIONSHIPTOPRIMARY() As String
        Get
          Return _RELATIONSHIPTOPRIMARY
        End Get
        Set(ByVal Value As String)
          _RELATIONSHIPTOPRIMARY = Value
        End Set
      End Property

      ''' <summary>
      ''' The outer SetValues calls this once for each inner item. A field that the item lacks
      ''' leaves its property untouched, so on a new row that property stays Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim value As Object = Nothing
        Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim stringValue As String = Nothing
        Dim guidValue As Guid = Nothing

        '#Region "CONSTITUENTID"

        guidValue = Nothing
        ' guidValue is a plain Guid that is reset before the try; only when the try succeeds is it
        ' assigned, and the Guid? property then holds a value instead of Nothing.
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
          CONSTITUENTID = guidValue
        End If

        '#End Region

        '#Region "NAME"

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
          NAME = stringValue
        End If

        '#End Region

        '#Region "RELATIONSHIPTOPRIMARY"

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", stringValue) Then
          RELATIONSHIPTOPRIMARY = stringValue
        End If

        '#End Region

      End Sub

      ''' <summary>
      ''' Builds a new item from the three row properties, each boxed into the shared Object
      ''' variable before it is passed by field name.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim value As Object = Nothing

        '#Region "CONSTITUENTID"

        value = CONSTITUENTID
        dfi.SetValueIfNotNull("CONSTITUENTID", value)

        '#End Region

        '#Region "NAME"

        value = NAME
        dfi.SetValueIfNotNull("NAME", value)

        '#End Region

        '#Region "RELATIONSHIPTOPRIMARY"

        value = RELATIONSHIPTOPRIMARY
        dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", value)

        '#End Region

        Return dfi

      End Function

    End Class
    ''' <summary>
    ''' A public array field, not a property. It stays Nothing until SetValues finds a
    ''' MATCHINGHOUSEHOLDMEMBERS field with items, and then a new array replaces it whole instead of
    ''' being appended to.
    ''' </summary>
    Public MATCHINGHOUSEHOLDMEMBERS() As MATCHINGHOUSEHOLDMEMBERS_DATAITEM

    Private _INFOSOURCECODEID As Guid?
    Public Property INFOSOURCECODEID() As Guid?
      Get
        Return _INFOSOURCECODEID
      End Get
      Set(ByVal Value As Guid?)
        _INFOSOURCECODEID = Value
      End Set
    End Property

    Private _INFOSOURCECOMMENTS As String
    Public Property INFOSOURCECOMMENTS() As String
      Get
        Return _INFOSOURCECOMMENTS
      End Get
      Set(ByVal Value As String)
        _INFOSOURCECOMMENTS = Value
      End Set
    End Property

    Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As Guid?
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As Guid?
      Get
        Return _CONSTITUENTDATAREVIEWROLLBACKREASONID
      End Get
      Set(ByVal Value As Guid?)
        _CONSTITUENTDATAREVIEWROLLBACKREASONID = Value
      End Set
    End Property

    Private _FORCEDPRIMARY As Boolean?
    Public Property FORCEDPRIMARY() As Boolean?
      Get
        Return _FORCEDPRIMARY
      End Get
      Set(ByVal Value As Boolean?)
        _FORCEDPRIMARY = Value
      End Set
    End Property

    Private _CANEDITPRIMARY As Boolean?
    Public Property CANEDITPRIMARY() As Boolean?
      Get
        Return _CANEDITPRIMARY
      End Get
      Set(ByVal Value As Boolean?)
        _CANEDITPRIMARY = Value
      End Set
    End Property

    Private _INVALIDFIELDS As String
    Public Property INVALIDFIELDS() As String
      Get
        Return _INVALIDFIELDS
      End Get
      Set(ByVal Value As String)
        _INVALIDFIELDS = Value
      End Set
    End Property

    ''' <summary>
    ''' The backing field defaults to User (0), so an object whose ORIGINCODE was never read or set
    ''' reports User; unlike the other fields it is not nullable and cannot express "absent".
    ''' </summary>
    Private _ORIGINCODE As ORIGINCODEVALUES
    Public Property ORIGINCODE() As ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES
      Get
        Return _ORIGINCODE
      End Get
      Set(ByVal Value As ConstituentDataReviewEmailAddressEditDataFormData.ORIGINCODEVALUES)
        _ORIGINCODE = Value
      End Set
    End Property

    ''' <summary>
    ''' Web_Forms has no explicit value and so takes 1, one more than User. SetValues casts incoming
    ''' values to these integers, and the Codes class matches its descriptions against them.
    ''' </summary>
    Public Enum ORIGINCODEVALUES As Integer
      User = 0
      Web_Forms
    End Enum

    Private _STARTDATE As Date?
    Public Property STARTDATE() As Date?
      Get
        Return _STARTDATE
      End Get
      Set(ByVal Value As Date?)
        _STARTDATE = Value
      End Set
    End Property

    Private _ENDDATE As Date?
    Public Property ENDDATE() As Date?
      Get
        Return _ENDDATE
      End Get
      Set(ByVal Value As Date?)
        _ENDDATE = Value
      End Set
    End Property

#End Region

    ''' <summary>
    ''' Blank object for a new record: the base receives Nothing as the record ID, and every field
    ''' keeps its default until it is set.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Used on the load path. The record ID comes from the request, not the reply, so a missing
    ''' reply or a reply without a DataFormItem still gives an object with that ID and default
    ''' fields.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Fills the object from an existing item; a Nothing item gives an object with default fields
    ''' instead of throwing.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' The XML text goes to the base class's string overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' The base class calls this to get the save payload; each call returns a new item built from
    ''' the current property values.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Reads each field by name. A field the item does not contain leaves its property as it was,
    ''' so a second call on a filled object, through SetValuesFromDataFormItem, merges values and
    ''' does not clear them. Each temporary is reset before its try, so one field's result cannot
    ''' carry into the next.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim value As Object = Nothing
      Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim dateTimeValue As Date?
      Dim stringValue As String = Nothing
      Dim booleanValue As Boolean = Nothing
      Dim guidValue As Guid = Nothing

      '#Region "EMAILADDRESSTYPECODEID"

      guidValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guidValue) Then
        EMAILADDRESSTYPECODEID = guidValue
      End If

      '#End Region

      '#Region "EMAILADDRESS"

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", stringValue) Then
        EMAILADDRESS = stringValue
      End If

      '#End Region

      '#Region "PRIMARY"

      booleanValue = Nothing
      ' Resetting a Boolean to Nothing makes it False, but only a successful try assigns it, so on
      ' a new object a missing PRIMARY field leaves the property Nothing, not False.
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", booleanValue) Then
        PRIMARY = booleanValue
      End If

      '#End Region

      '#Region "DONOTEMAIL"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", booleanValue) Then
        DONOTEMAIL = booleanValue
      End If

      '#End Region

      '#Region "SPOUSENAME"

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", stringValue) Then
        SPOUSENAME = stringValue
      End If

      '#End Region

      '#Region "SPOUSEHASMATCHINGEMAILADDRESS"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGEMAILADDRESS", booleanValue) Then
        SPOUSEHASMATCHINGEMAILADDRESS = booleanValue
      End If

      '#End Region

      '#Region "UPDATEMATCHINGSPOUSEEMAILADDRESS"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEEMAILADDRESS", booleanValue) Then
        UPDATEMATCHINGSPOUSEEMAILADDRESS = booleanValue
      End If

      '#End Region

      '#Region "ISHOUSEHOLD"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", booleanValue) Then
        ISHOUSEHOLD = booleanValue
      End If

      '#End Region

      '#Region "ISHOUSEHOLDMEMBER"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", booleanValue) Then
        ISHOUSEHOLDMEMBER = booleanValue
      End If

      '#End Region

      '#Region "UPDATEMATCHINGHOUSEHOLDEMAILADDRESS"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", booleanValue) Then
        UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = booleanValue
      End If

      '#End Region

      '#Region "MATCHINGHOUSEHOLDMEMBERS"

      value = Nothing
      dataFormFieldValue = Nothing
      ' The collection uses TryGetValue, not TryGetValueForPropertyAssignment, because its value
      ' is a container of nested items that the checks below unwrap one level at a time.
      If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dataFormFieldValue) Then
        If dataFormFieldValue IsNot Nothing Then
          value = dataFormFieldValue.Value
          ' Nothing and DBNull.Value both mean there is no collection, and in either case
          ' MATCHINGHOUSEHOLDMEMBERS keeps its previous value.
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            ' Items is reached through late binding on an Object, so it is resolved at run time
            ' against whatever type the field value holds.
            value = value.Items
            If value IsNot Nothing Then
              Dim propertyList As New List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM)()
              Dim innerDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim propertyItem As MATCHINGHOUSEHOLDMEMBERS_DATAITEM
              ' Each inner item becomes a new row filled by the row's own SetValues, in source
              ' order; an Items value with two entries gives a two-element array, and one with no
              ' entries gives an empty array, not Nothing.
              For Each innerDfi In value
                propertyItem = New MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
                propertyItem.SetValues(innerDfi)
                propertyList.Add(propertyItem)
              Next
              value = propertyList.ToArray()
              MATCHINGHOUSEHOLDMEMBERS = value
            End If
          End If
        End If
      End If

      '#End Region

      '#Region "INFOSOURCECODEID"

      guidValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then
        INFOSOURCECODEID = guidValue
      End If

      '#End Region

      '#Region "INFOSOURCECOMMENTS"

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", stringValue) Then
        INFOSOURCECOMMENTS = stringValue
      End If

      '#End Region

      '#Region "CONSTITUENTDATAREVIEWROLLBACKREASONID"

      guidValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", guidValue) Then
        CONSTITUENTDATAREVIEWROLLBACKREASONID = guidValue
      End If

      '#End Region

      '#Region "FORCEDPRIMARY"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", booleanValue) Then
        FORCEDPRIMARY = booleanValue
      End If

      '#End Region

      '#Region "CANEDITPRIMARY"

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", booleanValue) Then
        CANEDITPRIMARY = booleanValue
      End If

      '#End Region

      '#Region "INVALIDFIELDS"

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", stringValue) Then
        INVALIDFIELDS = stringValue
      End If

      '#End Region

      '#Region "ORIGINCODE"

      value = Nothing
      dataFormFieldValue = Nothing
      ' ORIGINCODE also uses TryGetValue, because the raw value can arrive as text or as a number
      ' and the two need different conversions.
      If dfi.TryGetValue("ORIGINCODE", dataFormFieldValue) Then
        If dataFormFieldValue IsNot Nothing Then
          value = dataFormFieldValue.Value
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              ' Text values go through DataListUtility.DataListStringValueToInt first, and the
              ' resulting integer is then cast to the enum.
              ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(value, String)), ORIGINCODEVALUES)
            Else
              ' Other values are cast directly: an integer 1 becomes Web_Forms and 0 becomes User.
              ' The cast does not check the range, so any other integer is stored as an unnamed
              ' enum value, for which ORIGINCODEVALUES_GetDescription returns an empty string.
              ORIGINCODE = CType(value, ORIGINCODEVALUES)
            End If
          End If
        End If
      End If

      '#End Region

      '#Region "STARTDATE"

      dateTimeValue = Nothing
      ' The Date? temporary goes straight into the try, so unlike the Guid and Boolean fields no
      ' plain-type intermediate is needed.
      If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateTimeValue) Then
        STARTDATE = dateTimeValue
      End If

      '#End Region

      '#Region "ENDDATE"

      dateTimeValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateTimeValue) Then
        ENDDATE = dateTimeValue
      End If

      '#End Region

    End Sub

    ''' <summary>
    ''' Writes only EMAILADDRESSTYPECODEID, EMAILADDRESS, PRIMARY, DONOTEMAIL, the two
    ''' UPDATEMATCHING flags, INFOSOURCECODEID, INFOSOURCECOMMENTS,
    ''' CONSTITUENTDATAREVIEWROLLBACKREASONID, STARTDATE and ENDDATE. The other fields that
    ''' SetValues reads are not written here, so changing them on the object does not change the
    ''' saved item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing

      '#Region "EMAILADDRESSTYPECODEID"

      value = EMAILADDRESSTYPECODEID
      ' Each property is boxed into the shared Object variable first; a Guid? with no value boxes
      ' to Nothing, which is what SetValueIfNotNull receives for an unset field.
      dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", value)

      '#End Region

      '#Region "EMAILADDRESS"

      value = EMAILADDRESS
      dfi.SetValueIfNotNull("EMAILADDRESS", value)

      '#End Region

      '#Region "PRIMARY"

      value = PRIMARY
      dfi.SetValueIfNotNull("PRIMARY", value)

      '#End Region

      '#Region "DONOTEMAIL"

      value = DONOTEMAIL
      dfi.SetValueIfNotNull("DONOTEMAIL", value)

      '#End Region

      '#Region "UPDATEMATCHINGSPOUSEEMAILADDRESS"

      value = UPDATEMATCHINGSPOUSEEMAILADDRESS
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEEMAILADDRESS", value)

      '#End Region

      '#Region "UPDATEMATCHINGHOUSEHOLDEMAILADDRESS"

      value = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS
      dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", value)

      '#End Region

      '#Region "INFOSOURCECODEID"

      value = INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", value)

      '#End Region

      '#Region "INFOSOURCECOMMENTS"

      value = INFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", value)

      '#End Region

      '#Region "CONSTITUENTDATAREVIEWROLLBACKREASONID"

      value = CONSTITUENTDATAREVIEWROLLBACKREASONID
      dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", value)

      '#End Region

      '#Region "STARTDATE"

      value = STARTDATE
      dfi.SetValueIfNotNull("STARTDATE", value)

      '#End Region

      '#Region "ENDDATE"

      value = ENDDATE
      dfi.SetValueIfNotNull("ENDDATE", value)

      '#End Region

      Return dfi

    End Function

    ''' <summary>
    ''' <see cref="Eltelix.DorveTec.WebAPI.FormData.SetValuesFromDataFormItem"/>
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' The base class's item-based entry point comes here, so a refresh through the base follows
      ' the same field-by-field rules as construction and keeps any property that the item does
      ' not mention.
      SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
