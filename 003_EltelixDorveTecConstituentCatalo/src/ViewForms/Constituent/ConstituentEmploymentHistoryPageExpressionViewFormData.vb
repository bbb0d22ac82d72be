Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

    ''' <summary>
    ''' Typed holder for one load of the employment history page expression view form. Each property
    ''' receives the matching named field from the returned form item. Fields the item does not
    ''' carry stay Nothing.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentEmploymentHistoryPageExpressionViewFormData
        Inherits ViewFormData

        ''' <summary>
        ''' Fields start as Nothing and are written only by SetValues or the setters. Nothing
        ''' therefore means the field was not supplied, not that it was false or zero.
        ''' </summary>
        Private _NAME As String
        ''' <summary>
        ''' The flags are Nullable(Of Boolean), so each one has three states: True, False, or not
        ''' supplied.
        ''' </summary>
        Private _ISINACTIVE As Nullable(Of Boolean)
        ''' <summary>
        ''' In a VB If condition a Nothing flag acts like False, so testing HasValue is the only way
        ''' to tell a flag that was not supplied from one supplied as False.
        ''' </summary>
        Private _DECEASED As Nullable(Of Boolean)
        ''' <summary>
        ''' VB combines nullable Booleans with three-valued logic. For example, ISORG AndAlso ISSELF
        ''' gives False when either is False, gives Nothing when one is Nothing and the other True,
        ''' and gives True only when both are True.
        ''' </summary>
        Private _ISORG As Nullable(Of Boolean)
        ''' <summary>
        ''' The field declarations follow the same order as the lookups in SetValues. Adding a field
        ''' takes three steps: a backing field, a property, and a lookup block. Without the lookup
        ''' block, the property stays Nothing after every load.
        ''' </summary>
        Private _ISSELF As Nullable(Of Boolean)
        ''' <summary>
        ''' Read from the item by the literal key "ISPROSPECT". If the key text in SetValues and the
        ''' field name in the item differ, the lookup fails and the flag keeps its earlier value.
        ''' </summary>
        Private _ISPROSPECT As Nullable(Of Boolean)
        Private _ISFORMERPROSPECT As Nullable(Of Boolean)
        ''' <summary>
        ''' Like every flag here, this one is written only through its property, both by SetValues
        ''' and by outside callers. No member of this class reads it except its own getter.
        ''' </summary>
        Private _ISFUNDRAISER As Nullable(Of Boolean)
        Private _ISFORMERFUNDRAISER As Nullable(Of Boolean)
        Private _ISVOLUNTEER As Nullable(Of Boolean)
        Private _ISFORMERVOLUNTEER As Nullable(Of Boolean)
        ''' <summary>
        ''' No member of this class reads one flag to derive another. A combination such as
        ''' ISCOMMUNITYMEMBER being True while ISORG is also True is stored exactly as received.
        ''' </summary>
        Private _ISCOMMUNITYMEMBER As Nullable(Of Boolean)
        Private _ISREGISTRANT As Nullable(Of Boolean)
        ''' <summary>
        ''' This is the last flag before the first Guid field. In SetValues the lookup for APPUSERID
        ''' switches scratch variables at this point, from ba to bga.
        ''' </summary>
        Private _ISVENDOR As Nullable(Of Boolean)
        ''' <summary>
        ''' The id fields are Nullable(Of Guid). After a successful lookup they hold a value even
        ''' when that value is Guid.Empty.
        ''' </summary>
        Private _APPUSERID As Nullable(Of Guid)
        ''' <summary>
        ''' Filled by a typed Boolean lookup in the same way as the flags above. It has no relation
        ''' in code to the other two "DEFINED" fields.
        ''' </summary>
        Private _ATTRIBUTEDEFINED As Nullable(Of Boolean)
        Private _SMARTFIELDDEFINED As Nullable(Of Boolean)
        Private _UPDATEPENDING As Nullable(Of Boolean)
        ''' <summary>
        ''' This is one of the four Guid fields. All four share the scratch variable bga in
        ''' SetValues, and bga is reset before each of the four lookups.
        ''' </summary>
        Private _CONSTITUENTID As Nullable(Of Guid)
        ''' <summary>
        ''' HASSPOUSE and SPOUSERELATIONSHIPID are loaded independently. The class does not check
        ''' that one is set when the other is.
        ''' </summary>
        Private _HASSPOUSE As Nullable(Of Boolean)
        ''' <summary>
        ''' This field is Nullable(Of Int32), as are the two member counts. SetValues fills these
        ''' three from the raw field value, not through TryGetValueForPropertyAssignment.
        ''' </summary>
        Private _AGE As Nullable(Of Int32)
        ''' <summary>
        ''' From here to GROUPCANBEDONOR the fields are Boolean flags again, loaded through ba
        ''' between the AGE and CURRENTMEMBERCOUNT blocks.
        ''' </summary>
        Private _ISALUMNUS As Nullable(Of Boolean)
        Private _ISSTUDENT As Nullable(Of Boolean)
        Private _ISFORMERSTUDENT As Nullable(Of Boolean)
        ''' <summary>
        ''' The strict and relaxed flags are two separate fields. Each is set only from its own key,
        ''' and neither is inferred from the other.
        ''' </summary>
        Private _VALIDSEARCHCRITERIASTRICT As Nullable(Of Boolean)
        Private _VALIDSEARCHCRITERIARELAXED As Nullable(Of Boolean)
        Private _EDUCATIONATTRIBUTEDEFINED As Nullable(Of Boolean)
        Private _ISGROUPMEMBER As Nullable(Of Boolean)
        Private _ISGROUP As Nullable(Of Boolean)
        Private _GROUPCANBEDONOR As Nullable(Of Boolean)
        ''' <summary>
        ''' The range is that of Int32. A text value is turned into a number by
        ''' DataListUtility.DataListStringValueToInt, not by this class.
        ''' </summary>
        Private _CURRENTMEMBERCOUNT As Nullable(Of Int32)
        ''' <summary>
        ''' Loaded by the last of the three raw-value blocks in SetValues. That block has the same
        ''' Nothing and DBNull handling as AGE.
        ''' </summary>
        Private _PREVIOUSMEMBERCOUNT As Nullable(Of Int32)
        Private _HASCOMMUNITYDATA As Nullable(Of Boolean)
        Private _ISHOUSEHOLD As Nullable(Of Boolean)
        ''' <summary>
        ''' HOUSEHOLDID is stored whether or not ISHOUSEHOLD is True. The two are read from separate
        ''' keys.
        ''' </summary>
        Private _HOUSEHOLDID As Nullable(Of Guid)
        Private _MAPPINGCREDENTIALSEXIST As Nullable(Of Boolean)
        Private _HASSTEWARDSHIPPLAN As Nullable(Of Boolean)
        Private _DECEASINGOPTIONSSET As Nullable(Of Boolean)
        Private _ISDISSOLVED As Nullable(Of Boolean)
        ''' <summary>
        ''' Filled through bga. After a successful lookup it holds a value, so HasValue alone does
        ''' not show that a relationship record exists.
        ''' </summary>
        Private _SPOUSERELATIONSHIPID As Nullable(Of Guid)
        Private _ISPLANNEDGIVER As Nullable(Of Boolean)
        Private _ISPATRON As Nullable(Of Boolean)
        Private _ISBANK As Nullable(Of Boolean)
        Private _HASIND2ORGRELATIONS As Nullable(Of Boolean)
        Private _ISCOMMITTEE As Nullable(Of Boolean)
        Private _ISCOMMITTEEMEMBER As Nullable(Of Boolean)
        ''' <summary>
        ''' ISSPONSOR and SPONSORTYPECODE are read independently. A type code can be present while
        ''' the flag is False or Nothing.
        ''' </summary>
        Private _ISSPONSOR As Nullable(Of Boolean)
        ''' <summary>
        ''' This field is Nullable(Of Byte), so a supplied value must fit 0 to 255.
        ''' </summary>
        Private _SPONSORTYPECODE As Nullable(Of Byte)
        ''' <summary>
        ''' The last three fields are the final three lookups in SetValues, in the same order.
        ''' </summary>
        Private _ISFACULTY As Nullable(Of Boolean)
        Private _ISFORMERSPONSOR As Nullable(Of Boolean)
        ''' <summary>
        ''' Last backing field. Each field in this list has exactly one public property that reads
        ''' and writes it.
        ''' </summary>
        Private _HASRECEIVEDFUNDS As Nullable(Of Boolean)

        ''' <summary>
        ''' A String needs no Nullable wrapper. It is Nothing when the item has no NAME field.
        ''' </summary>
        Public Property NAME() As String
            Get
                ' Returns the stored reference as it stands, so an empty string that was supplied
                ' is kept apart from Nothing for a field that was not supplied.
                Return _NAME
            End Get
            Set(ByVal value As String)
                ' No trimming or validation is done. Whatever a caller assigns is kept, including
                ' an empty string.
                _NAME = value
            End Set
        End Property

        Public Property ISINACTIVE() As Nullable(Of Boolean)
            Get
                Return _ISINACTIVE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                ' VB identifiers are not case-sensitive, so Value here is the setter's value
                ' parameter. Assigning Nothing returns the flag to its not-supplied state.
                _ISINACTIVE = Value
            End Set
        End Property

        Public Property DECEASED() As Nullable(Of Boolean)
            Get
                ' Before any load this returns Nothing, not False. See the note on If conditions
                ' at the field.
                Return _DECEASED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _DECEASED = Value
            End Set
        End Property

        Public Property ISORG() As Nullable(Of Boolean)
            Get
                Return _ISORG
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                ' The setter does no cross-checking. For example, ISORG can be set True while
                ' ISHOUSEHOLD is also True.
                _ISORG = Value
            End Set
        End Property

        Public Property ISSELF() As Nullable(Of Boolean)
            Get
                Return _ISSELF
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISSELF = Value
            End Set
        End Property

        Public Property ISPROSPECT() As Nullable(Of Boolean)
            Get
                Return _ISPROSPECT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISPROSPECT = Value
            End Set
        End Property

        Public Property ISFORMERPROSPECT() As Nullable(Of Boolean)
            Get
                Return _ISFORMERPROSPECT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISFORMERPROSPECT = Value
            End Set
        End Property

        Public Property ISFUNDRAISER() As Nullable(Of Boolean)
            Get
                Return _ISFUNDRAISER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                ' Plain pass-through. Setting a flag here after a load overwrites the loaded
                ' value, and nothing records that it changed.
                _ISFUNDRAISER = Value
            End Set
        End Property

        Public Property ISFORMERFUNDRAISER() As Nullable(Of Boolean)
            Get
                Return _ISFORMERFUNDRAISER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISFORMERFUNDRAISER = Value
            End Set
        End Property

        Public Property ISVOLUNTEER() As Nullable(Of Boolean)
            Get
                Return _ISVOLUNTEER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISVOLUNTEER = Value
            End Set
        End Property

        Public Property ISFORMERVOLUNTEER() As Nullable(Of Boolean)
            Get
                Return _ISFORMERVOLUNTEER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISFORMERVOLUNTEER = Value
            End Set
        End Property

        Public Property ISCOMMUNITYMEMBER() As Nullable(Of Boolean)
            Get
                Return _ISCOMMUNITYMEMBER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISCOMMUNITYMEMBER = Value
            End Set
        End Property

        Public Property ISREGISTRANT() As Nullable(Of Boolean)
            Get
                Return _ISREGISTRANT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISREGISTRANT = Value
            End Set
        End Property

        Public Property ISVENDOR() As Nullable(Of Boolean)
            Get
                Return _ISVENDOR
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISVENDOR = Value
            End Set
        End Property

        Public Property APPUSERID() As Nullable(Of Guid)
            Get
                ' SetValues assigns APPUSERID only a non-nullable Guid. Once a lookup has
                ' succeeded, only an outside assignment of Nothing through this setter can make it
                ' Nothing again.
                Return _APPUSERID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                ' The new value is stored without comparison to the old one. No change event or
                ' dirty flag is raised.
                _APPUSERID = Value
            End Set
        End Property

        Public Property ATTRIBUTEDEFINED() As Nullable(Of Boolean)
            Get
                Return _ATTRIBUTEDEFINED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ATTRIBUTEDEFINED = Value
            End Set
        End Property

        Public Property SMARTFIELDDEFINED() As Nullable(Of Boolean)
            Get
                Return _SMARTFIELDDEFINED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _SMARTFIELDDEFINED = Value
            End Set
        End Property

        Public Property UPDATEPENDING() As Nullable(Of Boolean)
            Get
                Return _UPDATEPENDING
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _UPDATEPENDING = Value
            End Set
        End Property

        Public Property CONSTITUENTID() As Nullable(Of Guid)
            Get
                ' Returns Nothing until an item with a CONSTITUENTID field is loaded or a caller
                ' sets it.
                Return _CONSTITUENTID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CONSTITUENTID = Value
            End Set
        End Property

        Public Property HASSPOUSE() As Nullable(Of Boolean)
            Get
                Return _HASSPOUSE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _HASSPOUSE = Value
            End Set
        End Property

        ''' <summary>
        ''' Set from a text or numeric field value. A null or DBNull value leaves it unchanged.
        ''' </summary>
        Public Property AGE() As Nullable(Of Int32)
            Get
                ' AGE can be set by any of the three constructors through SetValues, or directly
                ' through this setter.
                Return _AGE
            End Get
            Set(ByVal value As Nullable(Of Int32))
                ' The setter stores the Nullable as given. It has no lower or upper bound beyond
                ' the range of Int32.
                _AGE = Value
            End Set
        End Property

        Public Property ISALUMNUS() As Nullable(Of Boolean)
            Get
                Return _ISALUMNUS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISALUMNUS = Value
            End Set
        End Property

        Public Property ISSTUDENT() As Nullable(Of Boolean)
            Get
                Return _ISSTUDENT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISSTUDENT = Value
            End Set
        End Property

        Public Property ISFORMERSTUDENT() As Nullable(Of Boolean)
            Get
                Return _ISFORMERSTUDENT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISFORMERSTUDENT = Value
            End Set
        End Property

        Public Property VALIDSEARCHCRITERIASTRICT() As Nullable(Of Boolean)
            Get
                Return _VALIDSEARCHCRITERIASTRICT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _VALIDSEARCHCRITERIASTRICT = Value
            End Set
        End Property

        Public Property VALIDSEARCHCRITERIARELAXED() As Nullable(Of Boolean)
            Get
                Return _VALIDSEARCHCRITERIARELAXED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _VALIDSEARCHCRITERIARELAXED = Value
            End Set
        End Property

        Public Property EDUCATIONATTRIBUTEDEFINED() As Nullable(Of Boolean)
            Get
                Return _EDUCATIONATTRIBUTEDEFINED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EDUCATIONATTRIBUTEDEFINED = Value
            End Set
        End Property

        Public Property ISGROUPMEMBER() As Nullable(Of Boolean)
            Get
                Return _ISGROUPMEMBER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISGROUPMEMBER = Value
            End Set
        End Property

        Public Property ISGROUP() As Nullable(Of Boolean)
            Get
                Return _ISGROUP
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISGROUP = Value
            End Set
        End Property

        Public Property GROUPCANBEDONOR() As Nullable(Of Boolean)
            Get
                Return _GROUPCANBEDONOR
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _GROUPCANBEDONOR = Value
            End Set
        End Property

        ''' <summary>
        ''' Filled by the same text-or-number path as AGE.
        ''' </summary>
        Public Property CURRENTMEMBERCOUNT() As Nullable(Of Int32)
            Get
                ' Returns Nothing when the item lacked the field, or when the field was present
                ' but held Nothing or DBNull.
                Return _CURRENTMEMBERCOUNT
            End Get
            Set(ByVal value As Nullable(Of Int32))
                _CURRENTMEMBERCOUNT = Value
            End Set
        End Property

        Public Property PREVIOUSMEMBERCOUNT() As Nullable(Of Int32)
            Get
                Return _PREVIOUSMEMBERCOUNT
            End Get
            Set(ByVal value As Nullable(Of Int32))
                ' Like the other setters, this does not check the sign. A caller may store a
                ' negative count.
                _PREVIOUSMEMBERCOUNT = Value
            End Set
        End Property

        Public Property HASCOMMUNITYDATA() As Nullable(Of Boolean)
            Get
                Return _HASCOMMUNITYDATA
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _HASCOMMUNITYDATA = Value
            End Set
        End Property

        Public Property ISHOUSEHOLD() As Nullable(Of Boolean)
            Get
                Return _ISHOUSEHOLD
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISHOUSEHOLD = Value
            End Set
        End Property

        Public Property HOUSEHOLDID() As Nullable(Of Guid)
            Get
                Return _HOUSEHOLDID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                ' Stores the household id exactly as given. A load that lacks HOUSEHOLDID leaves
                ' an earlier id in place.
                _HOUSEHOLDID = Value
            End Set
        End Property

        Public Property MAPPINGCREDENTIALSEXIST() As Nullable(Of Boolean)
            Get
                Return _MAPPINGCREDENTIALSEXIST
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _MAPPINGCREDENTIALSEXIST = Value
            End Set
        End Property

        Public Property HASSTEWARDSHIPPLAN() As Nullable(Of Boolean)
            Get
                Return _HASSTEWARDSHIPPLAN
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _HASSTEWARDSHIPPLAN = Value
            End Set
        End Property

        Public Property DECEASINGOPTIONSSET() As Nullable(Of Boolean)
            Get
                Return _DECEASINGOPTIONSSET
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _DECEASINGOPTIONSSET = Value
            End Set
        End Property

        Public Property ISDISSOLVED() As Nullable(Of Boolean)
            Get
                Return _ISDISSOLVED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISDISSOLVED = Value
            End Set
        End Property

        Public Property SPOUSERELATIONSHIPID() As Nullable(Of Guid)
            Get
                Return _SPOUSERELATIONSHIPID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                ' Assigning Nothing here is the only way the id becomes Nothing again after a
                ' successful lookup.
                _SPOUSERELATIONSHIPID = Value
            End Set
        End Property

        Public Property ISPLANNEDGIVER() As Nullable(Of Boolean)
            Get
                Return _ISPLANNEDGIVER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISPLANNEDGIVER = Value
            End Set
        End Property

        Public Property ISPATRON() As Nullable(Of Boolean)
            Get
                Return _ISPATRON
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISPATRON = Value
            End Set
        End Property

        Public Property ISBANK() As Nullable(Of Boolean)
            Get
                Return _ISBANK
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISBANK = Value
            End Set
        End Property

        Public Property HASIND2ORGRELATIONS() As Nullable(Of Boolean)
            Get
                Return _HASIND2ORGRELATIONS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _HASIND2ORGRELATIONS = Value
            End Set
        End Property

        Public Property ISCOMMITTEE() As Nullable(Of Boolean)
            Get
                Return _ISCOMMITTEE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISCOMMITTEE = Value
            End Set
        End Property

        Public Property ISCOMMITTEEMEMBER() As Nullable(Of Boolean)
            Get
                Return _ISCOMMITTEEMEMBER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISCOMMITTEEMEMBER = Value
            End Set
        End Property

        Public Property ISSPONSOR() As Nullable(Of Boolean)
            Get
                Return _ISSPONSOR
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISSPONSOR = Value
            End Set
        End Property

        Public Property SPONSORTYPECODE() As Nullable(Of Byte)
            Get
                ' Returns the raw numeric code. This class maps no code to any meaning.
                Return _SPONSORTYPECODE
            End Get
            Set(ByVal value As Nullable(Of Byte))
                ' Any range check happens in the conversion to Byte before this setter runs. The
                ' setter stores whatever it receives.
                _SPONSORTYPECODE = Value
            End Set
        End Property

        Public Property ISFACULTY() As Nullable(Of Boolean)
            Get
                Return _ISFACULTY
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISFACULTY = Value
            End Set
        End Property

        Public Property ISFORMERSPONSOR() As Nullable(Of Boolean)
            Get
                Return _ISFORMERSPONSOR
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISFORMERSPONSOR = Value
            End Set
        End Property

        Public Property HASRECEIVEDFUNDS() As Nullable(Of Boolean)
            Get
                Return _HASRECEIVEDFUNDS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                ' Last property. Its key is the final lookup in SetValues.
                _HASRECEIVEDFUNDS = Value
            End Set
        End Property

        ''' <summary>
        ''' Every property stays Nothing until SetValues or a setter writes it.
        ''' </summary>
        Public Sub New()
            ' An instance made this way is filled later, either through the setters or by calling
            ' SetValuesFromDataFormItem with an item.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A reply of Nothing, or a reply without a DataFormItem, gives an instance whose
        ''' properties are all Nothing, with no exception.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            ' The base constructor runs first, so every field is still Nothing when SetValues
            ' starts.
            MyBase.New()
            ' AndAlso short-circuits, so reply.DataFormItem is read only when reply is not
            ' Nothing. With And, reading the property of a Nothing reply would throw
            ' NullReferenceException.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' Calls the String overload inherited from ViewFormData. The item it yields reaches
        ''' SetValues through the override at the end of this class.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' This call comes after MyBase.New, so the override it reaches works on a fully
            ' constructed instance whose fields are all Nothing.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Links this data class to the form spec used by its loader class, so both refer to the
        ''' same form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Reads SpecId through the loader's type name, so one member holds the form id,
                ' and changing it there changes what this property returns.
                Return ConstituentEmploymentHistoryPageExpressionViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Copies each field found in the item into its property. A property is written only when
        ''' its lookup succeeds, so fields that are absent keep their current value. On a new
        ''' instance that value is Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' The scratch variables are non-nullable. Wrapping them happens only on assignment to
            ' the Nullable properties.
            Dim ba As Boolean
            ' bb is used once, for SPONSORTYPECODE.
            Dim bb As Byte
            ' objValue and dffv serve only the three Int32 fields, which are read as raw field
            ' values rather than through the typed lookup.
            Dim objValue As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            ' bga is reused by the APPUSERID, CONSTITUENTID, HOUSEHOLDID and SPOUSERELATIONSHIPID
            ' lookups.
            Dim bga As Guid
            ' strValue is used only for NAME.
            Dim strValue As String = Nothing
            ' Each scratch variable is reset before every lookup. This stops a value read for an
            ' earlier field from reaching a later one.
            strValue = Nothing
            ' If the lookup fails, NAME keeps its prior value. For example, calling SetValues a
            ' second time with an item that lacks NAME leaves the name from the first item in
            ' place.
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                Me.NAME = strValue
            End If
            ' In VB, Nothing assigned to a Boolean gives False. This only clears the scratch value
            ' and does not make the property Nothing.
            ba = Nothing
            ' The lookup writes its result into ba. Only a True return lets that result reach the
            ' property.
            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", ba) Then
                ' Assigning the Boolean wraps it, so after a successful lookup HasValue is True
                ' even when the value is False.
                Me.ISINACTIVE = ba
            End If
            ba = Nothing
            ' Example: an item with DECEASED as False gives HasValue True and Value False. An item
            ' without DECEASED leaves a new instance's DECEASED as Nothing.
            If dfi.TryGetValueForPropertyAssignment("DECEASED", ba) Then
                Me.DECEASED = ba
            End If
            ba = Nothing
            ' Each lookup block stands alone. A failed lookup here does not stop the ones that
            ' follow, so one item can fill some properties and leave others untouched.
            If dfi.TryGetValueForPropertyAssignment("ISORG", ba) Then
                Me.ISORG = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISSELF", ba) Then
                Me.ISSELF = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", ba) Then
                Me.ISPROSPECT = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", ba) Then
                Me.ISFORMERPROSPECT = ba
            End If
            ba = Nothing
            ' The key string and the property must be changed together. If the key is renamed and
            ' the property is not, the lookup silently fails and no error is raised.
            If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", ba) Then
                Me.ISFUNDRAISER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", ba) Then
                Me.ISFORMERFUNDRAISER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", ba) Then
                Me.ISVOLUNTEER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", ba) Then
                Me.ISFORMERVOLUNTEER = ba
            End If
            ba = Nothing
            ' As with the other flags, a value already in the property from an earlier call
            ' survives when this key is missing.
            If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", ba) Then
                Me.ISCOMMUNITYMEMBER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", ba) Then
                Me.ISREGISTRANT = ba
            End If
            ba = Nothing
            ' The typed Boolean lookups end here. The next block needs bga because the lookup's
            ' target type decides how the field is read.
            If dfi.TryGetValueForPropertyAssignment("ISVENDOR", ba) Then
                Me.ISVENDOR = ba
            End If
            ' Guid.Empty is the reset value here. If a lookup succeeds with that value, it is
            ' stored as a real value, not as Nothing.
            bga = Guid.Empty
            ' The four Guid lookups follow the same pattern: reset bga, look up, and wrap the Guid
            ' on assignment.
            If dfi.TryGetValueForPropertyAssignment("APPUSERID", bga) Then
                Me.APPUSERID = bga
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", ba) Then
                Me.ATTRIBUTEDEFINED = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", ba) Then
                Me.SMARTFIELDDEFINED = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", ba) Then
                Me.UPDATEPENDING = ba
            End If
            bga = Guid.Empty
            ' Example: if an earlier load set CONSTITUENTID and this item lacks the key, the
            ' earlier id stays. bga's reset value is never written.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", bga) Then
                Me.CONSTITUENTID = bga
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", ba) Then
                Me.HASSPOUSE = ba
            End If
            ' AGE is read from the raw DataFormFieldValue because the value may arrive as text or
            ' as a number.
            objValue = Nothing
            dffv = Nothing
            ' TryGetValue, not TryGetValueForPropertyAssignment, returns the whole field value
            ' object, so the conversion to Int32 is done here instead of in the lookup.
            If dfi.TryGetValue("AGE", dffv) Then
                ' A True return with a Nothing field value is tolerated. AGE is then skipped, not
                ' set.
                If dffv IsNot Nothing Then
                    ' Value is an Object. It can be a String, a boxed number, Nothing or DBNull,
                    ' and the checks below pick a path for each.
                    objValue = dffv.Value
                    ' Both Nothing and DBNull count as no value. In either case AGE keeps its
                    ' current value instead of being set to Nothing.
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        ' Example: a field holding "42" takes the text branch. A boxed Int32 42
                        ' takes the CType branch, giving AGE = 42 with HasValue True.
                        If TypeOf objValue Is String Then
                            ' Text values are converted by
                            ' DataListUtility.DataListStringValueToInt, not by CType.
                            Me.AGE = DataListUtility.DataListStringValueToInt(CStr(objValue))
                        Else
                            ' Non-text values go through CType. A value that cannot convert to
                            ' Int32 throws instead of being skipped.
                            Me.AGE = CType(objValue, Nullable(Of Int32))
                        End If
                    End If
                End If
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", ba) Then
                Me.ISALUMNUS = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", ba) Then
                Me.ISSTUDENT = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", ba) Then
                Me.ISFORMERSTUDENT = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", ba) Then
                Me.VALIDSEARCHCRITERIASTRICT = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", ba) Then
                Me.VALIDSEARCHCRITERIARELAXED = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONATTRIBUTEDEFINED", ba) Then
                Me.EDUCATIONATTRIBUTEDEFINED = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", ba) Then
                Me.ISGROUPMEMBER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISGROUP", ba) Then
                Me.ISGROUP = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPCANBEDONOR", ba) Then
                Me.GROUPCANBEDONOR = ba
            End If
            ' Same rules as AGE. A null or DBNull value leaves the property unchanged.
            objValue = Nothing
            dffv = Nothing
            ' The second raw-value block. objValue and dffv were reset just above, so a value left
            ' over from AGE cannot leak in.
            If dfi.TryGetValue("CURRENTMEMBERCOUNT", dffv) Then
                If dffv IsNot Nothing Then
                    objValue = dffv.Value
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        If TypeOf objValue Is String Then
                            ' Example: the text "7" becomes the count through
                            ' DataListStringValueToInt. What that call returns for text that is
                            ' not numeric decides what is stored.
                            Me.CURRENTMEMBERCOUNT = DataListUtility.DataListStringValueToInt(CStr(objValue))
                        Else
                            ' A boxed Int32 such as 7 converts directly. A value of a type CType
                            ' cannot turn into Int32 throws here, and SetValues stops before the
                            ' later lookups run.
                            Me.CURRENTMEMBERCOUNT = CType(objValue, Nullable(Of Int32))
                        End If
                    End If
                End If
            End If
            ' Same rules as AGE and CURRENTMEMBERCOUNT.
            objValue = Nothing
            dffv = Nothing
            ' The third and last raw-value block. After it, the typed lookups resume with ba.
            If dfi.TryGetValue("PREVIOUSMEMBERCOUNT", dffv) Then
                If dffv IsNot Nothing Then
                    objValue = dffv.Value
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        If TypeOf objValue Is String Then
                            Me.PREVIOUSMEMBERCOUNT = DataListUtility.DataListStringValueToInt(CStr(objValue))
                        Else
                            ' A conversion failure here also ends SetValues early, so the flags
                            ' looked up after this point stay as they were.
                            Me.PREVIOUSMEMBERCOUNT = CType(objValue, Nullable(Of Int32))
                        End If
                    End If
                End If
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", ba) Then
                Me.HASCOMMUNITYDATA = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", ba) Then
                Me.ISHOUSEHOLD = ba
            End If
            bga = Guid.Empty
            ' HOUSEHOLDID gets a value after a successful lookup even when ISHOUSEHOLD was looked
            ' up as False just above.
            If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDID", bga) Then
                Me.HOUSEHOLDID = bga
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAPPINGCREDENTIALSEXIST", ba) Then
                Me.MAPPINGCREDENTIALSEXIST = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", ba) Then
                Me.HASSTEWARDSHIPPLAN = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("DECEASINGOPTIONSSET", ba) Then
                Me.DECEASINGOPTIONSSET = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISDISSOLVED", ba) Then
                Me.ISDISSOLVED = ba
            End If
            bga = Guid.Empty
            ' The last Guid lookup. bga is not used after this block.
            If dfi.TryGetValueForPropertyAssignment("SPOUSERELATIONSHIPID", bga) Then
                Me.SPOUSERELATIONSHIPID = bga
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", ba) Then
                Me.ISPLANNEDGIVER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISPATRON", ba) Then
                Me.ISPATRON = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISBANK", ba) Then
                Me.ISBANK = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("HASIND2ORGRELATIONS", ba) Then
                Me.HASIND2ORGRELATIONS = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", ba) Then
                Me.ISCOMMITTEE = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", ba) Then
                Me.ISCOMMITTEEMEMBER = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", ba) Then
                Me.ISSPONSOR = ba
            End If
            ' Nothing assigned to a Byte gives 0. Like the other resets, this clears only the
            ' scratch value.
            bb = Nothing
            ' Example: a SPONSORTYPECODE field holding 3 stores 3. A failed lookup leaves any
            ' earlier code in place.
            If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", bb) Then
                ' The Byte is wrapped on assignment, so a stored 0 has HasValue True.
                Me.SPONSORTYPECODE = bb
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISFACULTY", ba) Then
                Me.ISFACULTY = ba
            End If
            ba = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", ba) Then
                Me.ISFORMERSPONSOR = ba
            End If
            ba = Nothing
            ' The final lookup. SetValues returns no success flag, so a caller finds out which
            ' fields arrived by checking HasValue on each property, or Nothing for NAME.
            If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", ba) Then
                Me.HASRECEIVEDFUNDS = ba
            End If
        End Sub

        ''' <summary>
        ''' The base class calls this override with a parsed item, so every load path ends in
        ''' SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' SetValues is Friend, so code outside this assembly reaches it only through this
            ' Public override.
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
