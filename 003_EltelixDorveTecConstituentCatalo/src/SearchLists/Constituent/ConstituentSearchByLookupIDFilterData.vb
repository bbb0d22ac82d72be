Namespace SearchLists.Constituent

''' <summary>
''' Optional filter values for the lookup-ID constituent search. Each property goes into the filter
''' form under the literal key used in BuildDataFormItemForFilter. Most properties start at Nothing.
''' Several start with a value, so a new instance is not an empty filter.
''' </summary>
<Global.System.Serializable(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentSearchByLookupIDFilterData
    ''' <summary>
    ''' Starts at 0, not Nothing, so a fresh filter already carries a constituent type. Set it to
    ''' Nothing to have it reach the filter builder as Nothing.
    ''' </summary>
    Private _CONSTITUENTTYPE As Global.System.Nullable(Of Integer) = 0
    ''' <summary>
    ''' The getter and setter do no range check, so any Integer is kept, including negative ones. A
    ''' fresh instance hands the boxed 0 to the builder as a real Integer, so this key is offered to
    ''' SetValueIfNotNull even when the caller set nothing else.
    ''' </summary>
    Public Property CONSTITUENTTYPE() As Global.System.Nullable(Of Integer)
        Get
            Return _CONSTITUENTTYPE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            _CONSTITUENTTYPE = value
        End Set
    End Property

    ''' <summary>
    ''' Text fields are not trimmed or checked here. An empty string is a value, not Nothing, and is
    ''' passed to the builder as is.
    ''' </summary>
    Private _FULLNAME As String
    ''' <summary>
    ''' Strings are immutable, so keeping the caller's reference is enough. Assigning a new string
    ''' to the caller's variable later does not change this field.
    ''' </summary>
    Public Property FULLNAME() As String
        Get
            Return _FULLNAME
        End Get
        Set(ByVal value As String)
            _FULLNAME = value
        End Set
    End Property

    ''' <summary>
    ''' A String field with no initializer starts as Nothing. The builder then boxes Nothing for
    ''' this key unless a caller assigns text first.
    ''' </summary>
    Private _KEYNAME As String
    Public Property KEYNAME() As String
        Get
            Return _KEYNAME
        End Get
        Set(ByVal value As String)
            _KEYNAME = value
        End Set
    End Property

    Private _FIRSTNAME As String
    Public Property FIRSTNAME() As String
        Get
            Return _FIRSTNAME
        End Get
        Set(ByVal value As String)
            _FIRSTNAME = value
        End Set
    End Property

    ''' <summary>
    ''' The builder treats the lookup ID like the name and address text. It reads it once, assigns
    ''' it to the shared Object slot and passes it on, with no trimming or format check here.
    ''' </summary>
    Private _LOOKUPID As String
    Public Property LOOKUPID() As String
        Get
            Return _LOOKUPID
        End Get
        Set(ByVal value As String)
            _LOOKUPID = value
        End Set
    End Property

    Private _ADDRESSBLOCK As String
    Public Property ADDRESSBLOCK() As String
        Get
            Return _ADDRESSBLOCK
        End Get
        Set(ByVal value As String)
            _ADDRESSBLOCK = value
        End Set
    End Property

    Private _CITY As String
    Public Property CITY() As String
        Get
            Return _CITY
        End Get
        Set(ByVal value As String)
            _CITY = value
        End Set
    End Property

    ''' <summary>
    ''' Guid.Empty is a value, not Nothing. Setting STATEID to New Guid() gives the builder a boxed
    ''' all-zero Guid, while leaving it unset gives Nothing.
    ''' </summary>
    Private _STATEID As Global.System.Nullable(Of Global.System.Guid)
    Public Property STATEID() As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _STATEID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _STATEID = value
        End Set
    End Property

    Private _POSTCODE As String
    Public Property POSTCODE() As String
        Get
            Return _POSTCODE
        End Get
        Set(ByVal value As String)
            _POSTCODE = value
        End Set
    End Property

    ''' <summary>
    ''' STATEID and COUNTRYID are stored separately, and nothing here checks that a state belongs to
    ''' the chosen country.
    ''' </summary>
    Private _COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
    Public Property COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _COUNTRYID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _COUNTRYID = value
        End Set
    End Property

    ''' <summary>
    ''' Each Nullable(Of Boolean) flag has three states: Nothing, True and False. Only Nothing boxes
    ''' to Nothing in the builder. True and False both reach SetValueIfNotNull as boxed Booleans.
    ''' </summary>
    Private _INCLUDEINACTIVE As Global.System.Nullable(Of Boolean)
    Public Property INCLUDEINACTIVE() As Global.System.Nullable(Of Boolean)
        Get
            Return _INCLUDEINACTIVE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _INCLUDEINACTIVE = value
        End Set
    End Property

    Private _INCLUDEDECEASED As Global.System.Nullable(Of Boolean)
    Public Property INCLUDEDECEASED() As Global.System.Nullable(Of Boolean)
        Get
            Return _INCLUDEDECEASED
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _INCLUDEDECEASED = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True. A caller who wants False or no value has to set it explicitly.
    ''' </summary>
    Private _ONLYPRIMARYADDRESS As Global.System.Nullable(Of Boolean) = True
    ''' <summary>
    ''' Assigning Nothing replaces the True default, and nothing in this class restores it later.
    ''' Only another assignment or a new instance brings back a value.
    ''' </summary>
    Public Property ONLYPRIMARYADDRESS() As Global.System.Nullable(Of Boolean)
        Get
            Return _ONLYPRIMARYADDRESS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _ONLYPRIMARYADDRESS = value
        End Set
    End Property

    Private _EXACTMATCHONLY As Global.System.Nullable(Of Boolean)
    Public Property EXACTMATCHONLY() As Global.System.Nullable(Of Boolean)
        Get
            Return _EXACTMATCHONLY
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _EXACTMATCHONLY = value
        End Set
    End Property

    ''' <summary>
    ''' The text is kept exactly as given, with no format or length check and no masking in this
    ''' class. The builder sends it unchanged under the "SSN" key.
    ''' </summary>
    Private _SSN As String
    Public Property SSN() As String
        Get
            Return _SSN
        End Get
        Set(ByVal value As String)
            _SSN = value
        End Set
    End Property

    Private _CHECKNICKNAME As Global.System.Nullable(Of Boolean)
    Public Property CHECKNICKNAME() As Global.System.Nullable(Of Boolean)
        Get
            Return _CHECKNICKNAME
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _CHECKNICKNAME = value
        End Set
    End Property

    Private _CHECKALIASES As Global.System.Nullable(Of Boolean)
    Public Property CHECKALIASES() As Global.System.Nullable(Of Boolean)
        Get
            Return _CHECKALIASES
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _CHECKALIASES = value
        End Set
    End Property

    ''' <summary>
    ''' CLASSOF accepts any Integer, with no range check. An explicit 0 is a boxed value in the
    ''' builder, unlike an unset CLASSOF, which becomes Nothing.
    ''' </summary>
    Private _CLASSOF As Global.System.Nullable(Of Integer)
    Public Property CLASSOF() As Global.System.Nullable(Of Integer)
        Get
            Return _CLASSOF
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            _CLASSOF = value
        End Set
    End Property

    Private _PRIMARYBUSINESS As String
    Public Property PRIMARYBUSINESS() As String
        Get
            Return _PRIMARYBUSINESS
        End Get
        Set(ByVal value As String)
            _PRIMARYBUSINESS = value
        End Set
    End Property

    Private _CHECKMERGEDCONSTITUENTS As Global.System.Nullable(Of Boolean)
    Public Property CHECKMERGEDCONSTITUENTS() As Global.System.Nullable(Of Boolean)
        Get
            Return _CHECKMERGEDCONSTITUENTS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _CHECKMERGEDCONSTITUENTS = value
        End Set
    End Property

    ''' <summary>
    ''' DateTime.MinValue is still a value. Only an unset MINIMUMDATE reaches the builder as
    ''' Nothing.
    ''' </summary>
    Private _MINIMUMDATE As Global.System.Nullable(Of Global.System.DateTime)
    Public Property MINIMUMDATE() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _MINIMUMDATE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            _MINIMUMDATE = value
        End Set
    End Property

    Private _EXCLUDECUSTOMGROUPS As Global.System.Nullable(Of Boolean)
    Public Property EXCLUDECUSTOMGROUPS() As Global.System.Nullable(Of Boolean)
        Get
            Return _EXCLUDECUSTOMGROUPS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _EXCLUDECUSTOMGROUPS = value
        End Set
    End Property

    Private _EXCLUDEHOUSEHOLDS As Global.System.Nullable(Of Boolean)
    Public Property EXCLUDEHOUSEHOLDS() As Global.System.Nullable(Of Boolean)
        Get
            Return _EXCLUDEHOUSEHOLDS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _EXCLUDEHOUSEHOLDS = value
        End Set
    End Property

    Private _EMAILADDRESS As String
    Public Property EMAILADDRESS() As String
        Get
            Return _EMAILADDRESS
        End Get
        Set(ByVal value As String)
            _EMAILADDRESS = value
        End Set
    End Property

    ''' <summary>
    ''' This and the next two include flags start True. Nothing and False differ here: Nothing
    ''' reaches the builder as Nothing, while False is a value.
    ''' </summary>
    Private _INCLUDEINDIVIDUALS As Global.System.Nullable(Of Boolean) = True
    ''' <summary>
    ''' The three include flags are independent. Setting all of them to False is not rejected here,
    ''' and the builder simply passes three boxed False values.
    ''' </summary>
    Public Property INCLUDEINDIVIDUALS() As Global.System.Nullable(Of Boolean)
        Get
            Return _INCLUDEINDIVIDUALS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _INCLUDEINDIVIDUALS = value
        End Set
    End Property

    Private _INCLUDEORGANIZATIONS As Global.System.Nullable(Of Boolean) = True
    Public Property INCLUDEORGANIZATIONS() As Global.System.Nullable(Of Boolean)
        Get
            Return _INCLUDEORGANIZATIONS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _INCLUDEORGANIZATIONS = value
        End Set
    End Property

    Private _INCLUDEGROUPS As Global.System.Nullable(Of Boolean) = True
    Public Property INCLUDEGROUPS() As Global.System.Nullable(Of Boolean)
        Get
            Return _INCLUDEGROUPS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _INCLUDEGROUPS = value
        End Set
    End Property

    Private _CHECKALTERNATELOOKUPIDS As Global.System.Nullable(Of Boolean)
    Public Property CHECKALTERNATELOOKUPIDS() As Global.System.Nullable(Of Boolean)
        Get
            Return _CHECKALTERNATELOOKUPIDS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _CHECKALTERNATELOOKUPIDS = value
        End Set
    End Property

    Private _FUZZYSEARCHONNAME As Global.System.Nullable(Of Boolean)
    Public Property FUZZYSEARCHONNAME() As Global.System.Nullable(Of Boolean)
        Get
            Return _FUZZYSEARCHONNAME
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _FUZZYSEARCHONNAME = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, not Nothing, so a new instance holds an explicit False for this field.
    ''' </summary>
    Private _INCLUDENONCONSTITUENTRECORDS As Global.System.Nullable(Of Boolean) = False
    ''' <summary>
    ''' Together with the defaults above, a fresh instance carries six non-Nothing values: 0 for
    ''' CONSTITUENTTYPE, True for ONLYPRIMARYADDRESS and the three include flags, and this False.
    ''' </summary>
    Public Property INCLUDENONCONSTITUENTRECORDS() As Global.System.Nullable(Of Boolean)
        Get
            Return _INCLUDENONCONSTITUENTRECORDS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Boolean))
            _INCLUDENONCONSTITUENTRECORDS = value
        End Set
    End Property

    Private _PHONENUMBER As String
    Public Property PHONENUMBER() As String
        Get
            Return _PHONENUMBER
        End Get
        Set(ByVal value As String)
            _PHONENUMBER = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other Guid filters, PROSPECTMANAGERID keeps whatever Guid is set, with no lookup or
    ''' existence check here.
    ''' </summary>
    Private _PROSPECTMANAGERID As Global.System.Nullable(Of Global.System.Guid)
    Public Property PROSPECTMANAGERID() As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _PROSPECTMANAGERID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _PROSPECTMANAGERID = value
        End Set
    End Property

    Private _MIDDLENAME As String
    Public Property MIDDLENAME() As String
        Get
            Return _MIDDLENAME
        End Get
        Set(ByVal value As String)
            _MIDDLENAME = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike STATEID, COUNTRYID and PROSPECTMANAGERID, this ID is typed String. The builder passes
    ''' it as text, and it is not parsed into a Guid here.
    ''' </summary>
    Private _SUFFIXCODEID As String
    Public Property SUFFIXCODEID() As String
        Get
            Return _SUFFIXCODEID
        End Get
        Set(ByVal value As String)
            _SUFFIXCODEID = value
        End Set
    End Property

    ''' <summary>
    ''' An unset CONSTITUENCY boxes to Nothing in the builder, while a set Guid, even an all-zero
    ''' one, boxes as a Guid value.
    ''' </summary>
    Private _CONSTITUENCY As Global.System.Nullable(Of Global.System.Guid)
    Public Property CONSTITUENCY() As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return _CONSTITUENCY
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            _CONSTITUENCY = value
        End Set
    End Property

    Private _SOURCECODE As String
    Public Property SOURCECODE() As String
        Get
            Return _SOURCECODE
        End Get
        Set(ByVal value As String)
            _SOURCECODE = value
        End Set
    End Property

    ''' <summary>
    ''' Copies every property into a DataFormItem under its literal field key and returns it for use
    ''' as the request filter. Returns Nothing when the item ends up with no values. It is Friend,
    ''' so callers outside this assembly reach it only through GetIDs.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Each call creates a new item, so repeated calls never add to an earlier result. Value
        ' types are boxed as copies and strings are immutable, so changing a property after the
        ' call does not alter an item already returned.
        Dim objDFI As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' One Object slot is reused for every field. Assigning a Nullable to Object boxes it. A
        ' Nullable with no value becomes Nothing, not a boxed default, so an unset Boolean does
        ' not turn into False or an unset Integer into 0.
        Dim objFieldValue As Object = Nothing

        ' The keys are string literals, so renaming a property does not change the key sent.
        ' Changing a key changes which form field the value lands in.
        objFieldValue = CONSTITUENTTYPE
        ' Each step reads the property getter once and passes that value at that moment.
        ' Concurrent changes to the instance during the build can therefore mix old and new values
        ' across keys.
        objDFI.SetValueIfNotNull("CONSTITUENTTYPE", objFieldValue)

        objFieldValue = FULLNAME
        ' A whitespace-only string such as "  " is also a non-Nothing object. It reaches
        ' SetValueIfNotNull just like real text, because nothing in this method trims it.
        objDFI.SetValueIfNotNull("FULLNAME", objFieldValue)

        objFieldValue = KEYNAME
        objDFI.SetValueIfNotNull("KEYNAME", objFieldValue)

        objFieldValue = FIRSTNAME
        objDFI.SetValueIfNotNull("FIRSTNAME", objFieldValue)

        objFieldValue = LOOKUPID
        objDFI.SetValueIfNotNull("LOOKUPID", objFieldValue)

        objFieldValue = ADDRESSBLOCK
        objDFI.SetValueIfNotNull("ADDRESSBLOCK", objFieldValue)

        objFieldValue = CITY
        objDFI.SetValueIfNotNull("CITY", objFieldValue)

        objFieldValue = STATEID
        ' A set STATEID arrives as a boxed Guid, not a String. Any conversion to text is left to
        ' the DataFormItem.
        objDFI.SetValueIfNotNull("STATEID", objFieldValue)

        objFieldValue = POSTCODE
        objDFI.SetValueIfNotNull("POSTCODE", objFieldValue)

        objFieldValue = COUNTRYID
        objDFI.SetValueIfNotNull("COUNTRYID", objFieldValue)

        objFieldValue = INCLUDEINACTIVE
        objDFI.SetValueIfNotNull("INCLUDEINACTIVE", objFieldValue)

        objFieldValue = INCLUDEDECEASED
        objDFI.SetValueIfNotNull("INCLUDEDECEASED", objFieldValue)

        objFieldValue = ONLYPRIMARYADDRESS
        ' With no caller change, this passes a boxed True because of the field initializer. A
        ' filter that should leave primary-address handling open must set ONLYPRIMARYADDRESS to
        ' Nothing before the call.
        objDFI.SetValueIfNotNull("ONLYPRIMARYADDRESS", objFieldValue)

        objFieldValue = EXACTMATCHONLY
        objDFI.SetValueIfNotNull("EXACTMATCHONLY", objFieldValue)

        objFieldValue = SSN
        ' The SSN text is handed over unchanged and is not trimmed, reformatted or checked for
        ' digits here.
        objDFI.SetValueIfNotNull("SSN", objFieldValue)

        objFieldValue = CHECKNICKNAME
        objDFI.SetValueIfNotNull("CHECKNICKNAME", objFieldValue)

        objFieldValue = CHECKALIASES
        objDFI.SetValueIfNotNull("CHECKALIASES", objFieldValue)

        objFieldValue = CLASSOF
        ' Assigning CLASSOF to the Object slot boxes an Integer when it has a value and gives
        ' Nothing when it does not. For example, 0 becomes a boxed 0, not Nothing.
        objDFI.SetValueIfNotNull("CLASSOF", objFieldValue)

        objFieldValue = PRIMARYBUSINESS
        objDFI.SetValueIfNotNull("PRIMARYBUSINESS", objFieldValue)

        objFieldValue = CHECKMERGEDCONSTITUENTS
        objDFI.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", objFieldValue)

        ' The DateTime is boxed as it stands. Its Kind and time part are not altered here.
        objFieldValue = MINIMUMDATE
        objDFI.SetValueIfNotNull("MINIMUMDATE", objFieldValue)

        objFieldValue = EXCLUDECUSTOMGROUPS
        objDFI.SetValueIfNotNull("EXCLUDECUSTOMGROUPS", objFieldValue)

        objFieldValue = EXCLUDEHOUSEHOLDS
        objDFI.SetValueIfNotNull("EXCLUDEHOUSEHOLDS", objFieldValue)

        objFieldValue = EMAILADDRESS
        objDFI.SetValueIfNotNull("EMAILADDRESS", objFieldValue)

        objFieldValue = INCLUDEINDIVIDUALS
        ' The three include flags are passed one after another as separate keys, and this method
        ' does not check how they relate. For example, True, False, True is passed as three
        ' independent values.
        objDFI.SetValueIfNotNull("INCLUDEINDIVIDUALS", objFieldValue)

        objFieldValue = INCLUDEORGANIZATIONS
        objDFI.SetValueIfNotNull("INCLUDEORGANIZATIONS", objFieldValue)

        objFieldValue = INCLUDEGROUPS
        objDFI.SetValueIfNotNull("INCLUDEGROUPS", objFieldValue)

        objFieldValue = CHECKALTERNATELOOKUPIDS
        objDFI.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", objFieldValue)

        objFieldValue = FUZZYSEARCHONNAME
        objDFI.SetValueIfNotNull("FUZZYSEARCHONNAME", objFieldValue)

        objFieldValue = INCLUDENONCONSTITUENTRECORDS
        ' With its False default, this key gets a boxed Boolean from a fresh instance. Only
        ' assigning Nothing makes the slot Nothing here.
        objDFI.SetValueIfNotNull("INCLUDENONCONSTITUENTRECORDS", objFieldValue)

        objFieldValue = PHONENUMBER
        objDFI.SetValueIfNotNull("PHONENUMBER", objFieldValue)

        objFieldValue = PROSPECTMANAGERID
        objDFI.SetValueIfNotNull("PROSPECTMANAGERID", objFieldValue)

        objFieldValue = MIDDLENAME
        objDFI.SetValueIfNotNull("MIDDLENAME", objFieldValue)

        objFieldValue = SUFFIXCODEID
        ' SUFFIXCODEID is passed as whatever String it holds, so an empty string and a Guid-shaped
        ' string are both just text at this point.
        objDFI.SetValueIfNotNull("SUFFIXCODEID", objFieldValue)

        objFieldValue = CONSTITUENCY
        objDFI.SetValueIfNotNull("CONSTITUENCY", objFieldValue)

        objFieldValue = SOURCECODE
        ' This is the last field copied. A property added to the class sends nothing unless a
        ' matching assign-and-SetValueIfNotNull pair is added with its own literal key.
        objDFI.SetValueIfNotNull("SOURCECODE", objFieldValue)

        ' An item without values is turned into Nothing, so the request gets no filter rather than
        ' an empty one.
        If objDFI.Values Is Nothing OrElse objDFI.Values.Count = 0 Then
            ' Whether a call reaches this return depends on what SetValueIfNotNull stored. With
            ' the six non-Nothing defaults of a fresh instance in play, an empty result needs
            ' those fields cleared to Nothing or needs SetValueIfNotNull to skip them. Both a
            ' Nothing Values collection and one with Count 0 lead here, and OrElse keeps Count
            ' from being read on Nothing.
            Return Nothing
        End If

        ' The item is returned straight to the caller and is not kept in a field. Each caller gets
        ' its own filter object from its own call.
        Return objDFI
    End Function

End Class

End Namespace
