' Holds the criteria for the general constituent search and converts them into the DataFormItem
' that ConstituentSearch.GetIDs places on request.Filter before calling GetSearchResultIDs.
' Callers fill in any of the properties and pass the object to GetIDs, which calls
' BuildDataFormItemForFilter. That method hands every property to SetValueIfNotNull in declaration
' order, under a field name equal to the property's name, and returns Nothing when the item ends
' up with no values. Six properties start with non-null defaults, so even a new instance supplies
' those six values, and a caller must set one to Nothing to leave it out. No code here checks
' combinations of values against each other.
Namespace SearchLists.Constituent

#If CONFIG = "Debug" Then
<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Partial Class ConstituentSearchFilterData : End Class
#End If
''' <summary>
''' Sealed and serializable. Each property is a plain get and set over a private field with no
''' validation, so whatever a caller assigns is passed to SetValueIfNotNull unchanged.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class ConstituentSearchFilterData

    ''' <summary>
    ''' The constituent type value.
    ''' </summary>
    ''' <remarks>This is an int.</remarks>
    Public Property [CONSTITUENTTYPE]() As System.Nullable(Of Integer)
        Get
            Return _CONSTITUENTTYPE
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _CONSTITUENTTYPE = value
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 rather than Nothing, so CONSTITUENTTYPE is handed on even when the caller never
    ''' touches it. For example, a new instance with only FULLNAME set still passes CONSTITUENTTYPE
    ''' = 0 alongside FULLNAME.
    ''' </summary>
    Private _CONSTITUENTTYPE As System.Nullable(Of Integer) = CType(0, Integer)
    ''' <summary>
    ''' The fullname value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [FULLNAME]() As String
        Get
            Return _FULLNAME
        End Get
        Set(ByVal value As String)
            _FULLNAME = value
        End Set
    End Property
    ''' <summary>
    ''' String properties use Nothing as unset. When a Nothing string is placed in the Object
    ''' variable in BuildDataFormItemForFilter, it stays a null reference, just like an unset
    ''' Nullable.
    ''' </summary>
    Private _FULLNAME As String
    ''' <summary>
    ''' The keyname value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [KEYNAME]() As String
        Get
            Return _KEYNAME
        End Get
        Set(ByVal value As String)
            _KEYNAME = value
        End Set
    End Property
    Private _KEYNAME As String
    ''' <summary>
    ''' The firstname value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [FIRSTNAME]() As String
        Get
            Return _FIRSTNAME
        End Get
        Set(ByVal value As String)
            _FIRSTNAME = value
        End Set
    End Property
    Private _FIRSTNAME As String
    ''' <summary>
    ''' The lookupid value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [LOOKUPID]() As String
        Get
            Return _LOOKUPID
        End Get
        Set(ByVal value As String)
            _LOOKUPID = value
        End Set
    End Property
    Private _LOOKUPID As String
    ''' <summary>
    ''' The addressblock value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [ADDRESSBLOCK]() As String
        Get
            Return _ADDRESSBLOCK
        End Get
        Set(ByVal value As String)
            _ADDRESSBLOCK = value
        End Set
    End Property
    Private _ADDRESSBLOCK As String
    ''' <summary>
    ''' The city value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [CITY]() As String
        Get
            Return _CITY
        End Get
        Set(ByVal value As String)
            _CITY = value
        End Set
    End Property
    Private _CITY As String
    ''' <summary>
    ''' The state value.
    ''' </summary>
    ''' <remarks>This is a uniqueidentifier.</remarks>
    Public Property [STATEID]() As System.Nullable(Of System.Guid)
        Get
            Return _STATEID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _STATEID = value
        End Set
    End Property
    ''' <summary>
    ''' Nullable(Of Guid) lets a missing state stay distinct from every Guid value. COUNTRYID,
    ''' PROSPECTMANAGERID and CONSTITUENCY use the same type for the same reason.
    ''' </summary>
    Private _STATEID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' The postcode value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [POSTCODE]() As String
        Get
            Return _POSTCODE
        End Get
        Set(ByVal value As String)
            _POSTCODE = value
        End Set
    End Property
    Private _POSTCODE As String
    ''' <summary>
    ''' The country value.
    ''' </summary>
    ''' <remarks>This is a uniqueidentifier.</remarks>
    Public Property [COUNTRYID]() As System.Nullable(Of System.Guid)
        Get
            Return _COUNTRYID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _COUNTRYID = value
        End Set
    End Property
    Private _COUNTRYID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' The includeinactive value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [INCLUDEINACTIVE]() As System.Nullable(Of Boolean)
        Get
            Return _INCLUDEINACTIVE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _INCLUDEINACTIVE = value
        End Set
    End Property
    Private _INCLUDEINACTIVE As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The includedeceased value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [INCLUDEDECEASED]() As System.Nullable(Of Boolean)
        Get
            Return _INCLUDEDECEASED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _INCLUDEDECEASED = value
        End Set
    End Property
    ''' <summary>
    ''' INCLUDEINACTIVE and INCLUDEDECEASED have no default, unlike the include flags further down.
    ''' They are Nothing on a new instance, and each can hold one of three states: Nothing, True or
    ''' False.
    ''' </summary>
    Private _INCLUDEDECEASED As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The onlyprimaryaddress value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [ONLYPRIMARYADDRESS]() As System.Nullable(Of Boolean)
        Get
            Return _ONLYPRIMARYADDRESS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ONLYPRIMARYADDRESS = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to True, so a new instance passes ONLYPRIMARYADDRESS = True. To omit it, a caller
    ''' must set it to Nothing; setting it to False passes an explicit False instead.
    ''' </summary>
    Private _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean) = CType(True, Boolean)
    ''' <summary>
    ''' The exactmatchonly value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [EXACTMATCHONLY]() As System.Nullable(Of Boolean)
        Get
            Return _EXACTMATCHONLY
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _EXACTMATCHONLY = value
        End Set
    End Property
    Private _EXACTMATCHONLY As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The ssn value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [SSN]() As String
        Get
            Return _SSN
        End Get
        Set(ByVal value As String)
            _SSN = value
        End Set
    End Property
    Private _SSN As String
    ''' <summary>
    ''' The checknickname value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [CHECKNICKNAME]() As System.Nullable(Of Boolean)
        Get
            Return _CHECKNICKNAME
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _CHECKNICKNAME = value
        End Set
    End Property
    ''' <summary>
    ''' CHECKNICKNAME, CHECKALIASES, CHECKMERGEDCONSTITUENTS, the two EXCLUDE flags,
    ''' CHECKALTERNATELOOKUPIDS and FUZZYSEARCHONNAME all start as Nothing, so each one reaches the
    ''' filter only after a caller sets it.
    ''' </summary>
    Private _CHECKNICKNAME As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The checkaliases value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [CHECKALIASES]() As System.Nullable(Of Boolean)
        Get
            Return _CHECKALIASES
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _CHECKALIASES = value
        End Set
    End Property
    Private _CHECKALIASES As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The classof value.
    ''' </summary>
    ''' <remarks>This is an int.</remarks>
    Public Property [CLASSOF]() As System.Nullable(Of Integer)
        Get
            Return _CLASSOF
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _CLASSOF = value
        End Set
    End Property
    ''' <summary>
    ''' CLASSOF is an Integer. Nothing leaves it unset, while 0 is a real value that gets passed on.
    ''' </summary>
    Private _CLASSOF As System.Nullable(Of Integer)
    ''' <summary>
    ''' The primarybusiness value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [PRIMARYBUSINESS]() As String
        Get
            Return _PRIMARYBUSINESS
        End Get
        Set(ByVal value As String)
            _PRIMARYBUSINESS = value
        End Set
    End Property
    Private _PRIMARYBUSINESS As String
    ''' <summary>
    ''' The checkmergedconstituents value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [CHECKMERGEDCONSTITUENTS]() As System.Nullable(Of Boolean)
        Get
            Return _CHECKMERGEDCONSTITUENTS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _CHECKMERGEDCONSTITUENTS = value
        End Set
    End Property
    Private _CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The minimumdate value.
    ''' </summary>
    ''' <remarks>This is a datetime.</remarks>
    Public Property [MINIMUMDATE]() As System.Nullable(Of Date)
        Get
            Return _MINIMUMDATE
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            _MINIMUMDATE = value
        End Set
    End Property
    ''' <summary>
    ''' Nullable(Of Date) keeps "no date given" apart from Date's default value. A non-nullable Date
    ''' field would carry that default value into the filter.
    ''' </summary>
    Private _MINIMUMDATE As System.Nullable(Of Date)
    ''' <summary>
    ''' The excludecustomgroups value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [EXCLUDECUSTOMGROUPS]() As System.Nullable(Of Boolean)
        Get
            Return _EXCLUDECUSTOMGROUPS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _EXCLUDECUSTOMGROUPS = value
        End Set
    End Property
    Private _EXCLUDECUSTOMGROUPS As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The excludehouseholds value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [EXCLUDEHOUSEHOLDS]() As System.Nullable(Of Boolean)
        Get
            Return _EXCLUDEHOUSEHOLDS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _EXCLUDEHOUSEHOLDS = value
        End Set
    End Property
    Private _EXCLUDEHOUSEHOLDS As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The emailaddress value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [EMAILADDRESS]() As String
        Get
            Return _EMAILADDRESS
        End Get
        Set(ByVal value As String)
            _EMAILADDRESS = value
        End Set
    End Property
    Private _EMAILADDRESS As String
    ''' <summary>
    ''' The includeindividuals value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [INCLUDEINDIVIDUALS]() As System.Nullable(Of Boolean)
        Get
            Return _INCLUDEINDIVIDUALS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _INCLUDEINDIVIDUALS = value
        End Set
    End Property
    ''' <summary>
    ''' INCLUDEINDIVIDUALS, INCLUDEORGANIZATIONS and INCLUDEGROUPS all default to True, so a new
    ''' instance passes all three as True. Turning one kind off means setting it to False; setting
    ''' it to Nothing hands SetValueIfNotNull a null reference instead.
    ''' </summary>
    Private _INCLUDEINDIVIDUALS As System.Nullable(Of Boolean) = CType(True, Boolean)
    ''' <summary>
    ''' The includeorganizations value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [INCLUDEORGANIZATIONS]() As System.Nullable(Of Boolean)
        Get
            Return _INCLUDEORGANIZATIONS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _INCLUDEORGANIZATIONS = value
        End Set
    End Property
    ''' <summary>
    ''' Same True default as INCLUDEINDIVIDUALS.
    ''' </summary>
    Private _INCLUDEORGANIZATIONS As System.Nullable(Of Boolean) = CType(True, Boolean)
    ''' <summary>
    ''' The includegroups value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [INCLUDEGROUPS]() As System.Nullable(Of Boolean)
        Get
            Return _INCLUDEGROUPS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _INCLUDEGROUPS = value
        End Set
    End Property
    Private _INCLUDEGROUPS As System.Nullable(Of Boolean) = CType(True, Boolean)
    ''' <summary>
    ''' The checkalternatelookupids value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [CHECKALTERNATELOOKUPIDS]() As System.Nullable(Of Boolean)
        Get
            Return _CHECKALTERNATELOOKUPIDS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _CHECKALTERNATELOOKUPIDS = value
        End Set
    End Property
    Private _CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The fuzzysearchonname value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [FUZZYSEARCHONNAME]() As System.Nullable(Of Boolean)
        Get
            Return _FUZZYSEARCHONNAME
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _FUZZYSEARCHONNAME = value
        End Set
    End Property
    Private _FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The includenonconstituentrecords value.
    ''' </summary>
    ''' <remarks>This is a bit.</remarks>
    Public Property [INCLUDENONCONSTITUENTRECORDS]() As System.Nullable(Of Boolean)
        Get
            Return _INCLUDENONCONSTITUENTRECORDS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _INCLUDENONCONSTITUENTRECORDS = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False rather than Nothing, so even a new instance passes an explicit False here.
    ''' This is the sixth and last property with a non-null starting value.
    ''' </summary>
    Private _INCLUDENONCONSTITUENTRECORDS As System.Nullable(Of Boolean) = CType(False, Boolean)
    ''' <summary>
    ''' The phone number value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [PHONENUMBER]() As String
        Get
            Return _PHONENUMBER
        End Get
        Set(ByVal value As String)
            _PHONENUMBER = value
        End Set
    End Property
    ''' <summary>
    ''' The phone number is stored and passed exactly as the caller gives it; no code here strips or
    ''' normalizes its formatting.
    ''' </summary>
    Private _PHONENUMBER As String
    ''' <summary>
    ''' The prospectmanagerid value.
    ''' </summary>
    ''' <remarks>This is a uniqueidentifier.</remarks>
    Public Property [PROSPECTMANAGERID]() As System.Nullable(Of System.Guid)
        Get
            Return _PROSPECTMANAGERID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _PROSPECTMANAGERID = value
        End Set
    End Property
    Private _PROSPECTMANAGERID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' The middlename value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [MIDDLENAME]() As String
        Get
            Return _MIDDLENAME
        End Get
        Set(ByVal value As String)
            _MIDDLENAME = value
        End Set
    End Property
    Private _MIDDLENAME As String
    ''' <summary>
    ''' The suffix value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [SUFFIXCODEID]() As String
        Get
            Return _SUFFIXCODEID
        End Get
        Set(ByVal value As String)
            _SUFFIXCODEID = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the Guid-typed ID properties, SUFFIXCODEID is a String, so it is passed as text and
    ''' Nothing is its unset value.
    ''' </summary>
    Private _SUFFIXCODEID As String
    ''' <summary>
    ''' The constituency value.
    ''' </summary>
    ''' <remarks>This is a uniqueidentifier.</remarks>
    Public Property [CONSTITUENCY]() As System.Nullable(Of System.Guid)
        Get
            Return _CONSTITUENCY
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _CONSTITUENCY = value
        End Set
    End Property
    Private _CONSTITUENCY As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' The sourcecode value.
    ''' </summary>
    ''' <remarks>This is a string.</remarks>
    Public Property [SOURCECODE]() As String
        Get
            Return _SOURCECODE
        End Get
        Set(ByVal value As String)
            _SOURCECODE = value
        End Set
    End Property
    ''' <summary>
    ''' SOURCECODE is the last property and the last value passed in BuildDataFormItemForFilter. A
    ''' new property needs both a backing field here and a matching SetValueIfNotNull call there;
    ''' without the call, its value never reaches the item.
    ''' </summary>
    Private _SOURCECODE As String

    ''' <summary>
    ''' Being Friend, only this assembly builds the item, as ConstituentSearch.GetIDs does. Each
    ''' call creates a fresh DataFormItem from the current property values, so calling it again
    ''' after changing properties produces a new item and leaves earlier ones unchanged.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim filterItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' One Object variable is reused for every property, and each assignment boxes the
        ' property. A Nullable with no value boxes to Nothing, so SetValueIfNotNull receives a
        ' null reference for every unset Guid, Boolean, Integer or Date property, just as it does
        ' for a Nothing string.
        Dim value As Object = Nothing
        ' The name string matches the property name exactly. Renaming a property without changing
        ' its string leaves the field name in the item unchanged, while editing the string changes
        ' that field name even though the property stays the same.
        value = Me.[CONSTITUENTTYPE]
        filterItem.SetValueIfNotNull("CONSTITUENTTYPE", value)
        value = Me.[FULLNAME]
        filterItem.SetValueIfNotNull("FULLNAME", value)
        value = Me.[KEYNAME]
        filterItem.SetValueIfNotNull("KEYNAME", value)
        value = Me.[FIRSTNAME]
        filterItem.SetValueIfNotNull("FIRSTNAME", value)
        value = Me.[LOOKUPID]
        filterItem.SetValueIfNotNull("LOOKUPID", value)
        value = Me.[ADDRESSBLOCK]
        filterItem.SetValueIfNotNull("ADDRESSBLOCK", value)
        value = Me.[CITY]
        filterItem.SetValueIfNotNull("CITY", value)
        value = Me.[STATEID]
        filterItem.SetValueIfNotNull("STATEID", value)
        value = Me.[POSTCODE]
        filterItem.SetValueIfNotNull("POSTCODE", value)
        value = Me.[COUNTRYID]
        filterItem.SetValueIfNotNull("COUNTRYID", value)
        value = Me.[INCLUDEINACTIVE]
        filterItem.SetValueIfNotNull("INCLUDEINACTIVE", value)
        value = Me.[INCLUDEDECEASED]
        filterItem.SetValueIfNotNull("INCLUDEDECEASED", value)
        value = Me.[ONLYPRIMARYADDRESS]
        filterItem.SetValueIfNotNull("ONLYPRIMARYADDRESS", value)
        value = Me.[EXACTMATCHONLY]
        filterItem.SetValueIfNotNull("EXACTMATCHONLY", value)
        value = Me.[SSN]
        filterItem.SetValueIfNotNull("SSN", value)
        value = Me.[CHECKNICKNAME]
        filterItem.SetValueIfNotNull("CHECKNICKNAME", value)
        value = Me.[CHECKALIASES]
        filterItem.SetValueIfNotNull("CHECKALIASES", value)
        value = Me.[CLASSOF]
        filterItem.SetValueIfNotNull("CLASSOF", value)
        value = Me.[PRIMARYBUSINESS]
        filterItem.SetValueIfNotNull("PRIMARYBUSINESS", value)
        value = Me.[CHECKMERGEDCONSTITUENTS]
        filterItem.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", value)
        ' A set MINIMUMDATE arrives as a boxed Date value, and an unset one arrives as Nothing.
        value = Me.[MINIMUMDATE]
        filterItem.SetValueIfNotNull("MINIMUMDATE", value)
        value = Me.[EXCLUDECUSTOMGROUPS]
        filterItem.SetValueIfNotNull("EXCLUDECUSTOMGROUPS", value)
        value = Me.[EXCLUDEHOUSEHOLDS]
        filterItem.SetValueIfNotNull("EXCLUDEHOUSEHOLDS", value)
        value = Me.[EMAILADDRESS]
        filterItem.SetValueIfNotNull("EMAILADDRESS", value)
        ' On a default instance, these three include flags reach SetValueIfNotNull as boxed True
        ' values.
        value = Me.[INCLUDEINDIVIDUALS]
        filterItem.SetValueIfNotNull("INCLUDEINDIVIDUALS", value)
        value = Me.[INCLUDEORGANIZATIONS]
        filterItem.SetValueIfNotNull("INCLUDEORGANIZATIONS", value)
        value = Me.[INCLUDEGROUPS]
        filterItem.SetValueIfNotNull("INCLUDEGROUPS", value)
        value = Me.[CHECKALTERNATELOOKUPIDS]
        filterItem.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", value)
        value = Me.[FUZZYSEARCHONNAME]
        filterItem.SetValueIfNotNull("FUZZYSEARCHONNAME", value)
        ' On a default instance, this value arrives as a boxed False, not as Nothing.
        value = Me.[INCLUDENONCONSTITUENTRECORDS]
        filterItem.SetValueIfNotNull("INCLUDENONCONSTITUENTRECORDS", value)
        value = Me.[PHONENUMBER]
        filterItem.SetValueIfNotNull("PHONENUMBER", value)
        value = Me.[PROSPECTMANAGERID]
        filterItem.SetValueIfNotNull("PROSPECTMANAGERID", value)
        value = Me.[MIDDLENAME]
        filterItem.SetValueIfNotNull("MIDDLENAME", value)
        value = Me.[SUFFIXCODEID]
        filterItem.SetValueIfNotNull("SUFFIXCODEID", value)
        value = Me.[CONSTITUENCY]
        filterItem.SetValueIfNotNull("CONSTITUENCY", value)
        value = Me.[SOURCECODE]
        filterItem.SetValueIfNotNull("SOURCECODE", value)
        ' A Values collection that is Nothing and one with a Count of 0 both count as no criteria,
        ' so the method returns Nothing rather than an empty item. GetIDs then assigns that
        ' Nothing to request.Filter.
        If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then
            Return Nothing
        Else
            Return filterItem
        End If
    End Function
End Class

End Namespace
