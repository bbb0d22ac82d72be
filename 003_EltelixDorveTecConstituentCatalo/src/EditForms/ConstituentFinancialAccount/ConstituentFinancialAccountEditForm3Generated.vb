' Fetches and submits one constituent financial-account record, including an account name, through
' the web service data-form API. ConstituentFinancialAccountEditForm3 only builds requests:
' CreateLoadRequest stamps them with SpecId, and LoadData adds a record ID and asks
' DataFormServices.GetFormData for a typed ConstituentFinancialAccountEditForm3Data. That data
' class receives fields from a DataFormItem through SetValues. ToDataFormItem produces the item
' for saving, and DataFormInstanceID points back at the same SpecId so loads and saves refer to
' one form. Several loaded fields are not sent on save.
#Region "Using directives"
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel
#End Region

Namespace EditForms.ConstituentFinancialAccount

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentFinancialAccountEditForm3

    Private Shared ReadOnly _specId As Guid

    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The one identifier shared by request building here and by DataFormInstanceID in the data
    ''' class.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>Create a new DataFormLoadRequest that has been populated with
    ''' the ID for this form.</summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) _
                                             As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>Load data given a record ID.</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal recordID As String) As ConstituentFinancialAccountEditForm3Data
      ' Delegates the fetch to the request overload after filling in the record ID.
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    ''' <summary>Load data given a load request.</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As DataFormLoadRequest) As ConstituentFinancialAccountEditForm3Data
      ' Whatever request is passed is used as is, so it must already hold the form and record IDs.
      Return DataFormServices.GetFormData(Of ConstituentFinancialAccountEditForm3Data)(provider, request)
    End Function

  End Class

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentFinancialAccountEditForm3Data : Inherits EditFormData

    ''' <summary>
    ''' Loaded by SetValues but left out of the item BuildDataFormItemForSave produces.
    ''' </summary>
    Private _CONSTITUENTID As Nullable(Of Guid)

    ''' <summary>
    ''' Unlike the other string fields apart from ACCOUNTNUMBER, this one is both loaded and saved;
    ''' a Nothing value is simply not written.
    ''' </summary>
    Private _ACCOUNTNAME As String

    ''' <summary>
    ''' Nullable so "not present" differs from Guid.Empty; an unset value is skipped on save.
    ''' </summary>
    Private _FINANCIALINSTITUTIONID As Nullable(Of Guid)

    Private _FINANCIALINSTITUTIONBRANCHNAME As String

    Private _FINANCIALINSTITUTIONROUTINGNUMBER As String

    Private _FINANCIALINSTITUTIONSORTCODE As String

    Private _ACCOUNTNUMBER As String

    ''' <summary>
    ''' Remains Checking (0) until assigned, since enum fields cannot be Nothing.
    ''' </summary>
    Private _ACCOUNTTYPE As ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES

    ''' <summary>
    ''' Remains Prenotify (0) until assigned.
    ''' </summary>
    Private _EFTSTATUSCODE As ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES

    ''' <summary>
    ''' No record ID, for a record that does not exist yet.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' RecordID is taken from request before reply is checked, so request is required. A Nothing
      ' reply or item only leaves all fields at defaults.
      MyBase.New(request.RecordID)
      If (Not (reply) Is Nothing _
                  AndAlso Not (reply.DataFormItem) Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Tolerates Nothing by skipping the field mapping.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If (Not (dfi) Is Nothing) Then
        SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      ' The XML goes to the base class's string overload; the override below only handles a ready
      ' DataFormItem.
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTID() As Nullable(Of Guid)
      Get
        Return _CONSTITUENTID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _CONSTITUENTID = value
      End Set
    End Property

    Public Property ACCOUNTNAME() As String
      Get
        Return _ACCOUNTNAME
      End Get
      Set(ByVal value As String)
        _ACCOUNTNAME = value
      End Set
    End Property

    Public Property FINANCIALINSTITUTIONID() As Nullable(Of Guid)
      Get
        Return _FINANCIALINSTITUTIONID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _FINANCIALINSTITUTIONID = value
      End Set
    End Property

    Public Property FINANCIALINSTITUTIONBRANCHNAME() As String
      Get
        Return _FINANCIALINSTITUTIONBRANCHNAME
      End Get
      Set(ByVal value As String)
        _FINANCIALINSTITUTIONBRANCHNAME = value
      End Set
    End Property

    Public Property FINANCIALINSTITUTIONROUTINGNUMBER() As String
      Get
        Return _FINANCIALINSTITUTIONROUTINGNUMBER
      End Get
      Set(ByVal value As String)
        _FINANCIALINSTITUTIONROUTINGNUMBER = value
      End Set
    End Property

    Public Property FINANCIALINSTITUTIONSORTCODE() As String
      Get
        Return _FINANCIALINSTITUTIONSORTCODE
      End Get
      Set(ByVal value As String)
        _FINANCIALINSTITUTIONSORTCODE = value
      End Set
    End Property

    Public Property ACCOUNTNUMBER() As String
      Get
        Return _ACCOUNTNUMBER
      End Get
      Set(ByVal value As String)
        _ACCOUNTNUMBER = value
      End Set
    End Property

    Public Property ACCOUNTTYPE() As ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES
      Get
        Return _ACCOUNTTYPE
      End Get
      Set(ByVal value As ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES)
        _ACCOUNTTYPE = value
      End Set
    End Property

    Public Property EFTSTATUSCODE() As ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES
      Get
        Return _EFTSTATUSCODE
      End Get
      Set(ByVal value As ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES)
        _EFTSTATUSCODE = value
      End Set
    End Property

    ''' <summary>
    ''' Returns the loader's SpecId so this object identifies the same form it was loaded through.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return ConstituentFinancialAccountEditForm3.SpecId
      End Get
    End Property

    ''' <summary>Dehydrates this strongly typed class to a DataFormItem.</summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim sortableDateValue_CreatedTime As Object = Nothing

      Dim dataFormFieldValue_LastActionTakenDate As DataFormFieldValue = Nothing

      Dim tmp_CONSTITUENTID As Guid = Guid.Empty
      ' Keys missing from the item leave the matching property untouched, so a second SetValues
      ' call only overwrites the fields the new item carries.
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tmp_CONSTITUENTID) Then
        Me.CONSTITUENTID = tmp_CONSTITUENTID
      End If

      Dim tmp_ACCOUNTNAME As String = Nothing
      ' Account name is read right after the constituent ID, before the institution fields.
      If dfi.TryGetValueForPropertyAssignment("ACCOUNTNAME", tmp_ACCOUNTNAME) Then
        Me.ACCOUNTNAME = tmp_ACCOUNTNAME
      End If

      ' Reuses the constituent Guid temporary for the institution ID, resetting it to Guid.Empty
      ' first so both lookups start alike.
      tmp_CONSTITUENTID = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONID", tmp_CONSTITUENTID) Then
        Me.FINANCIALINSTITUTIONID = tmp_CONSTITUENTID
      End If

      Dim tmp_FINANCIALINSTITUTIONBRANCHNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONBRANCHNAME", tmp_FINANCIALINSTITUTIONBRANCHNAME) Then
        Me.FINANCIALINSTITUTIONBRANCHNAME = tmp_FINANCIALINSTITUTIONBRANCHNAME
      End If

      Dim tmp_FINANCIALINSTITUTIONROUTINGNUMBER As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONROUTINGNUMBER", tmp_FINANCIALINSTITUTIONROUTINGNUMBER) Then
        Me.FINANCIALINSTITUTIONROUTINGNUMBER = tmp_FINANCIALINSTITUTIONROUTINGNUMBER
      End If

      Dim tmp_FINANCIALINSTITUTIONSORTCODE As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONSORTCODE", tmp_FINANCIALINSTITUTIONSORTCODE) Then
        Me.FINANCIALINSTITUTIONSORTCODE = tmp_FINANCIALINSTITUTIONSORTCODE
      End If

      Dim tmp_ACCOUNTNUMBER As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("ACCOUNTNUMBER", tmp_ACCOUNTNUMBER) Then
        Me.ACCOUNTNUMBER = tmp_ACCOUNTNUMBER
      End If

      ' The Byte is cast to the enum unchecked: 0 gives Checking and 1 gives Savings, while any
      ' other number becomes an unnamed value that the codes class describes as an empty string.
      Dim tmp_ACCOUNTTYPE As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("ACCOUNTTYPE", tmp_ACCOUNTTYPE) Then
        Me.ACCOUNTTYPE = CType(tmp_ACCOUNTTYPE, ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES)
      End If

      Dim tmp_EFTSTATUSCODE As Byte = 0
      ' The same unchecked cast applies to EFT status: 2 becomes EFT, 9 becomes an unnamed value.
      If dfi.TryGetValueForPropertyAssignment("EFTSTATUSCODE", tmp_EFTSTATUSCODE) Then
        Me.EFTSTATUSCODE = CType(tmp_EFTSTATUSCODE, ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES)
      End If

    End Sub

    ''' <summary>
    ''' The saved item carries account name, institution ID, account number, account type and EFT
    ''' status; constituent ID, branch name, routing number and sort code are not included.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim tmp As Object = Nothing
      tmp = ACCOUNTNAME
      dfi.SetValueIfNotNull("ACCOUNTNAME", tmp)
      ' A Nullable(Of Guid) without a value boxes to Nothing and is skipped; one with a value is
      ' stored as its Guid.
      tmp = FINANCIALINSTITUTIONID
      dfi.SetValueIfNotNull("FINANCIALINSTITUTIONID", tmp)
      tmp = ACCOUNTNUMBER
      dfi.SetValueIfNotNull("ACCOUNTNUMBER", tmp)
      ' Enums always box to a value, so these two keys are always present, defaulting to Checking
      ' and Prenotify.
      tmp = ACCOUNTTYPE
      dfi.SetValueIfNotNull("ACCOUNTTYPE", tmp)
      tmp = EFTSTATUSCODE
      dfi.SetValueIfNotNull("EFTSTATUSCODE", tmp)
      Return dfi
    End Function

    ''' <summary>
    ''' Lets base-class refreshes use the same mapping as the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Numbering lines up with ACCOUNTTYPEVALUES_GetList order and with the Byte read in SetValues.
    ''' </summary>
    Public Enum ACCOUNTTYPEVALUES
      Checking = 0
      Savings = 1
    End Enum

    Public Enum EFTSTATUSCODEVALUES
      Prenotify = 0
      In_Process = 1
      EFT = 2
      Inactive = 3
    End Enum
  End Class
End Namespace
