Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Constituent
   
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class RecordSummaryProfileViewFormData
      Inherits ViewFormData
      
      
      'Private backing fields
      '-------------------------
      Private _ISORGANIZATION As System.Nullable(Of Boolean)
      ''' <summary>
      ''' Every field starts as Nothing. Nothing means the form item did not supply the key or
      ''' supplied a null value.
      ''' </summary>
      Private _ADDRESS As String
      ''' <summary>
      ''' The string fields hold values exactly as SetValues received them; no trimming, formatting
      ''' or length check happens anywhere in this class, so an empty string and Nothing remain
      ''' distinct states.
      ''' </summary>
      Private _PHONENUMBER As String
      Private _PHONETYPE As String
      Private _EMAILADDRESS As String
      ''' <summary>
      ''' Callers reading these flags should test HasValue or use GetValueOrDefault: in VB,
      ''' comparing a Nothing flag with True yields Nothing, which an If statement treats as False,
      ''' so "DONOTMAIL = True" silently takes the False branch.
      ''' </summary>
      Private _DONOTMAIL As System.Nullable(Of Boolean)
      Private _DONOTEMAIL As System.Nullable(Of Boolean)
      Private _DONOTPHONE As System.Nullable(Of Boolean)
      Private _WEBADDRESS As String
      ''' <summary>
      ''' SetValues fills this field by reading the raw field value and converting it with CType,
      ''' not through the typed lookup used for LOOKUPID and the other plain strings.
      ''' </summary>
      Private _RELATEDCONSTITUENT As String
      ''' <summary>
      ''' Nothing here means the RELATEDCONSTITUENTID key was absent from the item; SetValues does
      ''' not check this ID against RELATEDCONSTITUENT, so either can be set without the other.
      ''' </summary>
      Private _RELATEDCONSTITUENTID As System.Nullable(Of Guid)
      Private _ISSPOUSEDECEASED As System.Nullable(Of Boolean)
      Private _ISDECEASED As System.Nullable(Of Boolean)
      ''' <summary>
      ''' Filled either from a string, through DataListUtility.DataListStringValueToFuzzyDate, or
      ''' from a value that already has the FuzzyDate type.
      ''' </summary>
      Private _DECEASEDDATE As FuzzyDate
      Private _PICTURE As Byte()
      Private _LOOKUPID As String
      Private _STUDENTCONSTITUENCYTEXT As String
      Private _ISINACTIVE As System.Nullable(Of Boolean)
      ''' <summary>
      ''' Each of the ID/text pairs that follow (education, the three enrollments, business) is
      ''' filled by two separate lookups in SetValues, so neither member of a pair guarantees the
      ''' other.
      ''' </summary>
      Private _PRIMARYEDUCATIONID As System.Nullable(Of Guid)
      Private _PRIMARYEDUCATION As String
      Private _CURRENTENROLLMENTID As System.Nullable(Of Guid)
      Private _CURRENTSCHOOL As String
      Private _CURRENTENROLLMENTID2 As System.Nullable(Of Guid)
      Private _CURRENTSCHOOL2 As String
      Private _CURRENTENROLLMENTID3 As System.Nullable(Of Guid)
      Private _CURRENTSCHOOL3 As String
      Private _PRIMARYBUSINESSID As System.Nullable(Of Guid)
      Private _PRIMARYBUSINESS As String
      ''' <summary>
      ''' The confidentiality flags are stored apart from the values they describe; nothing in this
      ''' class hides ADDRESS or PHONENUMBER when the flags are True.
      ''' </summary>
      Private _PHONEISCONFIDENTIAL As System.Nullable(Of Boolean)
      Private _ADDRESSISCONFIDENTIAL As System.Nullable(Of Boolean)
      ''' <summary>
      ''' These three IDs are read at the very end of SetValues, independently of ADDRESS,
      ''' PHONENUMBER and EMAILADDRESS, so an ID may be present while its text is Nothing.
      ''' </summary>
      Private _ADDRESSID As System.Nullable(Of Guid)
      Private _PHONENUMBERID As System.Nullable(Of Guid)
      Private _EMAILADDRESSID As System.Nullable(Of Guid)
      
      
      'Public properties
      '--------------------
      Public Property ISORGANIZATION() As System.Nullable(Of Boolean)
         Get
            ' Getters return the stored value with no defaulting, so a Nothing reaches callers
            ' unchanged.
            Return _ISORGANIZATION
         End Get
         Set
            ' Setters accept any value, Nothing included, with no validation. SetValues assigns
            ' through these properties rather than the backing fields, so logic added to a setter
            ' would also run during population.
            _ISORGANIZATION = value
         End Set
      End Property
      
      Public Property ADDRESS() As String
         Get
            Return _ADDRESS
         End Get
         Set
            _ADDRESS = value
         End Set
      End Property
      
      Public Property PHONENUMBER() As String
         Get
            Return _PHONENUMBER
         End Get
         Set
            _PHONENUMBER = value
         End Set
      End Property
      
      Public Property PHONETYPE() As String
         Get
            Return _PHONETYPE
         End Get
         Set
            _PHONETYPE = value
         End Set
      End Property
      
      Public Property EMAILADDRESS() As String
         Get
            Return _EMAILADDRESS
         End Get
         Set
            _EMAILADDRESS = value
         End Set
      End Property
      
      Public Property DONOTMAIL() As System.Nullable(Of Boolean)
         Get
            Return _DONOTMAIL
         End Get
         Set
            _DONOTMAIL = value
         End Set
      End Property
      
      Public Property DONOTEMAIL() As System.Nullable(Of Boolean)
         Get
            Return _DONOTEMAIL
         End Get
         Set
            _DONOTEMAIL = value
         End Set
      End Property
      
      Public Property DONOTPHONE() As System.Nullable(Of Boolean)
         Get
            Return _DONOTPHONE
         End Get
         Set
            _DONOTPHONE = value
         End Set
      End Property
      
      Public Property WEBADDRESS() As String
         Get
            Return _WEBADDRESS
         End Get
         Set
            _WEBADDRESS = value
         End Set
      End Property
      
      Public Property RELATEDCONSTITUENT() As String
         Get
            Return _RELATEDCONSTITUENT
         End Get
         Set
            _RELATEDCONSTITUENT = value
         End Set
      End Property
      
      ''' <summary>
      ''' Returns Nothing until SetValues finds the RELATEDCONSTITUENTID key or a caller sets it.
      ''' </summary>
      Public Property RELATEDCONSTITUENTID() As System.Nullable(Of Guid)
         Get
            Return _RELATEDCONSTITUENTID
         End Get
         Set
            _RELATEDCONSTITUENTID = value
         End Set
      End Property
      
      Public Property ISSPOUSEDECEASED() As System.Nullable(Of Boolean)
         Get
            Return _ISSPOUSEDECEASED
         End Get
         Set
            _ISSPOUSEDECEASED = value
         End Set
      End Property
      
      Public Property ISDECEASED() As System.Nullable(Of Boolean)
         Get
            Return _ISDECEASED
         End Get
         Set
            _ISDECEASED = value
         End Set
      End Property
      
      ''' <summary>
      ''' Population writes this property only when the item holds a non-null, non-DBNull
      ''' DECEASEDDATE value; otherwise an earlier value stays in place.
      ''' </summary>
      Public Property DECEASEDDATE() As FuzzyDate
         Get
            Return _DECEASEDDATE
         End Get
         Set
            _DECEASEDDATE = value
         End Set
      End Property
      
      ''' <summary>
      ''' The getter and setter hand over the same array reference. Changing the returned array's
      ''' contents changes this object's picture.
      ''' </summary>
      Public Property PICTURE() As Byte()
         Get
            Return _PICTURE
         End Get
         Set
            _PICTURE = value
         End Set
      End Property
      
      Public Property LOOKUPID() As String
         Get
            Return _LOOKUPID
         End Get
         Set
            _LOOKUPID = value
         End Set
      End Property
      
      Public Property STUDENTCONSTITUENCYTEXT() As String
         Get
            Return _STUDENTCONSTITUENCYTEXT
         End Get
         Set
            _STUDENTCONSTITUENCYTEXT = value
         End Set
      End Property
      
      Public Property ISINACTIVE() As System.Nullable(Of Boolean)
         Get
            Return _ISINACTIVE
         End Get
         Set
            _ISINACTIVE = value
         End Set
      End Property
      
      Public Property PRIMARYEDUCATIONID() As System.Nullable(Of Guid)
         Get
            Return _PRIMARYEDUCATIONID
         End Get
         Set
            _PRIMARYEDUCATIONID = value
         End Set
      End Property
      
      Public Property PRIMARYEDUCATION() As String
         Get
            Return _PRIMARYEDUCATION
         End Get
         Set
            _PRIMARYEDUCATION = value
         End Set
      End Property
      
      ''' <summary>
      ''' The first of three enrollment slots; the 2 and 3 variants follow the same pattern with
      ''' their own keys.
      ''' </summary>
      Public Property CURRENTENROLLMENTID() As System.Nullable(Of Guid)
         Get
            Return _CURRENTENROLLMENTID
         End Get
         Set
            _CURRENTENROLLMENTID = value
         End Set
      End Property
      
      Public Property CURRENTSCHOOL() As String
         Get
            Return _CURRENTSCHOOL
         End Get
         Set
            _CURRENTSCHOOL = value
         End Set
      End Property
      
      Public Property CURRENTENROLLMENTID2() As System.Nullable(Of Guid)
         Get
            Return _CURRENTENROLLMENTID2
         End Get
         Set
            _CURRENTENROLLMENTID2 = value
         End Set
      End Property
      
      Public Property CURRENTSCHOOL2() As String
         Get
            Return _CURRENTSCHOOL2
         End Get
         Set
            _CURRENTSCHOOL2 = value
         End Set
      End Property
      
      Public Property CURRENTENROLLMENTID3() As System.Nullable(Of Guid)
         Get
            Return _CURRENTENROLLMENTID3
         End Get
         Set
            _CURRENTENROLLMENTID3 = value
         End Set
      End Property
      
      Public Property CURRENTSCHOOL3() As String
         Get
            Return _CURRENTSCHOOL3
         End Get
         Set
            _CURRENTSCHOOL3 = value
         End Set
      End Property
      
      Public Property PRIMARYBUSINESSID() As System.Nullable(Of Guid)
         Get
            Return _PRIMARYBUSINESSID
         End Get
         Set
            _PRIMARYBUSINESSID = value
         End Set
      End Property
      
      Public Property PRIMARYBUSINESS() As String
         Get
            Return _PRIMARYBUSINESS
         End Get
         Set
            _PRIMARYBUSINESS = value
         End Set
      End Property
      
      ''' <summary>
      ''' A Nothing here means the key was missing, which callers should not read as False.
      ''' </summary>
      Public Property PHONEISCONFIDENTIAL() As System.Nullable(Of Boolean)
         Get
            Return _PHONEISCONFIDENTIAL
         End Get
         Set
            _PHONEISCONFIDENTIAL = value
         End Set
      End Property
      
      Public Property ADDRESSISCONFIDENTIAL() As System.Nullable(Of Boolean)
         Get
            Return _ADDRESSISCONFIDENTIAL
         End Get
         Set
            _ADDRESSISCONFIDENTIAL = value
         End Set
      End Property
      
      Public Property ADDRESSID() As System.Nullable(Of Guid)
         Get
            Return _ADDRESSID
         End Get
         Set
            _ADDRESSID = value
         End Set
      End Property
      
      Public Property PHONENUMBERID() As System.Nullable(Of Guid)
         Get
            Return _PHONENUMBERID
         End Get
         Set
            _PHONENUMBERID = value
         End Set
      End Property
      
      Public Property EMAILADDRESSID() As System.Nullable(Of Guid)
         Get
            Return _EMAILADDRESSID
         End Get
         Set
            _EMAILADDRESSID = value
         End Set
      End Property
      
      
      'Constructors
      '-----------------
      Public Sub New()
         ' The base constructor runs with no data, so every backing field keeps its type's default
         ' of Nothing until a setter or SetValues assigns it.
         MyBase.New()
      End Sub
      
      ''' <summary>
      ''' A null reply or a reply without a DataFormItem gives an empty object with every property
      ''' Nothing, instead of an exception.
      ''' </summary>
      Public Sub New(ByVal reply As DataFormLoadReply)
         ' AndAlso short-circuits, so reply.DataFormItem is never read when reply itself is
         ' Nothing.
         If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            ' Calls the Friend SetValues directly instead of the public SetValuesFromDataFormItem
            ' override; both end in the same mapping.
            SetValues(reply.DataFormItem)
         End If
      End Sub
      
      ''' <summary>
      ''' Population from XML is left to the base class. The XML has to describe this form's fields
      ''' for the values to land.
      ''' </summary>
      Public Sub New(ByVal dataFormItemXml As String)
         ' The MyBase qualifier calls the base class's String overload. That call's result depends
         ' on base-class code, not on anything declared here.
         MyBase.SetValuesFromDataFormItem(dataFormItemXml)
      End Sub
      
      
      'Overrides
      '------------------
      Public Overrides ReadOnly Property DataFormInstanceID() As Guid
         Get
            ' Ties this data to RecordSummaryProfileViewForm's spec ID. A different ID would match
            ' it to another form's definition.
            Return RecordSummaryProfileViewForm.SpecId
         End Get
      End Property
      
      Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
         ' fieldValue and tempValue serve only the raw reads (RELATEDCONSTITUENT, DECEASEDDATE,
         ' PICTURE and the school, education and business names); typed strings, flags and Guids
         ' use tempString, tempBool and tempGuid.
         Dim fieldValue As DataFormFieldValue
         Dim tempValue As Object
         ' Needs a non-null dfi, since every lookup dereferences it. The reply constructor checks
         ' for Nothing before calling, but SetValuesFromDataFormItem passes its argument straight
         ' through.
         Dim tempString As String
         Dim tempBool As Boolean
         Dim tempGuid As Guid
         ' All scratch locals are cleared before the first lookup, and again before every later
         ' one, so no block can assign a value left over from the block before it.
         tempValue = Nothing
         fieldValue = Nothing
         tempString = Nothing
         ' A Boolean set to Nothing becomes False. Resetting before each lookup makes every read
         ' start from the same default, not the previous field's result.
         tempBool = Nothing
         ' A property is assigned only when its key is found. A missing key leaves the current
         ' value in place, so calling this on a populated object merges rather than resets.
         If (dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", tempBool)) Then
            ' A successful read always stores a concrete Boolean, so these nullable flags stay
            ' Nothing only when the key was not taken.
            Me.ISORGANIZATION = tempBool
         End If
         ' Plain string keys use the typed lookup. On success the property takes tempString as
         ' returned, so a stored empty string overwrites an earlier value.
         tempString = Nothing
         If (dfi.TryGetValueForPropertyAssignment("ADDRESS", tempString)) Then
            Me.ADDRESS = tempString
         End If
         tempString = Nothing
         If (dfi.TryGetValueForPropertyAssignment("PHONENUMBER", tempString)) Then
            Me.PHONENUMBER = tempString
         End If
         tempString = Nothing
         If (dfi.TryGetValueForPropertyAssignment("PHONETYPE", tempString)) Then
            Me.PHONETYPE = tempString
         End If
         tempString = Nothing
         If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", tempString)) Then
            Me.EMAILADDRESS = tempString
         End If
         tempBool = Nothing
         ' The three do-not-contact flags are read one by one; a missing DONOTEMAIL key does not
         ' stop DONOTMAIL or DONOTPHONE from being set.
         If (dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tempBool)) Then
            Me.DONOTMAIL = tempBool
         End If
         tempBool = Nothing
         If (dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", tempBool)) Then
            Me.DONOTEMAIL = tempBool
         End If
         tempBool = Nothing
         If (dfi.TryGetValueForPropertyAssignment("DONOTPHONE", tempBool)) Then
            Me.DONOTPHONE = tempBool
         End If
         tempString = Nothing
         If (dfi.TryGetValueForPropertyAssignment("WEBADDRESS", tempString)) Then
            Me.WEBADDRESS = tempString
         End If
         ' Clearing both raw-read locals here, and before each later raw read, keeps every raw
         ' block starting from Nothing.
         tempValue = Nothing
         fieldValue = Nothing
         ' This name is read through the raw field value so that Nothing and DBNull leave
         ' RELATEDCONSTITUENT unchanged. Both branches assign through CType to String.
         If (dfi.TryGetValue("RELATEDCONSTITUENT", fieldValue)) Then
            ' Guards the .Value access: reading .Value from a found entry that is Nothing would
            ' throw NullReferenceException.
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               ' DBNull.Value is a single shared instance, so the reference test with Is reliably
               ' detects database nulls.
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     RELATEDCONSTITUENT = CType(tempValue, String)
                  Else
                     ' Non-string values go through VB's runtime CType to String, so an Integer 42
                     ' becomes "42"; a type with no conversion to String throws
                     ' InvalidCastException and stops SetValues partway, leaving earlier
                     ' properties assigned.
                     RELATEDCONSTITUENT = CType(tempValue, String)
                  End If
               End If
            End If
         End If
         ' Each Guid lookup starts from Guid.Empty rather than carrying over the previous ID.
         tempGuid = Guid.Empty
         ' On success RELATEDCONSTITUENTID takes tempGuid as returned, wrapped as a Nullable with
         ' a value.
         If (dfi.TryGetValueForPropertyAssignment("RELATEDCONSTITUENTID", tempGuid)) Then
            Me.RELATEDCONSTITUENTID = tempGuid
         End If
         tempBool = Nothing
         ' ISSPOUSEDECEASED and ISDECEASED are separate keys; nothing here makes one depend on the
         ' other.
         If (dfi.TryGetValueForPropertyAssignment("ISSPOUSEDECEASED", tempBool)) Then
            Me.ISSPOUSEDECEASED = tempBool
         End If
         tempBool = Nothing
         If (dfi.TryGetValueForPropertyAssignment("ISDECEASED", tempBool)) Then
            Me.ISDECEASED = tempBool
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' Two forms are accepted: a string goes through DataListStringValueToFuzzyDate, and
         ' anything else must already be a FuzzyDate or the cast throws InvalidCastException.
         If (dfi.TryGetValue("DECEASEDDATE", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               ' Nothing and DBNull are skipped, so DECEASEDDATE keeps whatever it held before.
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     ' A string value is handed to DataListUtility for conversion, so any parse
                     ' failure comes from that helper, not from this class.
                     Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue, String))
                  Else
                     ' Without a string, only an actual FuzzyDate survives this cast; any other
                     ' type throws InvalidCastException, and later keys such as PICTURE and
                     ' LOOKUPID are then never read.
                     Me.DECEASEDDATE = CType(tempValue, FuzzyDate)
                  End If
               End If
            End If
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' As with DECEASEDDATE, a string is converted with DataListStringValueToByteArray and
         ' anything else must already be a Byte array.
         If (dfi.TryGetValue("PICTURE", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     ' A string value is converted to bytes by DataListUtility; the resulting
                     ' array becomes the stored picture.
                     Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CType(tempValue, String))
                  Else
                     ' A value already of type Byte() is stored by reference, so the array inside
                     ' the data form item and PICTURE share contents.
                     Me.PICTURE = CType(tempValue, Byte())
                  End If
               End If
            End If
         End If
         tempString = Nothing
         ' Example of the merge behaviour: if LOOKUPID already holds "A1" and a later item lacks
         ' the LOOKUPID key, the lookup fails, this branch is skipped, and LOOKUPID stays "A1".
         If (dfi.TryGetValueForPropertyAssignment("LOOKUPID", tempString)) Then
            Me.LOOKUPID = tempString
         End If
         tempString = Nothing
         If (dfi.TryGetValueForPropertyAssignment("STUDENTCONSTITUENCYTEXT", tempString)) Then
            Me.STUDENTCONSTITUENCYTEXT = tempString
         End If
         tempBool = Nothing
         If (dfi.TryGetValueForPropertyAssignment("ISINACTIVE", tempBool)) Then
            Me.ISINACTIVE = tempBool
         End If
         tempGuid = Guid.Empty
         ' Read before PRIMARYEDUCATION; the two lookups are unrelated, so reordering them changes
         ' nothing.
         If (dfi.TryGetValueForPropertyAssignment("PRIMARYEDUCATIONID", tempGuid)) Then
            Me.PRIMARYEDUCATIONID = tempGuid
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' Same pattern as RELATEDCONSTITUENT: a null or DBNull value leaves PRIMARYEDUCATION as
         ' it was.
         If (dfi.TryGetValue("PRIMARYEDUCATION", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     ' Assigned without the Me qualifier, but it still goes through the
                     ' PRIMARYEDUCATION property setter.
                     PRIMARYEDUCATION = CType(tempValue, String)
                  Else
                     PRIMARYEDUCATION = CType(tempValue, String)
                  End If
               End If
            End If
         End If
         tempGuid = Guid.Empty
         ' The three enrollment slots pair by suffix (ID, ID2, ID3 with SCHOOL, SCHOOL2, SCHOOL3).
         ' Each key is read on its own, so an ID can be set while its school name is missing, or
         ' the other way round.
         If (dfi.TryGetValueForPropertyAssignment("CURRENTENROLLMENTID", tempGuid)) Then
            ' Example: an item holding a Guid under CURRENTENROLLMENTID and DBNull under
            ' CURRENTSCHOOL leaves CURRENTENROLLMENTID set and CURRENTSCHOOL at its prior value,
            ' Nothing on a new object.
            Me.CURRENTENROLLMENTID = tempGuid
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' Same raw-read pattern as RELATEDCONSTITUENT: found entry, non-null value, not DBNull,
         ' then CType to String.
         If (dfi.TryGetValue("CURRENTSCHOOL", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     CURRENTSCHOOL = CType(tempValue, String)
                  Else
                     CURRENTSCHOOL = CType(tempValue, String)
                  End If
               End If
            End If
         End If
         tempGuid = Guid.Empty
         ' The second enrollment slot is handled exactly like the first, with its own key and no
         ' check against slot one.
         If (dfi.TryGetValueForPropertyAssignment("CURRENTENROLLMENTID2", tempGuid)) Then
            Me.CURRENTENROLLMENTID2 = tempGuid
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' A DBNull here leaves CURRENTSCHOOL2 unchanged, even if CURRENTENROLLMENTID2 was just
         ' set.
         If (dfi.TryGetValue("CURRENTSCHOOL2", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     CURRENTSCHOOL2 = CType(tempValue, String)
                  Else
                     CURRENTSCHOOL2 = CType(tempValue, String)
                  End If
               End If
            End If
         End If
         tempGuid = Guid.Empty
         ' The third slot repeats the pattern; adding a fourth would need a new field, a new
         ' property and both lookups here.
         If (dfi.TryGetValueForPropertyAssignment("CURRENTENROLLMENTID3", tempGuid)) Then
            Me.CURRENTENROLLMENTID3 = tempGuid
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' Like the other school names, this key is read raw so that DBNull is skipped instead of
         ' being assigned.
         If (dfi.TryGetValue("CURRENTSCHOOL3", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     CURRENTSCHOOL3 = CType(tempValue, String)
                  Else
                     CURRENTSCHOOL3 = CType(tempValue, String)
                  End If
               End If
            End If
         End If
         tempGuid = Guid.Empty
         ' PRIMARYBUSINESSID and PRIMARYBUSINESS below are separate lookups, like the education
         ' and enrollment pairs.
         If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", tempGuid)) Then
            Me.PRIMARYBUSINESSID = tempGuid
         End If
         tempValue = Nothing
         fieldValue = Nothing
         ' A non-string value here converts through CType and, like the other raw reads, throws
         ' InvalidCastException if no conversion exists.
         If (dfi.TryGetValue("PRIMARYBUSINESS", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
               tempValue = fieldValue.Value
               If (tempValue IsNot Nothing AndAlso Not (tempValue Is DBNull.Value)) Then
                  If (TypeOf (tempValue) Is String) Then
                     PRIMARYBUSINESS = CType(tempValue, String)
                  Else
                     PRIMARYBUSINESS = CType(tempValue, String)
                  End If
               End If
            End If
         End If
         tempBool = Nothing
         ' Confidentiality flags use the typed Boolean lookup, so a found key always leaves a
         ' concrete True or False here.
         If (dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", tempBool)) Then
            Me.PHONEISCONFIDENTIAL = tempBool
         End If
         tempBool = Nothing
         ' Read after the address text and before ADDRESSID; none of these lookups reads another's
         ' result.
         If (dfi.TryGetValueForPropertyAssignment("ADDRESSISCONFIDENTIAL", tempBool)) Then
            Me.ADDRESSISCONFIDENTIAL = tempBool
         End If
         tempGuid = Guid.Empty
         ' The last three ID lookups each start from Guid.Empty and assign only on a successful
         ' read.
         If (dfi.TryGetValueForPropertyAssignment("ADDRESSID", tempGuid)) Then
            Me.ADDRESSID = tempGuid
         End If
         tempGuid = Guid.Empty
         ' PHONENUMBERID is set independently of PHONENUMBER and PHONETYPE, which were read near
         ' the start.
         If (dfi.TryGetValueForPropertyAssignment("PHONENUMBERID", tempGuid)) Then
            Me.PHONENUMBERID = tempGuid
         End If
         tempGuid = Guid.Empty
         ' The last lookup; any key in the item that is not named in this method is ignored.
         If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESSID", tempGuid)) Then
            Me.EMAILADDRESSID = tempGuid
         End If
      End Sub
      
      ''' <summary>
      ''' This override sends base-class population through SetValues, so both paths use the same
      ''' field mapping.
      ''' </summary>
      Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
         ' This public override is the only way code outside the assembly reaches the Friend
         ' SetValues. It carries no null check of its own, so a Nothing argument fails on the
         ' first lookup.
         Me.SetValues(dataFormItem)
      End Sub
      
   End Class
   
End Namespace
