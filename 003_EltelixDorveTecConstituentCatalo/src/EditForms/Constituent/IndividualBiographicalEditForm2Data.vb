' Holds one constituent's biographical fields for an edit form and converts them to and from the
' DataFormItem name-value bag used by the web API. Loading flows from the constructors or
' SetValuesFromDataFormItem into SetValues, which reads each named field and assigns only those it
' finds. Saving flows from ToDataFormItem into BuildDataFormItemForSave, which writes the
' properties back under the same names. The field names are plain strings, so a name changed in
' one method must be changed in the other. AGE is read on load but has no entry on save.
#Region " Auto-generated Form Data Class "
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Constituent

  ''' <summary>
  ''' Every property is a plain field wrapper with no validation. Each reference or Nullable
  ''' property starts as Nothing, so an untouched one reaches SetValueIfNotNull as Nothing;
  ''' GENDERCODE is the exception.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class IndividualBiographicalEditForm2Data
    Inherits EditFormData

#Region " Constructors "
    ''' <summary>
    ''' Passes Nothing as the record ID, and all properties keep their defaults, so GENDERCODE reads
    ''' Unknown (0).
    ''' </summary>
    Public Sub New()
      MyBase.New(CStr(Nothing))
    End Sub

    ''' <summary>
    ''' The request is dereferenced for its RecordID before anything else, so it must not be
    ''' Nothing. A missing reply, or a reply without an item, is tolerated and leaves every property
    ''' at its default.
    ''' </summary>
    Friend Sub New( _
      ByVal reply As DataFormLoadReply, _
      ByVal request As DataFormLoadRequest)

      MyBase.New(request.RecordID)

      If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' With no MyBase.New call, the base class's parameterless constructor runs implicitly and no
    ''' record ID is passed. A Nothing item yields an object with default values.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' Binds to an inherited SetValuesFromDataFormItem overload that takes a string, not to the
    ''' DataFormItem override at the end of this class.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

#Region " Properties "

    Public Property LASTNAME() As String
      Get
        Return _LASTNAME
      End Get
      Set(ByVal value As String)
        _LASTNAME = value
      End Set
    End Property
    Private _LASTNAME As String

    Public Property FIRSTNAME() As String
      Get
        Return _FIRSTNAME
      End Get
      Set(ByVal value As String)
        _FIRSTNAME = value
      End Set
    End Property
    Private _FIRSTNAME As String

    Public Property MIDDLENAME() As String
      Get
        Return _MIDDLENAME
      End Get
      Set(ByVal value As String)
        _MIDDLENAME = value
      End Set
    End Property
    Private _MIDDLENAME As String

    Public Property MAIDENNAME() As String
      Get
        Return _MAIDENNAME
      End Get
      Set(ByVal value As String)
        _MAIDENNAME = value
      End Set
    End Property
    Private _MAIDENNAME As String

    Public Property NICKNAME() As String
      Get
        Return _NICKNAME
      End Get
      Set(ByVal value As String)
        _NICKNAME = value
      End Set
    End Property
    Private _NICKNAME As String

    ''' <summary>
    ''' TITLECODEID, SUFFIXCODEID and MARITALSTATUSCODEID stay Nothing until SetValues finds their
    ''' field or a caller assigns them.
    ''' </summary>
    Public Property TITLECODEID() As Nullable(Of System.Guid)
      Get
        Return _TITLECODEID
      End Get
      Set(ByVal value As Nullable(Of System.Guid))
        _TITLECODEID = value
      End Set
    End Property
    Private _TITLECODEID As Nullable(Of System.Guid)

    Public Property SUFFIXCODEID() As Nullable(Of System.Guid)
      Get
        Return _SUFFIXCODEID
      End Get
      Set(ByVal value As Nullable(Of System.Guid))
        _SUFFIXCODEID = value
      End Set
    End Property
    Private _SUFFIXCODEID As Nullable(Of System.Guid)

    ''' <summary>
    ''' Unlike the other fields this one cannot be Nothing, so it defaults to Unknown and
    ''' BuildDataFormItemForSave supplies a value for it on every save.
    ''' </summary>
    Public Property GENDERCODE() As GENDERCODEVALUES
      Get
        Return _GENDERCODE
      End Get
      Set(ByVal value As GENDERCODEVALUES)
        _GENDERCODE = value
      End Set
    End Property
    Private _GENDERCODE As GENDERCODEVALUES
    ''' <summary>
    ''' Member values must match the stored codes, since SetValues casts the stored number straight
    ''' to this type without checking it.
    ''' </summary>
    Public Enum GENDERCODEVALUES As Integer
      Unknown = 0
      Male = 1
      Female = 2
    End Enum

    Public Property BIRTHDATE() As FuzzyDate
      Get
        Return _BIRTHDATE
      End Get
      Set(ByVal value As FuzzyDate)
        _BIRTHDATE = value
      End Set
    End Property
    Private _BIRTHDATE As FuzzyDate

    Public Property AGE() As Nullable(Of Integer)
      Get
        Return _AGE
      End Get
      Set(ByVal value As Nullable(Of Integer))
        _AGE = value
      End Set
    End Property
    Private _AGE As Nullable(Of Integer)

    Public Property GIVESANONYMOUSLY() As Nullable(Of Boolean)
      Get
        Return _GIVESANONYMOUSLY
      End Get
      Set(ByVal value As Nullable(Of Boolean))
        _GIVESANONYMOUSLY = value
      End Set
    End Property
    Private _GIVESANONYMOUSLY As Nullable(Of Boolean)

    Public Property PICTURE() As Byte()
      Get
        Return _PICTURE
      End Get
      Set(ByVal value As Byte())
        _PICTURE = value
      End Set
    End Property
    Private _PICTURE As Byte()

    Public Property PICTURETHUMBNAIL() As Byte()
      Get
        Return _PICTURETHUMBNAIL
      End Get
      Set(ByVal value As Byte())
        _PICTURETHUMBNAIL = value
      End Set
    End Property
    Private _PICTURETHUMBNAIL As Byte()

    Public Property PICTURECHANGED() As Nullable(Of Boolean)
      Get
        Return _PICTURECHANGED
      End Get
      Set(ByVal value As Nullable(Of Boolean))
        _PICTURECHANGED = value
      End Set
    End Property
    Private _PICTURECHANGED As Nullable(Of Boolean)

    Public Property WEBADDRESS() As String
      Get
        Return _WEBADDRESS
      End Get
      Set(ByVal value As String)
        _WEBADDRESS = value
      End Set
    End Property
    Private _WEBADDRESS As String

    Public Property MARITALSTATUSCODEID() As Nullable(Of System.Guid)
      Get
        Return _MARITALSTATUSCODEID
      End Get
      Set(ByVal value As Nullable(Of System.Guid))
        _MARITALSTATUSCODEID = value
      End Set
    End Property
    Private _MARITALSTATUSCODEID As Nullable(Of System.Guid)

    Public Property JOBTITLE() As String
      Get
        Return _JOBTITLE
      End Get
      Set(ByVal value As String)
        _JOBTITLE = value
      End Set
    End Property
    Private _JOBTITLE As String

#End Region

#Region " EditFormData Overrides "

    ''' <summary>
    ''' Links this data to the spec ID exposed by IndividualBiographicalEditForm2.SpecId.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return IndividualBiographicalEditForm2.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Builds a new DataFormItem from the current property values on each call.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

#End Region

#Region " Data Form Item Value Management "

    ''' <summary>
    ''' Merges the item into this object rather than replacing it: each field is looked up by name
    ''' on its own, and a property whose field is absent keeps the value it already had. Simple
    ''' types go through TryGetValueForPropertyAssignment. BIRTHDATE, AGE, PICTURE and
    ''' PICTURETHUMBNAIL are read as raw field values because each may arrive either as a string or
    ''' already typed.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim tmpValue As Object = Nothing
      Dim tmpDfiValue As DataFormFieldValue = Nothing

      Dim entryString As String = Nothing
      Dim entryBoolean As Boolean
      Dim entryByte As Byte
      Dim entryGuid As Guid

      entryString = Nothing
      ' A property is assigned only when the lookup returns True, and each holder is reset before
      ' its lookup so it starts from a known value rather than the previous field's.
      If dfi.TryGetValueForPropertyAssignment("LASTNAME", entryString) Then
        Me.LASTNAME = entryString
      End If

      entryString = Nothing
      If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", entryString) Then
        Me.FIRSTNAME = entryString
      End If

      entryString = Nothing
      If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", entryString) Then
        Me.MIDDLENAME = entryString
      End If

      entryString = Nothing
      If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", entryString) Then
        Me.MAIDENNAME = entryString
      End If

      entryString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NICKNAME", entryString) Then
        Me.NICKNAME = entryString
      End If

      entryGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("TITLECODEID", entryGuid) Then
        Me.TITLECODEID = entryGuid
      End If

      entryGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", entryGuid) Then
        Me.SUFFIXCODEID = entryGuid
      End If

      entryByte = 0
      ' For example, a stored byte 1 becomes Male. A byte such as 7 still casts, giving an enum
      ' value with no named member.
      If dfi.TryGetValueForPropertyAssignment("GENDERCODE", entryByte) Then
        Me.GENDERCODE = CType(entryByte, IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
      End If

      tmpValue = Nothing : tmpDfiValue = Nothing
      Dim entryDateTime As DateTime? ' This is not a typo. We want to check for the presence of a value.
      ' A Nothing or DBNull value, like a missing field, leaves BIRTHDATE as it was. A value that
      ' is not a string is cast straight to FuzzyDate.
      If dfi.TryGetValue("BIRTHDATE", tmpDfiValue) Then
        If tmpDfiValue IsNot Nothing Then
          tmpValue = tmpDfiValue.Value
          If (tmpValue IsNot Nothing) AndAlso (tmpValue IsNot DBNull.Value) Then
            If TypeOf tmpValue Is String Then
              '//
              '// When this date time string is converted, we don't want any timezone
              '// adjustment to take place. Hence, we interpret directly from the string.
              '//
              Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(tmpValue))
            Else
              Me.BIRTHDATE = CType(tmpValue, FuzzyDate)
            End If
          End If
        End If
      End If

      tmpValue = Nothing : tmpDfiValue = Nothing
      ' Same two-form handling as BIRTHDATE: a string is parsed by DataListStringValueToInt, and
      ' anything else is cast to Integer?.
      If dfi.TryGetValue("AGE", tmpDfiValue) Then
        If tmpDfiValue IsNot Nothing Then
          tmpValue = tmpDfiValue.Value
          If (tmpValue IsNot Nothing) AndAlso (tmpValue IsNot DBNull.Value) Then
            If TypeOf tmpValue Is String Then
              Me.AGE = DataListUtility.DataListStringValueToInt(CStr(tmpValue))
            Else
              Me.AGE = CType(tmpValue, Integer?)
            End If
          End If
        End If
      End If

      entryBoolean = False
      ' The Boolean is read into a non-nullable holder, so once the field is found
      ' GIVESANONYMOUSLY has a value, True or False.
      If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", entryBoolean) Then
        Me.GIVESANONYMOUSLY = entryBoolean
      End If

      tmpValue = Nothing : tmpDfiValue = Nothing
      ' The picture may come as a string, converted by DataListStringValueToByteArray, or as a
      ' value cast to Byte().
      If dfi.TryGetValue("PICTURE", tmpDfiValue) Then
        If tmpDfiValue IsNot Nothing Then
          tmpValue = tmpDfiValue.Value
          If (tmpValue IsNot Nothing) AndAlso (tmpValue IsNot DBNull.Value) Then
            If TypeOf tmpValue Is String Then
              Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CStr(tmpValue))
            Else
              Me.PICTURE = CType(tmpValue, Byte())
            End If
          End If
        End If
      End If

      tmpValue = Nothing : tmpDfiValue = Nothing
      If dfi.TryGetValue("PICTURETHUMBNAIL", tmpDfiValue) Then
        If tmpDfiValue IsNot Nothing Then
          tmpValue = tmpDfiValue.Value
          If (tmpValue IsNot Nothing) AndAlso (tmpValue IsNot DBNull.Value) Then
            If TypeOf tmpValue Is String Then
              Me.PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CStr(tmpValue))
            Else
              Me.PICTURETHUMBNAIL = CType(tmpValue, Byte())
            End If
          End If
        End If
      End If

      entryBoolean = False
      If dfi.TryGetValueForPropertyAssignment("PICTURECHANGED", entryBoolean) Then
        Me.PICTURECHANGED = entryBoolean
      End If

      entryString = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", entryString) Then
        Me.WEBADDRESS = entryString
      End If

      entryGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", entryGuid) Then
        Me.MARITALSTATUSCODEID = entryGuid
      End If

      entryString = Nothing
      If dfi.TryGetValueForPropertyAssignment("JOBTITLE", entryString) Then
        Me.JOBTITLE = entryString
      End If


    End Sub

    ''' <summary>
    ''' Writes each property under the same name SetValues reads, in a fixed order. Every value
    ''' passes through SetValueIfNotNull as an Object, so Nullable and reference properties share
    ''' one path.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As DataFormItem = New DataFormItem
      Dim tmpValue As Object = Nothing

      tmpValue = Me.LASTNAME
      dfi.SetValueIfNotNull("LASTNAME", tmpValue)

      tmpValue = Me.FIRSTNAME
      dfi.SetValueIfNotNull("FIRSTNAME", tmpValue)

      tmpValue = Me.MIDDLENAME
      dfi.SetValueIfNotNull("MIDDLENAME", tmpValue)

      tmpValue = Me.MAIDENNAME
      dfi.SetValueIfNotNull("MAIDENNAME", tmpValue)

      tmpValue = Me.NICKNAME
      dfi.SetValueIfNotNull("NICKNAME", tmpValue)

      tmpValue = Me.TITLECODEID
      dfi.SetValueIfNotNull("TITLECODEID", tmpValue)

      tmpValue = Me.SUFFIXCODEID
      dfi.SetValueIfNotNull("SUFFIXCODEID", tmpValue)

      ' A boxed non-nullable enum, so this value is never Nothing.
      tmpValue = Me.GENDERCODE
      dfi.SetValueIfNotNull("GENDERCODE", tmpValue)

      ' BIRTHDATE goes out as its storage string rather than as a FuzzyDate. SetValues accepts a
      ' string form on load through DataListStringValueToFuzzyDate.
      tmpValue = Me.BIRTHDATE.ToStorageString
      dfi.SetValueIfNotNull("BIRTHDATE", tmpValue)

      tmpValue = Me.GIVESANONYMOUSLY
      dfi.SetValueIfNotNull("GIVESANONYMOUSLY", tmpValue)

      tmpValue = Me.PICTURE
      dfi.SetValueIfNotNull("PICTURE", tmpValue)

      tmpValue = Me.PICTURETHUMBNAIL
      dfi.SetValueIfNotNull("PICTURETHUMBNAIL", tmpValue)

      tmpValue = Me.PICTURECHANGED
      dfi.SetValueIfNotNull("PICTURECHANGED", tmpValue)

      tmpValue = Me.WEBADDRESS
      dfi.SetValueIfNotNull("WEBADDRESS", tmpValue)

      tmpValue = Me.MARITALSTATUSCODEID
      dfi.SetValueIfNotNull("MARITALSTATUSCODEID", tmpValue)

      tmpValue = Me.JOBTITLE
      dfi.SetValueIfNotNull("JOBTITLE", tmpValue)

      Return dfi
    End Function

#End Region

    ''' <summary>
    ''' Goes straight to SetValues, without the Nothing check that the DataFormItem constructor
    ''' performs.
    ''' </summary>
    Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace

#End Region
