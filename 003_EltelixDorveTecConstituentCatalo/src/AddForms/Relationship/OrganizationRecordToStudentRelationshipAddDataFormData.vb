' Holds the field values of an add form that relates an organization record to a student, and
' converts them to and from the DataFormItem name/value container. Loading goes from the
' constructors or SetValuesFromDataFormItem into SetValues, which copies each named field into its
' property only when the item supplies it. Saving goes from ToDataFormItem to
' BuildDataFormItemForSave, which writes the properties back under the same field names. MonthDay
' and HourMinute values become storage strings on save and are parsed back from strings on load.
' Two list fields are rebuilt as arrays of the nested item classes on load and are not written on
' save.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.CodeDom.Compiler
Namespace AddForms.Relationship

  ''' <summary>
  ''' The class is sealed and takes its save and load plumbing from AddFormData; the overrides below
  ''' link it to one form spec and route both directions through the private helpers in this class.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class OrganizationRecordToStudentRelationshipAddDataFormData
    Inherits AddFormData


    ''' <summary>
    ''' CONSTITUENTNAME and ORGPRIMARYADDRESSID are filled by SetValues but are not among the keys
    ''' BuildDataFormItemForSave writes, so changing them here has no effect on a save.
    ''' </summary>
    Public Property CONSTITUENTNAME() As String
    Public Property ORGPRIMARYADDRESSID() As Nullable(Of Guid)
    Public Property RECIPROCALCONSTITUENTID() As Nullable(Of Guid)
    Public Property RECIPROCALTYPECODEID() As Nullable(Of Guid)
    Public Property RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
    ''' <summary>
    ''' Flag properties start as False rather than Nothing, so they hold a value even when the
    ''' loaded item lacks the field and even when the caller never sets them.
    ''' </summary>
    Public Property ISCONTACT() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property ISPRIMARYCONTACT() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property CONTACTTYPECODEID() As Nullable(Of Guid)
    Public Property RELATIONSHIPSTARTDATE() As Nullable(Of DateTime)
    Public Property RELATIONSHIPENDDATE() As Nullable(Of DateTime)
    Public Property POSITION() As String
    Public Property ISPRIMARYBUSINESS() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property ADDADDRESS() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property ADDRESSTYPECODEID() As Nullable(Of Guid)
    Public Property ADDRESSBLOCK() As String
    Public Property CITY() As String
    Public Property STATEID() As Nullable(Of Guid)
    Public Property POSTCODE() As String
    Public Property COUNTRYID() As Nullable(Of Guid)
    Public Property DONOTMAIL() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property CART() As String
    Public Property LOT() As String
    Public Property DPC() As String
    ''' <summary>
    ''' Both MonthDay properties start as the conversion of the literal string shown, so
    ''' ToStorageString on save always has a value to work on even when no STARTDATE or ENDDATE was
    ''' loaded.
    ''' </summary>
    Public Property STARTDATE() As MonthDay = CType("0000", MonthDay)
    Public Property ENDDATE() As MonthDay = CType("0000", MonthDay)
    Public Property PRIMARY() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    ''' <summary>
    ''' SPOUSENAME is read on load but BuildDataFormItemForSave has no SPOUSENAME key.
    ''' </summary>
    Public Property SPOUSENAME() As String
    Public Property UPDATEMATCHINGSPOUSEADDRESSES() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property OMITFROMVALIDATION() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property COUNTYCODEID() As Nullable(Of Guid)
    Public Property CONGRESSIONALDISTRICTCODEID() As Nullable(Of Guid)
    Public Property STATEHOUSEDISTRICTCODEID() As Nullable(Of Guid)
    Public Property STATESENATEDISTRICTCODEID() As Nullable(Of Guid)
    Public Property LOCALPRECINCTCODEID() As Nullable(Of Guid)
    Public Property INFOSOURCECODEID() As Nullable(Of Guid)
    Public Property REGIONCODEID() As Nullable(Of Guid)
    Public Property LASTVALIDATIONATTEMPTDATE() As Nullable(Of DateTime)
    Public Property VALIDATIONMESSAGE() As String
    ''' <summary>
    ''' CERTIFICATIONDATA starts at 0, unlike the other nullable integers, which start as Nothing.
    ''' </summary>
    Public Property CERTIFICATIONDATA() As Nullable(Of Integer) = New Nullable(Of Integer)(0)
    ''' <summary>
    ''' These two are public array fields, not properties. SetValues replaces each one with a newly
    ''' built array, and the save builder does not read them.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES() As ZIPLOOKUPCOUNTRIES_DATAITEM
    Public VALIDATIONCOUNTRIES() As VALIDATIONCOUNTRIES_DATAITEM
    Public Property DONOTMAILREASONCODEID() As Nullable(Of Guid)
    Public Property JOBCATEGORYCODEID() As Nullable(Of Guid)
    Public Property REPLACERELATIONSHIP() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property REPLACEMENTRELATIONSHIPID() As Nullable(Of Guid)
    Public Property INFOSOURCECOMMENTS() As String
    Public Property COMMENTS() As String
    ''' <summary>
    ''' CONSTITUENTTYPE and RECIPROCALCONSTITUENTTYPE are load-only, like CONSTITUENTNAME: they are
    ''' parsed in SetValues and omitted from the save item.
    ''' </summary>
    Public Property CONSTITUENTTYPE() As Nullable(Of Integer)
    Public Property ADDPHONE() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property PHONETYPECODEID() As Nullable(Of Guid)
    Public Property NUMBER() As String
    Public Property PHONECOUNTRYID() As Nullable(Of Guid)
    ''' <summary>
    ''' PHONESTARTTIME and PHONEENDTIME have no initializer, yet the save builder calls
    ''' ToStorageString on them with no check.
    ''' </summary>
    Public Property PHONESTARTTIME() As HourMinute
    Public Property PHONEENDTIME() As HourMinute
    Public Property PHONESTARTDATE() As Nullable(Of DateTime)
    Public Property PHONEPRIMARY() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property DONOTCALL() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property DONOTCALLREASONCODEID() As Nullable(Of Guid)
    Public Property PHONEISCONFIDENTIAL() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property PHONEINFOSOURCECODEID() As Nullable(Of Guid)
    Public Property PHONEINFOSOURCECOMMENTS() As String
    Public Property ADDEMAILADDRESS() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property EMAILADDRESSTYPECODEID() As Nullable(Of Guid)
    Public Property EMAILADDRESS() As String
    Public Property EMAILADDRESSPRIMARY() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property DONOTEMAIL() As Nullable(Of Boolean) = New Nullable(Of Boolean)(False)
    Public Property EMAILADDRESSINFOSOURCECODEID() As Nullable(Of Guid)
    Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
    Public Property RECIPROCALCONSTITUENTTYPE() As Nullable(Of Integer)
    ''' <summary>
    ''' Returns the SpecId shared by OrganizationRecordToStudentRelationshipAddDataForm, which ties
    ''' this data object to that form's definition.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return OrganizationRecordToStudentRelationshipAddDataForm.SpecId
      End Get
    End Property
    ''' <summary>
    ''' Public entry point for saving; the whole field-to-key mapping lives in
    ''' BuildDataFormItemForSave.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Leaves every property at its initializer value: False for flags, 0 for CERTIFICATIONDATA,
    ''' the converted literal for the two MonthDay values, and Nothing for the rest.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Loads from a server reply. When the reply or its DataFormItem is Nothing, the object keeps
    ''' its initial values instead of failing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub
    ''' <summary>
    ''' SetValues returns at once on Nothing, so passing Nothing gives the same state as the
    ''' parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      SetValues(dfi)
    End Sub
    ''' <summary>
    ''' Hands the XML text to the inherited string overload of SetValuesFromDataFormItem; the
    ''' DataFormItem overload below then routes into SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    ''' <summary>
    ''' Every lookup below assigns only when the item reports success, so a field missing from dfi
    ''' leaves the property as it was. Calling this on an object already holding data merges rather
    ''' than resets.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      ' Guards the only Nothing case; every call below dereferences dfi.
      If dfi Is Nothing Then Return
      ' The names v and dff are declared up front. dff is reused by each manual TryGetValue block
      ' further down, each of which resets it to Nothing first.
      Dim v As Object = Nothing
      Dim dff As DataFormFieldValue = Nothing

      Dim str As String = Nothing
      str = Nothing
      ' The string lookup writes into str ByRef; str is cleared before each lookup so no earlier
      ' field's text sits in it.
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", str) Then
        Me.CONSTITUENTNAME = str
      End If

      ' The Guid local is not nullable, so a successful lookup always stores a non-Nothing value
      ' into the Nullable(Of Guid) property.
      Dim g As Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", g) Then
        Me.ORGPRIMARYADDRESSID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", g) Then
        Me.RECIPROCALCONSTITUENTID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", g) Then
        Me.RECIPROCALTYPECODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", g) Then
        Me.RELATIONSHIPTYPECODEID = g
      End If

      ' As with Guids, a successful Boolean lookup stores a definite True or False, replacing the
      ' False default.
      Dim b As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("ISCONTACT", b) Then
        Me.ISCONTACT = b
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", b) Then
        Me.ISPRIMARYCONTACT = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", g) Then
        Me.CONTACTTYPECODEID = g
      End If

      ' Dates go through a Nullable(Of DateTime) local, so a successful lookup can still store
      ' Nothing, unlike the Guid and Boolean fields.
      Dim dt As Nullable(Of DateTime) = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", dt) Then
        Me.RELATIONSHIPSTARTDATE = dt
      End If

      dt = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", dt) Then
        Me.RELATIONSHIPENDDATE = dt
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSITION", str) Then
        Me.POSITION = str
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", b) Then
        Me.ISPRIMARYBUSINESS = b
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", b) Then
        Me.ADDADDRESS = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", g) Then
        Me.ADDRESSTYPECODEID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", str) Then
        Me.ADDRESSBLOCK = str
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", str) Then
        Me.CITY = str
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEID", g) Then
        Me.STATEID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSTCODE", str) Then
        Me.POSTCODE = str
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
        Me.COUNTRYID = g
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", b) Then
        Me.DONOTMAIL = b
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", str) Then
        Me.CART = str
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", str) Then
        Me.LOT = str
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", str) Then
        Me.DPC = str
      End If

      ' MonthDay fields are read by hand, not through TryGetValueForPropertyAssignment. The raw
      ' value may arrive either as a string or as an already typed value.
      Dim o As Object = Nothing
      dff = Nothing
      If dfi.TryGetValue("STARTDATE", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          ' Nothing and DBNull both leave STARTDATE at its initial value rather than clearing it.
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            ' String input is parsed by DataListUtility.DataListStringValueToMonthDay. Any other
            ' type is cast directly, and a value that is neither a string nor a MonthDay makes
            ' CType throw InvalidCastException.
            If TypeOf o Is String Then
              Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, String))
            Else
              Me.STARTDATE = CType(o, MonthDay)
            End If
          End If
        End If
      End If

      o = Nothing
      dff = Nothing
      ' Same string-or-typed handling as STARTDATE.
      If dfi.TryGetValue("ENDDATE", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf o Is String Then
              Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, String))
            Else
              Me.ENDDATE = CType(o, MonthDay)
            End If
          End If
        End If
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", b) Then
        Me.PRIMARY = b
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", str) Then
        Me.SPOUSENAME = str
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", b) Then
        Me.UPDATEMATCHINGSPOUSEADDRESSES = b
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", b) Then
        Me.OMITFROMVALIDATION = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", g) Then
        Me.COUNTYCODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", g) Then
        Me.CONGRESSIONALDISTRICTCODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", g) Then
        Me.STATEHOUSEDISTRICTCODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", g) Then
        Me.STATESENATEDISTRICTCODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", g) Then
        Me.LOCALPRECINCTCODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then
        Me.INFOSOURCECODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", g) Then
        Me.REGIONCODEID = g
      End If

      dt = Nothing
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dt) Then
        Me.LASTVALIDATIONATTEMPTDATE = dt
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", str) Then
        Me.VALIDATIONMESSAGE = str
      End If

      ' The local i is declared here, but the block stores straight into the property.
      Dim i As Nullable(Of Integer) = Nothing
      o = Nothing
      dff = Nothing
      If dfi.TryGetValue("CERTIFICATIONDATA", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            ' A string value is parsed by DataListStringValueToInt; otherwise the boxed value is
            ' cast to Nullable(Of Integer). Nothing or DBNull keeps the initial 0.
            If TypeOf o Is String Then
              Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(o, String))
            Else
              Me.CERTIFICATIONDATA = CType(o, Nullable(Of Integer))
            End If
          End If
        End If
      End If

      o = Nothing
      dff = Nothing
      ' Collection fields carry a nested value whose Items are the rows. Each row is itself a
      ' DataFormItem, and each becomes one ZIPLOOKUPCOUNTRIES_DATAITEM.
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            ' o is typed Object, so .Items is late-bound and resolved at run time. A value with no
            ' Items member throws MissingMemberException.
            o = o.Items
            ' When Items is Nothing the field keeps its previous array, which is Nothing unless it
            ' was set before.
            If o IsNot Nothing Then
              Dim lv1ZIPLOOKUPCOUNTRIES As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
              ' Each element is converted to DataFormItem by the For Each, so an element of
              ' another type throws InvalidCastException. An element that is Nothing reaches the
              ' nested SetValues, which does not accept Nothing.
              For Each li As DataFormItem In CType(o, System.Collections.IEnumerable)
                Dim obj As New ZIPLOOKUPCOUNTRIES_DATAITEM
                obj.SetValues(li)
                lv1ZIPLOOKUPCOUNTRIES.Add(obj)
              Next
              ' Rows are kept in source order. For example, three rows give an array of length 3
              ' in the same order, and an empty Items gives a zero-length array rather than
              ' Nothing.
              o = lv1ZIPLOOKUPCOUNTRIES.ToArray()
              Me.ZIPLOOKUPCOUNTRIES = CType(o, ZIPLOOKUPCOUNTRIES_DATAITEM())
            End If
          End If
        End If
      End If


      o = Nothing
      dff = Nothing
      ' Same row-by-row rebuild as ZIPLOOKUPCOUNTRIES, producing VALIDATIONCOUNTRIES_DATAITEM
      ' objects.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            o = o.Items
            If o IsNot Nothing Then
              Dim lv1VALIDATIONCOUNTRIES As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
              For Each li As DataFormItem In CType(o, System.Collections.IEnumerable)
                Dim obj As New VALIDATIONCOUNTRIES_DATAITEM
                obj.SetValues(li)
                lv1VALIDATIONCOUNTRIES.Add(obj)
              Next
              o = lv1VALIDATIONCOUNTRIES.ToArray()
              Me.VALIDATIONCOUNTRIES = CType(o, VALIDATIONCOUNTRIES_DATAITEM())
            End If
          End If
        End If
      End If


      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", g) Then
        Me.DONOTMAILREASONCODEID = g
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", g) Then
        Me.JOBCATEGORYCODEID = g
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("REPLACERELATIONSHIP", b) Then
        Me.REPLACERELATIONSHIP = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REPLACEMENTRELATIONSHIPID", g) Then
        Me.REPLACEMENTRELATIONSHIPID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", str) Then
        Me.INFOSOURCECOMMENTS = str
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENTS", str) Then
        Me.COMMENTS = str
      End If

      o = Nothing
      dff = Nothing
      ' Same string-or-cast handling as CERTIFICATIONDATA. CONSTITUENTTYPE starts as Nothing, so a
      ' missing field leaves it Nothing.
      If dfi.TryGetValue("CONSTITUENTTYPE", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf o Is String Then
              Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(o, String))
            Else
              Me.CONSTITUENTTYPE = CType(o, Nullable(Of Integer))
            End If
          End If
        End If
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("ADDPHONE", b) Then
        Me.ADDPHONE = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", g) Then
        Me.PHONETYPECODEID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("NUMBER", str) Then
        Me.NUMBER = str
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", g) Then
        Me.PHONECOUNTRYID = g
      End If

      ' The local t is declared here, but the time blocks below store straight into the
      ' properties.
      Dim t As HourMinute = Nothing
      o = Nothing
      dff = Nothing
      ' HourMinute fields follow the MonthDay pattern, with DataListStringValueToHourMinute
      ' parsing string input.
      If dfi.TryGetValue("PHONESTARTTIME", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf o Is String Then
              Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(o, String))
            Else
              Me.PHONESTARTTIME = CType(o, HourMinute)
            End If
          End If
        End If
      End If

      o = Nothing
      dff = Nothing
      If dfi.TryGetValue("PHONEENDTIME", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf o Is String Then
              Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(o, String))
            Else
              Me.PHONEENDTIME = CType(o, HourMinute)
            End If
          End If
        End If
      End If

      dt = Nothing
      If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", dt) Then
        Me.PHONESTARTDATE = dt
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", b) Then
        Me.PHONEPRIMARY = b
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("DONOTCALL", b) Then
        Me.DONOTCALL = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", g) Then
        Me.DONOTCALLREASONCODEID = g
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", b) Then
        Me.PHONEISCONFIDENTIAL = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", g) Then
        Me.PHONEINFOSOURCECODEID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", str) Then
        Me.PHONEINFOSOURCECOMMENTS = str
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", b) Then
        Me.ADDEMAILADDRESS = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", g) Then
        Me.EMAILADDRESSTYPECODEID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", str) Then
        Me.EMAILADDRESS = str
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", b) Then
        Me.EMAILADDRESSPRIMARY = b
      End If

      b = False
      If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", b) Then
        Me.DONOTEMAIL = b
      End If

      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", g) Then
        Me.EMAILADDRESSINFOSOURCECODEID = g
      End If

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", str) Then
        Me.EMAILADDRESSINFOSOURCECOMMENTS = str
      End If

      o = Nothing
      dff = Nothing
      ' The last field loaded; it is one of the values BuildDataFormItemForSave does not send.
      If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dff) Then
        If dff IsNot Nothing Then
          o = dff.Value
          If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
            If TypeOf o Is String Then
              Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(o, String))
            Else
              Me.RECIPROCALCONSTITUENTTYPE = CType(o, Nullable(Of Integer))
            End If
          End If
        End If
      End If


    End Sub
    ''' <summary>
    ''' Builds a new item, taking one key per saved property in declaration order. Keys must match
    ''' the names SetValues reads, or values would not round-trip. Seven loaded members are skipped:
    ''' CONSTITUENTNAME, ORGPRIMARYADDRESSID, SPOUSENAME, CONSTITUENTTYPE, RECIPROCALCONSTITUENTTYPE
    ''' and both country arrays.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem
      Dim v As Object = Nothing
      ' Assigning a Nullable to Object boxes it. An unset Nullable(Of Guid) becomes a plain
      ' Nothing reference, and a set one becomes a boxed Guid. That null-or-value Object is what
      ' SetValueIfNotNull receives.
      v = Me.RECIPROCALCONSTITUENTID
      dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", v)
      v = Me.RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", v)
      v = Me.RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", v)
      ' Because flags default to False, a new instance with only RELATIONSHIPTYPECODEID set passes
      ' a boxed Guid for that key, boxed False for every flag, and Nothing for every other unset
      ' Guid.
      v = Me.ISCONTACT
      dfi.SetValueIfNotNull("ISCONTACT", v)
      v = Me.ISPRIMARYCONTACT
      dfi.SetValueIfNotNull("ISPRIMARYCONTACT", v)
      v = Me.CONTACTTYPECODEID
      dfi.SetValueIfNotNull("CONTACTTYPECODEID", v)
      v = Me.RELATIONSHIPSTARTDATE
      dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", v)
      v = Me.RELATIONSHIPENDDATE
      dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", v)
      v = Me.POSITION
      dfi.SetValueIfNotNull("POSITION", v)
      v = Me.ISPRIMARYBUSINESS
      dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", v)
      v = Me.ADDADDRESS
      dfi.SetValueIfNotNull("ADDADDRESS", v)
      v = Me.ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESSTYPECODEID", v)
      v = Me.ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESSBLOCK", v)
      v = Me.CITY
      dfi.SetValueIfNotNull("CITY", v)
      v = Me.STATEID
      dfi.SetValueIfNotNull("STATEID", v)
      v = Me.POSTCODE
      dfi.SetValueIfNotNull("POSTCODE", v)
      v = Me.COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", v)
      v = Me.DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", v)
      v = Me.CART
      dfi.SetValueIfNotNull("CART", v)
      v = Me.LOT
      dfi.SetValueIfNotNull("LOT", v)
      v = Me.DPC
      dfi.SetValueIfNotNull("DPC", v)
      ' MonthDay is sent as its storage string, not as the typed value; SetValues accepts that
      ' string form back through DataListStringValueToMonthDay.
      v = Me.STARTDATE.ToStorageString()
      dfi.SetValueIfNotNull("STARTDATE", v)
      v = Me.ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("ENDDATE", v)
      v = Me.PRIMARY
      dfi.SetValueIfNotNull("PRIMARY", v)
      v = Me.UPDATEMATCHINGSPOUSEADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", v)
      v = Me.OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", v)
      v = Me.COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", v)
      v = Me.CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", v)
      v = Me.STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", v)
      v = Me.STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", v)
      v = Me.LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", v)
      v = Me.INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", v)
      v = Me.REGIONCODEID
      dfi.SetValueIfNotNull("REGIONCODEID", v)
      v = Me.LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", v)
      v = Me.VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", v)
      ' CERTIFICATIONDATA always holds a value unless a caller clears it, because it starts at 0
      ' and the load path only assigns when a value is present.
      v = Me.CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", v)
      v = Me.DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", v)
      v = Me.JOBCATEGORYCODEID
      dfi.SetValueIfNotNull("JOBCATEGORYCODEID", v)
      v = Me.REPLACERELATIONSHIP
      dfi.SetValueIfNotNull("REPLACERELATIONSHIP", v)
      v = Me.REPLACEMENTRELATIONSHIPID
      dfi.SetValueIfNotNull("REPLACEMENTRELATIONSHIPID", v)
      v = Me.INFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", v)
      v = Me.COMMENTS
      dfi.SetValueIfNotNull("COMMENTS", v)
      v = Me.ADDPHONE
      dfi.SetValueIfNotNull("ADDPHONE", v)
      v = Me.PHONETYPECODEID
      dfi.SetValueIfNotNull("PHONETYPECODEID", v)
      v = Me.NUMBER
      dfi.SetValueIfNotNull("NUMBER", v)
      v = Me.PHONECOUNTRYID
      dfi.SetValueIfNotNull("PHONECOUNTRYID", v)
      ' Times are sent as storage strings, which the load path parses with
      ' DataListStringValueToHourMinute.
      v = Me.PHONESTARTTIME.ToStorageString()
      dfi.SetValueIfNotNull("PHONESTARTTIME", v)
      v = Me.PHONEENDTIME.ToStorageString()
      dfi.SetValueIfNotNull("PHONEENDTIME", v)
      v = Me.PHONESTARTDATE
      dfi.SetValueIfNotNull("PHONESTARTDATE", v)
      v = Me.PHONEPRIMARY
      dfi.SetValueIfNotNull("PHONEPRIMARY", v)
      v = Me.DONOTCALL
      dfi.SetValueIfNotNull("DONOTCALL", v)
      v = Me.DONOTCALLREASONCODEID
      dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", v)
      v = Me.PHONEISCONFIDENTIAL
      dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", v)
      v = Me.PHONEINFOSOURCECODEID
      dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", v)
      v = Me.PHONEINFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", v)
      v = Me.ADDEMAILADDRESS
      dfi.SetValueIfNotNull("ADDEMAILADDRESS", v)
      v = Me.EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", v)
      v = Me.EMAILADDRESS
      dfi.SetValueIfNotNull("EMAILADDRESS", v)
      v = Me.EMAILADDRESSPRIMARY
      dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", v)
      v = Me.DONOTEMAIL
      dfi.SetValueIfNotNull("DONOTEMAIL", v)
      v = Me.EMAILADDRESSINFOSOURCECODEID
      dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", v)
      v = Me.EMAILADDRESSINFOSOURCECOMMENTS
      dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", v)
      Return dfi
    End Function
    ''' <summary>
    ''' Override used by the base class to push a DataFormItem into this object; it shares SetValues
    ''' with the constructors, so all load paths behave alike.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES collection, built only by the outer SetValues loop.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM


      Public Property COUNTRYID() As Nullable(Of Guid)
      Public Property COUNTRYNAME() As String
      ''' <summary>
      ''' Unlike the outer SetValues, this has no Nothing guard, so dfi must not be Nothing. Missing
      ''' keys leave the properties as Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim v As Object = Nothing
        Dim dff As DataFormFieldValue = Nothing

        Dim str As String = Nothing
        ' As in the outer class, a successful Guid lookup yields a non-Nothing COUNTRYID.
        Dim g As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
          Me.COUNTRYID = g
        End If

        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", str) Then
          Me.COUNTRYNAME = str
        End If

        Dim dt As Nullable(Of DateTime) = Nothing


      End Sub
      ''' <summary>
      ''' Writes the row's two properties under the same keys its SetValues reads, so a row rebuilt
      ''' from this output matches the original.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim v As Object = Nothing
        v = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", v)
        v = Me.COUNTRYNAME
        dfi.SetValueIfNotNull("COUNTRYNAME", v)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES collection, built only by the outer SetValues loop.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM


      Public Property COUNTRYID() As Nullable(Of Guid)
      ''' <summary>
      ''' BROWSABLE has no initializer, so it stays Nothing, not False, when the row lacks the
      ''' field.
      ''' </summary>
      Public Property BROWSABLE() As Nullable(Of Boolean)
      ''' <summary>
      ''' Same contract as the ZIPLOOKUPCOUNTRIES row: dfi must not be Nothing, and only fields
      ''' present in the row are assigned.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim v As Object = Nothing
        Dim dff As DataFormFieldValue = Nothing

        Dim b As Boolean = False
        Dim g As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
          Me.COUNTRYID = g
        End If

        b = False
        If dfi.TryGetValueForPropertyAssignment("BROWSABLE", b) Then
          Me.BROWSABLE = b
        End If

      End Sub
      ''' <summary>
      ''' Mirrors this row's SetValues; an unset COUNTRYID or BROWSABLE is boxed as a plain Nothing
      ''' reference before being passed.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim v As Object = Nothing
        v = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", v)
        v = Me.BROWSABLE
        dfi.SetValueIfNotNull("BROWSABLE", v)
        Return dfi
      End Function

    End Class

  End Class
End Namespace
