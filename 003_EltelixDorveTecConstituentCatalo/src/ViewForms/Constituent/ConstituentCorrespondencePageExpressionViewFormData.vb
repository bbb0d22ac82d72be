Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Constituent

	''' <summary>
	''' Client-side result of loading the correspondence page view. Every field is nullable: Nothing
	''' means the reply gave no value, which differs from False, zero or Guid.Empty.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondencePageExpressionViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

#Region "Member Variables"
		''' <summary>
		''' Reference type, so it needs no Nullable wrapper: it starts as Nothing and keeps that
		''' until the NAME setter runs or SetValues finds a NAME value in the item.
		''' </summary>
		Private _NAME As String = Nothing
		''' <summary>
		''' From here on each flag is Boolean?, which gives three states. A caller that must tell an
		''' absent flag from False has to test HasValue or use GetValueOrDefault, because a plain If
		''' treats a Nothing flag the same as False.
		''' </summary>
		Private _ISINACTIVE As Boolean? = Nothing
		Private _DECEASED As Boolean? = Nothing
		Private _ISORG As Boolean? = Nothing
		Private _ISSELF As Boolean? = Nothing
		Private _ISPROSPECT As Boolean? = Nothing
		Private _ISFORMERPROSPECT As Boolean? = Nothing
		Private _ISFUNDRAISER As Boolean? = Nothing
		Private _ISFORMERFUNDRAISER As Boolean? = Nothing
		Private _ISVOLUNTEER As Boolean? = Nothing
		Private _ISFORMERVOLUNTEER As Boolean? = Nothing
		Private _ISCOMMUNITYMEMBER As Boolean? = Nothing
		Private _ISREGISTRANT As Boolean? = Nothing
		Private _ISVENDOR As Boolean? = Nothing
		''' <summary>
		''' Kept as Guid? so that an id the item lacks stays Nothing. Guid.Empty reaches this field
		''' only when the item itself supplies that value.
		''' </summary>
		Private _APPUSERID As Guid? = Nothing
		Private _ATTRIBUTEDEFINED As Boolean? = Nothing
		Private _SMARTFIELDDEFINED As Boolean? = Nothing
		Private _UPDATEPENDING As Boolean? = Nothing
		''' <summary>
		''' Filled independently of _APPUSERID. Nothing in this class relates the two ids or
		''' requires either one to be set.
		''' </summary>
		Private _CONSTITUENTID As Guid? = Nothing
		Private _HASSPOUSE As Boolean? = Nothing
		''' <summary>
		''' Signed Integer?, so the type allows negative values, and nothing in this class narrows
		''' that range.
		''' </summary>
		Private _AGE As Integer? = Nothing
		Private _ISALUMNUS As Boolean? = Nothing
		Private _ISSTUDENT As Boolean? = Nothing
		Private _ISFORMERSTUDENT As Boolean? = Nothing
		''' <summary>
		''' Stored independently of _VALIDSEARCHCRITERIARELAXED. The class keeps no rule tying the
		''' strict and relaxed flags together, so any pair of values can occur, including one of
		''' them Nothing.
		''' </summary>
		Private _VALIDSEARCHCRITERIASTRICT As Boolean? = Nothing
		Private _VALIDSEARCHCRITERIARELAXED As Boolean? = Nothing
		Private _HASCOMMUNITYDATA As Boolean? = Nothing
		Private _ISGROUP As Boolean? = Nothing
		Private _ISGROUPMEMBER As Boolean? = Nothing
		Private _ISHOUSEHOLD As Boolean? = Nothing
		Private _HASSTEWARDSHIPPLAN As Boolean? = Nothing
		Private _ISPLANNEDGIVER As Boolean? = Nothing
		Private _ISBANK As Boolean? = Nothing
		Private _ISCOMMITTEE As Boolean? = Nothing
		Private _ISGRANTOR As Boolean? = Nothing
		Private _ISSPONSOR As Boolean? = Nothing
		Private _ISCOMMITTEEMEMBER As Boolean? = Nothing
		''' <summary>
		''' Byte? matches the Byte temporary used for its lookup in SetValues, so a change to either
		''' type needs the same change to the other.
		''' </summary>
		Private _SPONSORTYPECODE As Byte? = Nothing
		Private _ISFACULTY As Boolean? = Nothing
		Private _ISFORMERSPONSOR As Boolean? = Nothing
		''' <summary>
		''' Each field here pairs with one property and one named lookup in SetValues, so a new
		''' reply field needs all three added together.
		''' </summary>
		Private _HASRECEIVEDFUNDS As Boolean? = Nothing

#End Region

#Region "Properties"
      ''' <summary>
      ''' Accessors store and return values as given, with no validation or conversion.
      ''' </summary>
      Public Property NAME() As String
         Get
            Return _NAME
         End Get
         Set(ByVal Value As String)
            _NAME = Value
         End Set
      End Property

      Public Property ISINACTIVE() As Boolean?
         Get
				Return _ISINACTIVE
         End Get
         Set(ByVal Value As Boolean?)
				' Assigning Nothing here restores the state SetValues leaves for a field the item
				' lacked, so later readers cannot tell a cleared flag from an absent one.
				_ISINACTIVE = Value
         End Set
      End Property

      Public Property DECEASED() As Boolean?
         Get
				Return _DECEASED
         End Get
         Set(ByVal Value As Boolean?)
				_DECEASED = Value
         End Set
      End Property

      Public Property ISORG() As Boolean?
         Get
				Return _ISORG
         End Get
         Set(ByVal Value As Boolean?)
				_ISORG = Value
         End Set
      End Property

      Public Property ISSELF() As Boolean?
         Get
				Return _ISSELF
         End Get
         Set(ByVal Value As Boolean?)
				_ISSELF = Value
         End Set
      End Property

      Public Property ISPROSPECT() As Boolean?
         Get
				Return _ISPROSPECT
         End Get
         Set(ByVal Value As Boolean?)
				_ISPROSPECT = Value
         End Set
      End Property

      Public Property ISFORMERPROSPECT() As Boolean?
         Get
				Return _ISFORMERPROSPECT
         End Get
         Set(ByVal Value As Boolean?)
				_ISFORMERPROSPECT = Value
         End Set
      End Property

      Public Property ISFUNDRAISER() As Boolean?
         Get
				Return _ISFUNDRAISER
         End Get
         Set(ByVal Value As Boolean?)
				_ISFUNDRAISER = Value
         End Set
      End Property

      Public Property ISFORMERFUNDRAISER() As Boolean?
         Get
				Return _ISFORMERFUNDRAISER
         End Get
         Set(ByVal Value As Boolean?)
				_ISFORMERFUNDRAISER = Value
         End Set
      End Property

      Public Property ISVOLUNTEER() As Boolean?
         Get
				Return _ISVOLUNTEER
         End Get
         Set(ByVal Value As Boolean?)
				_ISVOLUNTEER = Value
         End Set
      End Property

      Public Property ISFORMERVOLUNTEER() As Boolean?
         Get
				Return _ISFORMERVOLUNTEER
         End Get
         Set(ByVal Value As Boolean?)
				_ISFORMERVOLUNTEER = Value
         End Set
      End Property

      Public Property ISCOMMUNITYMEMBER() As Boolean?
         Get
				Return _ISCOMMUNITYMEMBER
         End Get
         Set(ByVal Value As Boolean?)
				_ISCOMMUNITYMEMBER = Value
         End Set
      End Property

      Public Property ISREGISTRANT() As Boolean?
         Get
				Return _ISREGISTRANT
         End Get
         Set(ByVal Value As Boolean?)
				_ISREGISTRANT = Value
         End Set
      End Property

      Public Property ISVENDOR() As Boolean?
         Get
				Return _ISVENDOR
         End Get
         Set(ByVal Value As Boolean?)
				_ISVENDOR = Value
         End Set
      End Property

      Public Property APPUSERID() As Guid?
         Get
				Return _APPUSERID
         End Get
         Set(ByVal Value As Guid?)
				' Nothing and Guid.Empty stay distinct here: HasValue is False for the first and
				' True for the second.
				_APPUSERID = Value
         End Set
      End Property

      Public Property ATTRIBUTEDEFINED() As Boolean?
         Get
				Return _ATTRIBUTEDEFINED
         End Get
         Set(ByVal Value As Boolean?)
				_ATTRIBUTEDEFINED = Value
         End Set
      End Property

      Public Property SMARTFIELDDEFINED() As Boolean?
         Get
				Return _SMARTFIELDDEFINED
         End Get
         Set(ByVal Value As Boolean?)
				_SMARTFIELDDEFINED = Value
         End Set
      End Property

      Public Property UPDATEPENDING() As Boolean?
         Get
				Return _UPDATEPENDING
         End Get
         Set(ByVal Value As Boolean?)
				_UPDATEPENDING = Value
         End Set
      End Property

      Public Property CONSTITUENTID() As Guid?
         Get
				Return _CONSTITUENTID
         End Get
         Set(ByVal Value As Guid?)
				' Code that uses this id should check HasValue before reading Value, because Value
				' throws InvalidOperationException when the property is Nothing.
				_CONSTITUENTID = Value
         End Set
      End Property

      Public Property HASSPOUSE() As Boolean?
         Get
				Return _HASSPOUSE
         End Get
         Set(ByVal Value As Boolean?)
				_HASSPOUSE = Value
         End Set
      End Property

      ''' <summary>
      ''' AGE is the only Integer field, and the only one filled through the string-or-typed path in
      ''' SetValues.
      ''' </summary>
      Public Property AGE() As Integer?
         Get
				Return _AGE
         End Get
         Set(ByVal Value As Integer?)
				' No range check is made: a negative value, or whatever DataListUtility returns
				' for a string AGE, is stored as given.
				_AGE = Value
         End Set
      End Property

      Public Property ISALUMNUS() As Boolean?
         Get
				Return _ISALUMNUS
         End Get
         Set(ByVal Value As Boolean?)
				_ISALUMNUS = Value
         End Set
      End Property

      Public Property ISSTUDENT() As Boolean?
         Get
				Return _ISSTUDENT
         End Get
         Set(ByVal Value As Boolean?)
				_ISSTUDENT = Value
         End Set
      End Property

      Public Property ISFORMERSTUDENT() As Boolean?
         Get
				Return _ISFORMERSTUDENT
         End Get
         Set(ByVal Value As Boolean?)
				_ISFORMERSTUDENT = Value
         End Set
      End Property

      Public Property VALIDSEARCHCRITERIASTRICT() As Boolean?
         Get
				Return _VALIDSEARCHCRITERIASTRICT
         End Get
         Set(ByVal Value As Boolean?)
				_VALIDSEARCHCRITERIASTRICT = Value
         End Set
      End Property

      Public Property VALIDSEARCHCRITERIARELAXED() As Boolean?
         Get
				Return _VALIDSEARCHCRITERIARELAXED
         End Get
         Set(ByVal Value As Boolean?)
				_VALIDSEARCHCRITERIARELAXED = Value
         End Set
      End Property

      Public Property HASCOMMUNITYDATA() As Boolean?
         Get
				Return _HASCOMMUNITYDATA
         End Get
         Set(ByVal Value As Boolean?)
				_HASCOMMUNITYDATA = Value
         End Set
      End Property

      Public Property ISGROUP() As Boolean?
         Get
				Return _ISGROUP
         End Get
         Set(ByVal Value As Boolean?)
				_ISGROUP = Value
         End Set
      End Property

      Public Property ISGROUPMEMBER() As Boolean?
         Get
				Return _ISGROUPMEMBER
         End Get
         Set(ByVal Value As Boolean?)
				_ISGROUPMEMBER = Value
         End Set
      End Property

      Public Property ISHOUSEHOLD() As Boolean?
         Get
				Return _ISHOUSEHOLD
         End Get
         Set(ByVal Value As Boolean?)
				_ISHOUSEHOLD = Value
         End Set
      End Property

      Public Property HASSTEWARDSHIPPLAN() As Boolean?
         Get
				Return _HASSTEWARDSHIPPLAN
         End Get
         Set(ByVal Value As Boolean?)
				_HASSTEWARDSHIPPLAN = Value
         End Set
      End Property

      Public Property ISPLANNEDGIVER() As Boolean?
         Get
				Return _ISPLANNEDGIVER
         End Get
         Set(ByVal Value As Boolean?)
				_ISPLANNEDGIVER = Value
         End Set
      End Property

      Public Property ISBANK() As Boolean?
         Get
				Return _ISBANK
         End Get
         Set(ByVal Value As Boolean?)
				_ISBANK = Value
         End Set
      End Property

      Public Property ISCOMMITTEE() As Boolean?
         Get
				Return _ISCOMMITTEE
         End Get
         Set(ByVal Value As Boolean?)
				_ISCOMMITTEE = Value
         End Set
      End Property

      Public Property ISGRANTOR() As Boolean?
         Get
				Return _ISGRANTOR
         End Get
         Set(ByVal Value As Boolean?)
				_ISGRANTOR = Value
         End Set
      End Property

      Public Property ISSPONSOR() As Boolean?
         Get
				Return _ISSPONSOR
         End Get
         Set(ByVal Value As Boolean?)
				_ISSPONSOR = Value
         End Set
      End Property

      Public Property ISCOMMITTEEMEMBER() As Boolean?
         Get
				Return _ISCOMMITTEEMEMBER
         End Get
         Set(ByVal Value As Boolean?)
				_ISCOMMITTEEMEMBER = Value
         End Set
      End Property

      ''' <summary>
      ''' Held as a raw Byte code (0 to 255); it is not mapped to names here.
      ''' </summary>
      Public Property SPONSORTYPECODE() As Byte?
         Get
				Return _SPONSORTYPECODE
         End Get
         Set(ByVal Value As Byte?)
				_SPONSORTYPECODE = Value
         End Set
      End Property

      Public Property ISFACULTY() As Boolean?
         Get
				Return _ISFACULTY
         End Get
         Set(ByVal Value As Boolean?)
				_ISFACULTY = Value
         End Set
      End Property

      Public Property ISFORMERSPONSOR() As Boolean?
         Get
				Return _ISFORMERSPONSOR
         End Get
         Set(ByVal Value As Boolean?)
				_ISFORMERSPONSOR = Value
         End Set
      End Property

      Public Property HASRECEIVEDFUNDS() As Boolean?
         Get
				Return _HASRECEIVEDFUNDS
         End Get
         Set(ByVal Value As Boolean?)
				' A value set here by hand survives later SetValues calls unless one of them finds
				' HASRECEIVEDFUNDS in its item.
				_HASRECEIVEDFUNDS = Value
         End Set
      End Property


#End Region

#Region "Constructors"
      ''' <summary>
      ''' Leaves every property Nothing, for callers that fill fields by hand or later through
      ''' SetValuesFromDataFormItem.
      ''' </summary>
      Public Sub New()
      End Sub

      ''' <summary>
      ''' A missing reply, or a reply without a DataFormItem, is not an error: the object comes back
      ''' with every property Nothing.
      ''' </summary>
      Public Sub New(ByVal reply As DataFormLoadReply)
         ' AndAlso short-circuits, so reply.DataFormItem is read only after reply is known not to
         ' be Nothing. A Nothing reply would otherwise throw NullReferenceException on that member
         ' access.
         If (Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing) Then
            ' On a freshly built object every field is still Nothing, so any field this item lacks
            ' stays Nothing after the call.
            SetValues(reply.DataFormItem)
         End If
      End Sub

      ''' <summary>
      ''' Parsing the XML string is left to the base class.
      ''' </summary>
      Public Sub New(ByVal dataFormItemXml As String)
         ' Unlike the reply constructor, this one makes no Nothing check. What a Nothing or
         ' malformed string does is decided by the base method, which takes a String and is a
         ' different overload from the DataFormItem override below.
         MyBase.SetValuesFromDataFormItem(dataFormItemXml)
      End Sub

      ''' <summary>
      ''' The form identity comes from ConstituentCorrespondencePageExpressionViewForm.SpecId, so
      ''' that class and this one must stay paired.
      ''' </summary>
      Public Overrides ReadOnly Property DataFormInstanceID() As Guid
         Get
            ' Read from the shared SpecId on every access and never stored in the instance, so all
            ' instances report the same form identity.
            Return ConstituentCorrespondencePageExpressionViewForm.SpecId
         End Get
      End Property

