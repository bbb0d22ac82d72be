' Wraps three server-side edit data forms, each fixed by its own spec Guid, as typed classes that
' load a record and convert between a DataFormItem and properties. A static form class builds a
' DataFormLoadRequest from a provider, sets the record ID and asks DataFormServices for the
' matching typed data object. The data class reads each named field in SetValues and writes the
' fields back in BuildDataFormItemForSave, which ToDataFormItem exposes. Each data class reports
' its form's Guid through DataFormInstanceID, so the loaded object and its form share one spec. A
' codes helper maps the gender enum to display text and back.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace EditForms.Constituent

  ''' <summary>
  ''' Translates between gender display strings and the GENDERCODEVALUES enum. The list, lookup and
  ''' description functions each spell the same three texts separately, so renaming one text means
  ''' changing all three functions together.
  ''' </summary>
  Public NotInheritable Class EducationIndividualBiographicalEditFormCodes


    ''' <summary>
    ''' Private so the class cannot be instantiated; every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets list of GENDERCODEVALUES.
    ''' </summary>
    ''' <returns>Descriptions of GENDERCODEVALUES.</returns>
    Public Shared Function GENDERCODEVALUES_GetList() As String()
      ' Array slots match the enum's numeric values (Unknown=0, Male=1, Female=2), so a selected
      ' index can be cast straight to the code: index 2 is "Female", and CType(2,
      ' GENDERCODEVALUES) is Female. A new array is built on each call, so a caller may change the
      ' result without affecting later calls.
      Dim a(2) As String
      a(0) = "Unknown"
      a(1) = "Male"
      a(2) = "Female"
      Return a
    End Function

    ''' <summary>
    ''' Gets GENDERCODEVALUES for description.
    ''' </summary>
    ''' <param name="description">The description.</param>
    ''' <returns>GENDERCODEVALUES for the description.</returns>
    Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As EducationIndividualBiographicalEditFormData.GENDERCODEVALUES
      ' Matching is exact and case-sensitive under the default binary string comparison: "Male"
      ' returns Male, but "male", " Male" or Nothing reach Case Else and throw
      ' ArgumentOutOfRangeException naming the description parameter.
      Select Case description
        Case "Unknown"
          Return EducationIndividualBiographicalEditFormData.GENDERCODEVALUES.Unknown
        Case "Male"
          Return EducationIndividualBiographicalEditFormData.GENDERCODEVALUES.Male
        Case "Female"
          Return EducationIndividualBiographicalEditFormData.GENDERCODEVALUES.Female
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Gets description for a GENDERCODEVALUES.
    ''' </summary>
    ''' <param name="id">The GENDERCODEVALUES.</param>
    ''' <returns>Description for a GENDERCODEVALUES.</returns>
    Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As EducationIndividualBiographicalEditFormData.GENDERCODEVALUES) As String
      ' Reverse of GENDERCODEVALUES_GetId, but it does not throw: an enum value outside 0 to 2,
      ' such as one cast from a stored byte of 5, returns String.Empty.
      Select Case id
        Case EducationIndividualBiographicalEditFormData.GENDERCODEVALUES.Unknown
          Return "Unknown"
        Case EducationIndividualBiographicalEditFormData.GENDERCODEVALUES.Male
          Return "Male"
        Case EducationIndividualBiographicalEditFormData.GENDERCODEVALUES.Female
          Return "Female"
        Case Else
          Return String.Empty
      End Select
    End Function

  End Class

  ''' <summary>
  ''' Static entry point for the individual biographical edit form; it owns the form's spec Guid,
  ''' builds load requests against it and keeps no per-call state.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationIndividualBiographicalEditForm

    ''' <summary>
    ''' Parsed once when the type initializes; CreateLoadRequest and
    ''' EducationIndividualBiographicalEditFormData.DataFormInstanceID both read this single value.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{B513DC29-0950-44B2-B4A9-E782730F9DB6}")

    ''' <summary>
    ''' Private so the class is used only through its Shared members.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Gets the specId of the Data Form to this form
    ''' </summary>
    ''' <value>A Guid object representing the specId of the form</value>
    Public Shared ReadOnly Property SpecId As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Creates a request object pre-initialized to return a populated instance of the
    ''' EducationIndividualBiographicalEditFormData class.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      ' The returned request is bound to this form's spec Guid but carries no record ID; the
      ' recordID overload of LoadData sets it, and callers of the request overload must set it
      ' themselves.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Fills an instance of the EducationIndividualBiographicalEditFormData class with the 
    ''' specified record.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal recordID As String) As EducationIndividualBiographicalEditFormData
      ' Builds the request, sets the record to fetch, then delegates to the request overload, so
      ' both LoadData paths reach DataFormServices the same way.
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Use this overload when the request needs more than a record ID; the typed object comes from
    ''' DataFormServices.GetFormData with the data class as its type argument.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As DataFormLoadRequest) As EducationIndividualBiographicalEditFormData
      Return DataFormServices.GetFormData(Of EducationIndividualBiographicalEditFormData)(provider, request)
    End Function

  End Class

  ''' <summary>
  ''' Holds the editable fields of the individual biographical form as typed properties. SetValues
  ''' fills them from a DataFormItem and BuildDataFormItemForSave writes them back, both using
  ''' literal field names that must stay identical between the two methods.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationIndividualBiographicalEditFormData
    Inherits EditFormData

    ''' <summary>
    ''' Name fields are plain strings that stay Nothing until SetValues finds them or a caller
    ''' assigns them.
    ''' </summary>
    Private _LASTNAME As System.String
    Private _FIRSTNAME As System.String
    Private _MIDDLENAME As System.String
    Private _MAIDENNAME As System.String
    Private _NICKNAME As System.String
    ''' <summary>
    ''' Code ID fields are nullable Guids, so an unset code stays Nothing until a value is read or
    ''' assigned.
    ''' </summary>
    Private _TITLECODEID As Guid?
    Private _SUFFIXCODEID As Guid?
    ''' <summary>
    ''' Not nullable: if GENDERCODE is absent from the item, the field keeps the enum default
    ''' Unknown (0).
    ''' </summary>
    Private _GENDERCODE As EducationIndividualBiographicalEditFormData.GENDERCODEVALUES
    Private _BIRTHDATE As FuzzyDate
    ''' <summary>
    ''' AGE is nullable, so an absent or DBNull value leaves it Nothing rather than zero.
    ''' </summary>
    Private _AGE As Int32?
    Private _GIVESANONYMOUSLY As Boolean?
    ''' <summary>
    ''' Picture and thumbnail are held as byte arrays; the properties hand out and store the same
    ''' array reference, so changing the array a caller receives changes this object's data.
    ''' </summary>
    Private _PICTURE As System.Byte()
    Private _PICTURETHUMBNAIL As System.Byte()
    ''' <summary>
    ''' Separate flag carried beside the two pictures; it is read and written like any other field
    ''' and is not set automatically when PICTURE changes.
    ''' </summary>
    Private _PICTURECHANGED As Boolean?
    Private _WEBADDRESS As System.String
    Private _MARITALSTATUSCODEID As Guid?
    Private _TITLE2CODEID As Guid?
    Private _SUFFIX2CODEID As Guid?

    ''' <summary>
    ''' Creates an empty object with no record ID, for callers that fill the properties by hand
    ''' before saving.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' request must not be Nothing, because its RecordID is read first; a Nothing reply, or a reply
    ''' without a DataFormItem, leaves every property at its default instead of failing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)

      If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Calls the base parameterless constructor implicitly, so no record ID is set; a Nothing item
    ''' leaves all properties at their defaults.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' The XML text goes to the base-class overload; this class's own
    ''' SetValuesFromDataFormItem(DataFormItem) override is the path that routes to SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property LASTNAME() As String
      Get
        Return _LASTNAME
      End Get
      Set(ByVal value As String)
        _LASTNAME = value
      End Set
    End Property

    Public Property FIRSTNAME() As String
      Get
        Return _FIRSTNAME
      End Get
      Set(ByVal value As String)
        _FIRSTNAME = value
      End Set
    End Property

    Public Property MIDDLENAME() As String
      Get
        Return _MIDDLENAME
      End Get
      Set(ByVal value As String)
        _MIDDLENAME = value
      End Set
    End Property

    Public Property MAIDENNAME() As String
      Get
        Return _MAIDENNAME
      End Get
      Set(ByVal value As String)
        _MAIDENNAME = value
      End Set
    End Property

    Public Property NICKNAME() As String
      Get
        Return _NICKNAME
      End Get
      Set(ByVal value As String)
        _NICKNAME = value
      End Set
    End Property

    Public Property TITLECODEID() As Guid?
      Get
        Return _TITLECODEID
      End Get
      Set(ByVal value As Guid?)
        _TITLECODEID = value
      End Set
    End Property

    Public Property SUFFIXCODEID() As Guid?
      Get
        Return _SUFFIXCODEID
      End Get
      Set(ByVal value As Guid?)
        _SUFFIXCODEID = value
      End Set
    End Property

    ''' <summary>
    ''' Stored as the enum; its display text comes from
    ''' EducationIndividualBiographicalEditFormCodes.GENDERCODEVALUES_GetDescription.
    ''' </summary>
    Public Property GENDERCODE() As EducationIndividualBiographicalEditFormData.GENDERCODEVALUES
      Get
        Return _GENDERCODE
      End Get
      Set(ByVal value As EducationIndividualBiographicalEditFormData.GENDERCODEVALUES)
        _GENDERCODE = value
      End Set
    End Property

    ''' <summary>
    ''' SetValues accepts this field either as a FuzzyDate or as a string converted through
    ''' DataListUtility.
    ''' </summary>
    Public Property BIRTHDATE() As FuzzyDate
      Get
        Return _BIRTHDATE
      End Get
      Set(ByVal value As FuzzyDate)
        _BIRTHDATE = value
      End Set
    End Property

    ''' <summary>
    ''' SetValues fills AGE, but BuildDataFormItemForSave does not write it, so a value assigned
    ''' here is not included in the item built for saving.
    ''' </summary>
    Public Property AGE() As Int32?
      Get
        Return _AGE
      End Get
      Set(ByVal value As Int32?)
        _AGE = value
      End Set
    End Property

    Public Property GIVESANONYMOUSLY() As Boolean?
      Get
        Return _GIVESANONYMOUSLY
      End Get
      Set(ByVal value As Boolean?)
        _GIVESANONYMOUSLY = value
      End Set
    End Property

    Public Property PICTURE() As System.Byte()
      Get
        Return _PICTURE
      End Get
      Set(ByVal value As System.Byte())
        _PICTURE = value
      End Set
    End Property

    Public Property PICTURETHUMBNAIL() As System.Byte()
      Get
        Return _PICTURETHUMBNAIL
      End Get
      Set(ByVal value As System.Byte())
        _PICTURETHUMBNAIL = value
      End Set
    End Property

    Public Property PICTURECHANGED() As Boolean?
      Get
        Return _PICTURECHANGED
      End Get
      Set(ByVal value As Boolean?)
        _PICTURECHANGED = value
      End Set
    End Property

    Public Property WEBADDRESS() As String
      Get
        Return _WEBADDRESS
      End Get
      Set(ByVal value As String)
        _WEBADDRESS = value
      End Set
    End Property

    Public Property MARITALSTATUSCODEID() As Guid?
      Get
        Return _MARITALSTATUSCODEID
      End Get
      Set(ByVal value As Guid?)
        _MARITALSTATUSCODEID = value
      End Set
    End Property

    Public Property TITLE2CODEID() As Guid?
      Get
        Return _TITLE2CODEID
      End Get
      Set(ByVal value As Guid?)
        _TITLE2CODEID = value
      End Set
    End Property

    Public Property SUFFIX2CODEID() As Guid?
      Get
        Return _SUFFIX2CODEID
      End Get
      Set(ByVal value As Guid?)
        _SUFFIX2CODEID = value
      End Set
    End Property

    ''' <summary>
    ''' Returns the same spec Guid the load request used, which ties this data object to
    ''' EducationIndividualBiographicalEditForm.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return EducationIndividualBiographicalEditForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Builds a new DataFormItem from the current property values on each call rather than reusing
    ''' the item that was loaded.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Reads each field by name and assigns the property only when the lookup succeeds; a missing
    ''' field keeps the property's current value, so calling this on a filled object merges rather
    ''' than replaces. Scalar fields go through TryGetValueForPropertyAssignment with a typed
    ''' temporary, while BIRTHDATE, AGE and the pictures are unpacked by hand because their raw
    ''' value may be a string or an already typed object.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim objFieldValue As Object = Nothing
      Dim field As DataFormFieldValue = Nothing
      Dim fieldVal_BIRTHDATE As FuzzyDate
      Dim fieldVal_AGE As Int32?
      Dim tmpString As [String] = Nothing
      Dim tmpString22490 As [String] = Nothing

      ' Reset before each string read so that a value from the previous field cannot carry into
      ' this one.
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("LASTNAME", tmpString) Then
        LASTNAME = tmpString
      End If

      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", tmpString) Then
        FIRSTNAME = tmpString
      End If

      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", tmpString) Then
        MIDDLENAME = tmpString
      End If

      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", tmpString) Then
        MAIDENNAME = tmpString
      End If

      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NICKNAME", tmpString) Then
        NICKNAME = tmpString
      End If

      ' Guid = Nothing starts the temporary at Guid.Empty; it is copied into the nullable property
      ' only when the lookup succeeds.
      Dim tmpstr_7860f3079f2e4af7bff4b25da2180165 As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("TITLECODEID", tmpstr_7860f3079f2e4af7bff4b25da2180165) Then
        TITLECODEID = tmpstr_7860f3079f2e4af7bff4b25da2180165
      End If

      Dim tmpstr_834081964f53425599833cdd69dca691 As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", tmpstr_834081964f53425599833cdd69dca691) Then
        SUFFIXCODEID = tmpstr_834081964f53425599833cdd69dca691
      End If

      ' Gender arrives as a byte and is cast to the enum with no range check: a stored 1 becomes
      ' Male, while a 5 becomes an undefined enum value that GENDERCODEVALUES_GetDescription maps
      ' to String.Empty.
      Dim tmpstr_fff9f261d2584f8d8d5c90248635903e As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("GENDERCODE", tmpstr_fff9f261d2584f8d8d5c90248635903e) Then
        GENDERCODE = CType(tmpstr_fff9f261d2584f8d8d5c90248635903e, EducationIndividualBiographicalEditFormData.GENDERCODEVALUES)
      End If

      objFieldValue = Nothing
      field = Nothing
      ' Nothing and DBNull both count as no value and leave BIRTHDATE as it was; a string is
      ' converted by DataListUtility, and any other object is cast to FuzzyDate, which throws
      ' InvalidCastException if it is some other type.
      If dfi.TryGetValue("BIRTHDATE", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              fieldVal_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objFieldValue, System.String))
              BIRTHDATE = fieldVal_BIRTHDATE
            Else
              fieldVal_BIRTHDATE = CType(objFieldValue, FuzzyDate)
              BIRTHDATE = fieldVal_BIRTHDATE
            End If
          End If
        End If
      End If

      objFieldValue = Nothing
      field = Nothing
      ' Same unpacking as BIRTHDATE: a string goes through DataListStringValueToInt, otherwise the
      ' boxed value is cast to a nullable Int32, so a boxed 42 gives AGE = 42.
      If dfi.TryGetValue("AGE", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              fieldVal_AGE = DataListUtility.DataListStringValueToInt(CType(objFieldValue, System.String))
              AGE = fieldVal_AGE
            Else
              fieldVal_AGE = CType(objFieldValue, Int32?)
              AGE = fieldVal_AGE
            End If
          End If
        End If
      End If

      ' Boolean temporaries start at False, but the property is set only on a successful lookup,
      ' so on a fresh object a missing flag leaves GIVESANONYMOUSLY at Nothing.
      Dim tmpstr_85e4c862364a4e318e21ff32df8a7474 As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", tmpstr_85e4c862364a4e318e21ff32df8a7474) Then
        GIVESANONYMOUSLY = tmpstr_85e4c862364a4e318e21ff32df8a7474
      End If

      objFieldValue = Nothing
      field = Nothing
      ' Binary fields may arrive as a string, which DataListStringValueToByteArray turns into
      ' bytes, or directly as a Byte array; the thumbnail block below follows the same steps.
      If dfi.TryGetValue("PICTURE", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              PICTURE = DataListUtility.DataListStringValueToByteArray(CType(objFieldValue, [String]))
            Else
              PICTURE = CType(objFieldValue, Byte())
            End If
          End If
        End If
      End If

      objFieldValue = Nothing
      field = Nothing
      If dfi.TryGetValue("PICTURETHUMBNAIL", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CType(objFieldValue, [String]))
            Else
              PICTURETHUMBNAIL = CType(objFieldValue, Byte())
            End If
          End If
        End If
      End If

      Dim tmpstr_aab6e54d349348c490fa97d9d975e4d2 As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("PICTURECHANGED", tmpstr_aab6e54d349348c490fa97d9d975e4d2) Then
        PICTURECHANGED = tmpstr_aab6e54d349348c490fa97d9d975e4d2
      End If

      ' WEBADDRESS uses its own string temporary, also reset to Nothing first, so the result of an
      ' earlier lookup cannot carry over.
      tmpString22490 = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", tmpString22490) Then
        WEBADDRESS = tmpString22490
      End If

      Dim tmpstr_7be16a37aadd46289325c1f07dc0c428 As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", tmpstr_7be16a37aadd46289325c1f07dc0c428) Then
        MARITALSTATUSCODEID = tmpstr_7be16a37aadd46289325c1f07dc0c428
      End If

      Dim tmpstr_dcb56b38bc2040619ce05e56dedb5590 As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", tmpstr_dcb56b38bc2040619ce05e56dedb5590) Then
        TITLE2CODEID = tmpstr_dcb56b38bc2040619ce05e56dedb5590
      End If

      Dim tmpstr_4c219b61acb54995ba598b28b7f1b114 As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", tmpstr_4c219b61acb54995ba598b28b7f1b114) Then
        SUFFIX2CODEID = tmpstr_4c219b61acb54995ba598b28b7f1b114
      End If


    End Sub

    ''' <summary>
    ''' Unset nullable properties box to Nothing when assigned to objFieldValue, so
    ''' SetValueIfNotNull receives Nothing for them rather than a default such as Guid.Empty or
    ''' False.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dataEntryItem As DataFormItem = New DataFormItem
      Dim objFieldValue As Object = Nothing
      objFieldValue = LASTNAME
      dataEntryItem.SetValueIfNotNull("LASTNAME", objFieldValue)
      objFieldValue = FIRSTNAME
      dataEntryItem.SetValueIfNotNull("FIRSTNAME", objFieldValue)
      objFieldValue = MIDDLENAME
      dataEntryItem.SetValueIfNotNull("MIDDLENAME", objFieldValue)
      objFieldValue = MAIDENNAME
      dataEntryItem.SetValueIfNotNull("MAIDENNAME", objFieldValue)
      objFieldValue = NICKNAME
      dataEntryItem.SetValueIfNotNull("NICKNAME", objFieldValue)
      objFieldValue = TITLECODEID
      dataEntryItem.SetValueIfNotNull("TITLECODEID", objFieldValue)
      objFieldValue = SUFFIXCODEID
      dataEntryItem.SetValueIfNotNull("SUFFIXCODEID", objFieldValue)
      ' GENDERCODE is not nullable, so a boxed enum is passed even when it was never loaded, for
      ' example Unknown (0).
      objFieldValue = GENDERCODE
      dataEntryItem.SetValueIfNotNull("GENDERCODE", objFieldValue)
      ' BIRTHDATE is the one field converted before hand-off, using ToStorageString; the other
      ' fields are passed as their own types.
      objFieldValue = BIRTHDATE.ToStorageString()
      dataEntryItem.SetValueIfNotNull("BIRTHDATE", objFieldValue)
      objFieldValue = GIVESANONYMOUSLY
      dataEntryItem.SetValueIfNotNull("GIVESANONYMOUSLY", objFieldValue)
      objFieldValue = PICTURE
      dataEntryItem.SetValueIfNotNull("PICTURE", objFieldValue)
      objFieldValue = PICTURETHUMBNAIL
      dataEntryItem.SetValueIfNotNull("PICTURETHUMBNAIL", objFieldValue)
      objFieldValue = PICTURECHANGED
      dataEntryItem.SetValueIfNotNull("PICTURECHANGED", objFieldValue)
      objFieldValue = WEBADDRESS
      dataEntryItem.SetValueIfNotNull("WEBADDRESS", objFieldValue)
      objFieldValue = MARITALSTATUSCODEID
      dataEntryItem.SetValueIfNotNull("MARITALSTATUSCODEID", objFieldValue)
      objFieldValue = TITLE2CODEID
      dataEntryItem.SetValueIfNotNull("TITLE2CODEID", objFieldValue)
      objFieldValue = SUFFIX2CODEID
      dataEntryItem.SetValueIfNotNull("SUFFIX2CODEID", objFieldValue)

      Return dataEntryItem
    End Function

    ''' <summary>
    ''' Override for the base class that routes to SetValues, so the DataFormItem constructor and
    ''' base-class callers fill properties through one method.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Numeric values must stay in step with the array order in GENDERCODEVALUES_GetList and with
    ''' the byte read for GENDERCODE in SetValues.
    ''' </summary>
    Public Enum GENDERCODEVALUES
      Unknown = 0
      Male = 1
      Female = 2
    End Enum

  End Class

  ''' <summary>
  ''' Static entry point for the organization data edit form, built like the individual form class
  ''' but with its own spec Guid.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationOrganizationDataEditForm

    ''' <summary>
    ''' Read by CreateLoadRequest and by EducationOrganizationDataEditFormData.DataFormInstanceID,
    ''' so both refer to the same form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{A809AA61-C89B-486D-98AC-DC7B52E32C78}")

    ''' <summary>
    ''' Private so the class is used only through its Shared members.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Gets the specId of the Data Form to this form
    ''' </summary>
    ''' <value>A Guid object representing the specId of the form</value>
    Public Shared ReadOnly Property SpecId As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Creates a request object pre-initialized to return a populated instance of the
    ''' EducationOrganizationDataEditFormData class.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      ' The request holds only the spec Guid; the record ID is set by the recordID overload of
      ' LoadData or by the caller.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Fills an instance of the EducationOrganizationDataEditFormData class with the 
    ''' specified record.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal recordID As String) As EducationOrganizationDataEditFormData
      ' Sets the record to fetch and delegates to the request overload.
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As DataFormLoadRequest) As EducationOrganizationDataEditFormData
      ' The typed result comes from DataFormServices.GetFormData with the organization data class
      ' as its type argument.
      Return DataFormServices.GetFormData(Of EducationOrganizationDataEditFormData)(provider, request)
    End Function

  End Class

  ''' <summary>
  ''' Typed fields of the organization edit form; every field that SetValues reads is also written
  ''' by BuildDataFormItemForSave under the same name.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationOrganizationDataEditFormData
    Inherits EditFormData

    Private _ORGANIZATIONNAME As System.String
    Private _INDUSTRYCODEID As Guid?
    ''' <summary>
    ''' Counts are nullable, so an absent or DBNull value stays Nothing instead of reading as zero.
    ''' </summary>
    Private _NUMEMPLOYEES As Int32?
    Private _NUMSUBSIDIARIES As Int32?
    Private _PARENTCORPID As Guid?
    Private _PICTURE As System.Byte()
    Private _PICTURETHUMBNAIL As System.Byte()
    Private _PICTURECHANGED As Boolean?
    Private _WEBADDRESS As System.String
    Private _ISPRIMARY As Boolean?

    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' request must not be Nothing since its RecordID is read first; a Nothing reply or
    ''' DataFormItem leaves all properties at their defaults.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)

      If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' No record ID is set on this path; a Nothing item leaves the properties at their defaults.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property ORGANIZATIONNAME() As String
      Get
        Return _ORGANIZATIONNAME
      End Get
      Set(ByVal value As String)
        _ORGANIZATIONNAME = value
      End Set
    End Property

    Public Property INDUSTRYCODEID() As Guid?
      Get
        Return _INDUSTRYCODEID
      End Get
      Set(ByVal value As Guid?)
        _INDUSTRYCODEID = value
      End Set
    End Property

    Public Property NUMEMPLOYEES() As Int32?
      Get
        Return _NUMEMPLOYEES
      End Get
      Set(ByVal value As Int32?)
        _NUMEMPLOYEES = value
      End Set
    End Property

    Public Property NUMSUBSIDIARIES() As Int32?
      Get
        Return _NUMSUBSIDIARIES
      End Get
      Set(ByVal value As Int32?)
        _NUMSUBSIDIARIES = value
      End Set
    End Property

    Public Property PARENTCORPID() As Guid?
      Get
        Return _PARENTCORPID
      End Get
      Set(ByVal value As Guid?)
        _PARENTCORPID = value
      End Set
    End Property

    Public Property PICTURE() As System.Byte()
      Get
        Return _PICTURE
      End Get
      Set(ByVal value As System.Byte())
        _PICTURE = value
      End Set
    End Property

    Public Property PICTURETHUMBNAIL() As System.Byte()
      Get
        Return _PICTURETHUMBNAIL
      End Get
      Set(ByVal value As System.Byte())
        _PICTURETHUMBNAIL = value
      End Set
    End Property

    Public Property PICTURECHANGED() As Boolean?
      Get
        Return _PICTURECHANGED
      End Get
      Set(ByVal value As Boolean?)
        _PICTURECHANGED = value
      End Set
    End Property

    Public Property WEBADDRESS() As String
      Get
        Return _WEBADDRESS
      End Get
      Set(ByVal value As String)
        _WEBADDRESS = value
      End Set
    End Property

    Public Property ISPRIMARY() As Boolean?
      Get
        Return _ISPRIMARY
      End Get
      Set(ByVal value As Boolean?)
        _ISPRIMARY = value
      End Set
    End Property

    ''' <summary>
    ''' Returns EducationOrganizationDataEditForm's spec Guid, the same one its load request uses.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return EducationOrganizationDataEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Same pattern as the individual form: properties change only when the lookup succeeds,
    ''' Nothing and DBNull are skipped, and string values are converted through DataListUtility.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim objFieldValue As Object = Nothing
      Dim field As DataFormFieldValue = Nothing
      Dim fieldVal_NUMEMPLOYEES As Int32?
      Dim tmpString As [String] = Nothing

      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONNAME", tmpString) Then
        ORGANIZATIONNAME = tmpString
      End If

      Dim tmpstr_67c677fbc9594da0bd3fe874a12a7307 As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", tmpstr_67c677fbc9594da0bd3fe874a12a7307) Then
        INDUSTRYCODEID = tmpstr_67c677fbc9594da0bd3fe874a12a7307
      End If

      objFieldValue = Nothing
      field = Nothing
      If dfi.TryGetValue("NUMEMPLOYEES", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              fieldVal_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objFieldValue, System.String))
              NUMEMPLOYEES = fieldVal_NUMEMPLOYEES
            Else
              fieldVal_NUMEMPLOYEES = CType(objFieldValue, Int32?)
              NUMEMPLOYEES = fieldVal_NUMEMPLOYEES
            End If
          End If
        End If
      End If

      objFieldValue = Nothing
      field = Nothing
      ' Reuses the fieldVal_NUMEMPLOYEES temporary; each branch assigns it before NUMSUBSIDIARIES
      ' is set, so the employee count cannot leak into the subsidiary count.
      If dfi.TryGetValue("NUMSUBSIDIARIES", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              fieldVal_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objFieldValue, System.String))
              NUMSUBSIDIARIES = fieldVal_NUMEMPLOYEES
            Else
              fieldVal_NUMEMPLOYEES = CType(objFieldValue, Int32?)
              NUMSUBSIDIARIES = fieldVal_NUMEMPLOYEES
            End If
          End If
        End If
      End If

      Dim tmpstr_b01efa6a233249d39fce1f743c2b73be As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", tmpstr_b01efa6a233249d39fce1f743c2b73be) Then
        PARENTCORPID = tmpstr_b01efa6a233249d39fce1f743c2b73be
      End If

      objFieldValue = Nothing
      field = Nothing
      ' A string value is converted to bytes, otherwise the object is cast to a Byte array; the
      ' thumbnail block below works the same way.
      If dfi.TryGetValue("PICTURE", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              PICTURE = DataListUtility.DataListStringValueToByteArray(CType(objFieldValue, [String]))
            Else
              PICTURE = CType(objFieldValue, Byte())
            End If
          End If
        End If
      End If

      objFieldValue = Nothing
      field = Nothing
      If dfi.TryGetValue("PICTURETHUMBNAIL", field) Then
        If field IsNot Nothing Then
          objFieldValue = field.Value
          If (objFieldValue IsNot Nothing) AndAlso (objFieldValue IsNot System.DBNull.Value) Then
            If TypeOf objFieldValue Is [String] Then
              PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CType(objFieldValue, [String]))
            Else
              PICTURETHUMBNAIL = CType(objFieldValue, Byte())
            End If
          End If
        End If
      End If

      Dim tmpstr_fd64d4fe35cf450f9cf8cdcc5ef9c8bc As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("PICTURECHANGED", tmpstr_fd64d4fe35cf450f9cf8cdcc5ef9c8bc) Then
        PICTURECHANGED = tmpstr_fd64d4fe35cf450f9cf8cdcc5ef9c8bc
      End If

      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", tmpString) Then
        WEBADDRESS = tmpString
      End If

      ' ISPRIMARY changes only when the item supplies it, so on a fresh object a missing value
      ' leaves it Nothing rather than False.
      Dim tmpstr_dfc7eacb48f649d7aa0018c295f64d54 As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tmpstr_dfc7eacb48f649d7aa0018c295f64d54) Then
        ISPRIMARY = tmpstr_dfc7eacb48f649d7aa0018c295f64d54
      End If


    End Sub

    ''' <summary>
    ''' Writes all ten properties under their field names; unset nullable ones box to Nothing on the
    ''' way into objFieldValue.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dataEntryItem As DataFormItem = New DataFormItem
      Dim objFieldValue As Object = Nothing
      objFieldValue = ORGANIZATIONNAME
      dataEntryItem.SetValueIfNotNull("ORGANIZATIONNAME", objFieldValue)
      objFieldValue = INDUSTRYCODEID
      dataEntryItem.SetValueIfNotNull("INDUSTRYCODEID", objFieldValue)
      objFieldValue = NUMEMPLOYEES
      dataEntryItem.SetValueIfNotNull("NUMEMPLOYEES", objFieldValue)
      objFieldValue = NUMSUBSIDIARIES
      dataEntryItem.SetValueIfNotNull("NUMSUBSIDIARIES", objFieldValue)
      objFieldValue = PARENTCORPID
      dataEntryItem.SetValueIfNotNull("PARENTCORPID", objFieldValue)
      objFieldValue = PICTURE
      dataEntryItem.SetValueIfNotNull("PICTURE", objFieldValue)
      objFieldValue = PICTURETHUMBNAIL
      dataEntryItem.SetValueIfNotNull("PICTURETHUMBNAIL", objFieldValue)
      objFieldValue = PICTURECHANGED
      dataEntryItem.SetValueIfNotNull("PICTURECHANGED", objFieldValue)
      objFieldValue = WEBADDRESS
      dataEntryItem.SetValueIfNotNull("WEBADDRESS", objFieldValue)
      objFieldValue = ISPRIMARY
      dataEntryItem.SetValueIfNotNull("ISPRIMARY", objFieldValue)

      Return dataEntryItem
    End Function

    ''' <summary>
    ''' Routes base-class calls to SetValues, the same method the constructors use.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

  End Class

  ''' <summary>
  ''' Static entry point for the deceased-record edit form, following the same load pattern with its
  ''' own spec Guid and returning EducationRecordDeceasedEditDataFormData.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationRecordDeceasedEditDataForm

    ''' <summary>
    ''' Parsed once at type initialization and used for every load request this class creates.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{34274A0D-7D74-4DEF-B8B6-86F2DA67F7D5}")

    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Gets the specId of the Data Form to this form
    ''' </summary>
    ''' <value>A Guid object representing the specId of the form</value>
    Public Shared ReadOnly Property SpecId As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Creates a request object pre-initialized to return a populated instance of the
    ''' EducationRecordDeceasedEditDataFormData class.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      ' The request carries only the spec Guid; the record ID must be set before loading.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Fills an instance of the EducationRecordDeceasedEditDataFormData class with the 
    ''' specified record.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal recordID As String) As EducationRecordDeceasedEditDataFormData
      ' Sets the record to fetch, then delegates to the request overload so both paths load the
      ' same way.
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As DataFormLoadRequest) As EducationRecordDeceasedEditDataFormData
      ' The typed result comes from DataFormServices.GetFormData with
      ' EducationRecordDeceasedEditDataFormData as the type argument.
      Return DataFormServices.GetFormData(Of EducationRecordDeceasedEditDataFormData)(provider, request)
    End Function

  End Class

End Namespace