#End Region

      ''' <summary>
      ''' Copies a field only when the item supplies it. Fields the item lacks are never cleared, so
      ''' calling this again on a filled object keeps their earlier values.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
         ' dfi must not be Nothing, because its methods are called with no check. The reply
         ' constructor guards this case, but SetValuesFromDataFormItem passes its argument
         ' straight through.
         Dim boolValue As Boolean
         Dim byteValue As Byte
         Dim fieldValue As DataFormFieldValue = Nothing
         Dim guidValue As Guid
         Dim strValue As String = Nothing
         ' objValue and fieldValue serve only the AGE branch, which reads the raw field value
         ' instead of a typed one.
         Dim objValue As Object = Nothing

         strValue = Nothing
         fieldValue = Nothing
         ' Each TryGetValueForPropertyAssignment call fills the typed temporary passed to it and
         ' returns True when the item carried the named field. Only then is the property written,
         ' so a name the item does not carry leaves the property untouched.
         If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
            Me.NAME = strValue
         End If
         ' Each typed temporary is reset before its lookup, so every lookup starts from the same
         ' default instead of the previous field's result. The same pattern is used for every flag
         ' below.
         boolValue = False
         ' Worked case: if a first call sets ISINACTIVE to True and a later item lacks ISINACTIVE,
         ' the lookup fails and ISINACTIVE stays True. Only an item that carries False changes it
         ' to False.
         If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", boolValue) Then
            Me.ISINACTIVE = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("DECEASED", boolValue) Then
            Me.DECEASED = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISORG", boolValue) Then
            Me.ISORG = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISSELF", boolValue) Then
            Me.ISSELF = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", boolValue) Then
            Me.ISPROSPECT = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", boolValue) Then
            Me.ISFORMERPROSPECT = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", boolValue) Then
            Me.ISFUNDRAISER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", boolValue) Then
            Me.ISFORMERFUNDRAISER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", boolValue) Then
            Me.ISVOLUNTEER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", boolValue) Then
            Me.ISFORMERVOLUNTEER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", boolValue) Then
            Me.ISCOMMUNITYMEMBER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", boolValue) Then
            Me.ISREGISTRANT = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISVENDOR", boolValue) Then
            Me.ISVENDOR = boolValue
         End If
         ' Guid.Empty is only the temporary's starting value. APPUSERID stays Nothing unless the
         ' lookup succeeds.
         guidValue = Guid.Empty
         ' Worked case: an item carrying APPUSERID as Guid.Empty sets APPUSERID to Guid.Empty with
         ' HasValue True. An item without APPUSERID leaves it Nothing on a new object.
         If dfi.TryGetValueForPropertyAssignment("APPUSERID", guidValue) Then
            Me.APPUSERID = guidValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", boolValue) Then
            Me.ATTRIBUTEDEFINED = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", boolValue) Then
            Me.SMARTFIELDDEFINED = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", boolValue) Then
            Me.UPDATEPENDING = boolValue
         End If
         ' As with APPUSERID, CONSTITUENTID is set only on a successful lookup and never to the
         ' temporary's starting value.
         guidValue = Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
            Me.CONSTITUENTID = guidValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", boolValue) Then
            Me.HASSPOUSE = boolValue
         End If
         ' AGE is read separately from the other fields. Its raw value may arrive as a string,
         ' which goes through DataListUtility.DataListStringValueToInt, or as a typed value cast
         ' to Integer?.
         objValue = Nothing
         fieldValue = Nothing
         ' TryGetValue fetches the raw DataFormFieldValue with no typed conversion. The branches
         ' below then choose the conversion from the runtime type of the value.
         If dfi.TryGetValue("AGE", fieldValue) Then
            ' The found entry is checked for Nothing before its Value is read, since reading Value
            ' through Nothing would throw.
            If Not (fieldValue Is Nothing) Then
               ' Copied into objValue so the Nothing, DBNull and type tests below all look at one
               ' unboxed reference instead of reading the property again.
               objValue = fieldValue.Value
               ' Nothing and DBNull both leave AGE unchanged, so a null value in the reply and a
               ' field missing from the reply have the same result.
               If (Not (objValue) Is Nothing) AndAlso (objValue IsNot DBNull.Value) Then
                  ' The runtime type decides the path: a boxed String goes to DataListUtility,
                  ' while any other boxed value, such as an Integer, goes to CType.
                  If TypeOf objValue Is String Then
                     ' What DataListStringValueToInt returns for text it cannot read is up to that
                     ' utility. Its result is stored in AGE as it comes.
                     Me.AGE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                  Else
                     ' A value that CType cannot convert to Integer? throws here instead of
                     ' leaving AGE unset.
                     Me.AGE = CType(objValue, Integer?)
                  End If
               End If
            End If
         End If
         ' The flag lookups resume here with the shared boolValue pattern. The AGE branch did not
         ' touch boolValue, but the reset still keeps each lookup starting from False.
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", boolValue) Then
            Me.ISALUMNUS = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", boolValue) Then
            Me.ISSTUDENT = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", boolValue) Then
            Me.ISFORMERSTUDENT = boolValue
         End If
         boolValue = False
         ' Found or not independently of VALIDSEARCHCRITERIARELAXED. Each of the two lookups
         ' succeeds or fails on its own, so one flag may be set while the other stays Nothing.
         If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", boolValue) Then
            Me.VALIDSEARCHCRITERIASTRICT = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", boolValue) Then
            Me.VALIDSEARCHCRITERIARELAXED = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", boolValue) Then
            Me.HASCOMMUNITYDATA = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISGROUP", boolValue) Then
            Me.ISGROUP = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", boolValue) Then
            Me.ISGROUPMEMBER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValue) Then
            Me.ISHOUSEHOLD = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", boolValue) Then
            Me.HASSTEWARDSHIPPLAN = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", boolValue) Then
            Me.ISPLANNEDGIVER = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISBANK", boolValue) Then
            Me.ISBANK = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", boolValue) Then
            Me.ISCOMMITTEE = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", boolValue) Then
            Me.ISGRANTOR = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", boolValue) Then
            Me.ISSPONSOR = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", boolValue) Then
            Me.ISCOMMITTEEMEMBER = boolValue
         End If
         ' The temporary starts at 0, but SPONSORTYPECODE changes only when the lookup succeeds. A
         ' Nothing code therefore means absent, not 0.
         byteValue = 0
         ' The Byte temporary makes the typed lookup target the same underlying type as
         ' SPONSORTYPECODE, so the assignment below needs no conversion under Option Strict.
         If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", byteValue) Then
            Me.SPONSORTYPECODE = byteValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFACULTY", boolValue) Then
            Me.ISFACULTY = boolValue
         End If
         boolValue = False
         If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", boolValue) Then
            Me.ISFORMERSPONSOR = boolValue
         End If
         boolValue = False
         ' Last field copied. A reply field with no lookup in this method is never read, however
         ' the item supplies it.
         If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", boolValue) Then
            Me.HASRECEIVEDFUNDS = boolValue
         End If

      End Sub

      ''' <summary>
      ''' Sends item-based population through SetValues, so the rule of skipping absent fields
      ''' applies here too.
      ''' </summary>
      Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
         ' Repeated calls merge rather than replace. A NAME taken from a first item survives a
         ' second item that carries only AGE, and only AGE changes.
         SetValues(dataFormItem)
      End Sub
   End Class
End Namespace
