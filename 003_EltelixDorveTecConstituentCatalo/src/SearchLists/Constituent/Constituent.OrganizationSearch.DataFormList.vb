' Holds the filter values for an organization search and turns them into a DataFormItem keyed by
' field name. A caller creates an instance, changes the properties whose starting values it does
' not want, and code in the same assembly then calls BuildDataFormItemForFilter. That method reads
' every property in a fixed order and returns Nothing when the item ends up with no values. Each
' property only stores to and reads from its private backing field, so the class has no validation
' or cross-field checks.
Imports Microsoft.VisualBasic
Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace SearchLists.Constituent
''' <summary>
''' Marked Serializable, so when an instance is serialized its state is carried by the private
''' fields, not the properties; field names and types are part of that serialized shape.
''' </summary>
<Serializable(),GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationSearchFilterData
    ''' <summary>
    ''' Starts at 2 rather than Nothing, so every filter this class builds passes 2 under the
    ''' CONSTITUENTTYPE key unless a caller replaces or clears it. Setting the property to Nothing
    ''' makes it box to Nothing in BuildDataFormItemForFilter.
    ''' </summary>
    Private _CONSTITUENTTYPE As System.Nullable(Of Integer) = 2
    Private _KEYNAME As System.String
    Private _FIRSTNAME As System.String
    Private _LOOKUPID As System.String
    Private _ADDRESSBLOCK As System.String
    Private _CITY As System.String
    Private _STATEID As System.Nullable(Of Guid)
    Private _POSTCODE As System.String
    Private _COUNTRYID As System.Nullable(Of Guid)
    Private _INCLUDEINACTIVE As System.Nullable(Of Boolean)
    Private _INCLUDEDECEASED As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Defaults to True. It is one of six fields given a starting value by an initializer; every
    ''' other field begins as Nothing.
    ''' </summary>
    Private _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean) = True
    Private _EXACTMATCHONLY As System.Nullable(Of Boolean)
    Private _ONLYPROSPECTS As System.Nullable(Of Boolean)
    Private _ONLYFUNDRAISERS As System.Nullable(Of Boolean)
    Private _ONLYSTAFF As System.Nullable(Of Boolean)
    Private _ONLYBOARDMEMBERS As System.Nullable(Of Boolean)
    Private _ONLYVOLUNTEERS As System.Nullable(Of Boolean)
    Private _ONLYMATCHINGGIFTORGANIZATIONS As System.Nullable(Of Boolean)
    Private _SSN As System.String
    Private _CHECKNICKNAME As System.Nullable(Of Boolean)
    Private _CHECKALIASES As System.Nullable(Of Boolean)
    Private _CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
    Private _MINIMUMDATE As System.Nullable(Of DateTime)
    ''' <summary>
    ''' These three start with explicit values: two False and one True. False is still a value, so
    ''' it boxes to a Boolean object and is passed on like any other set value rather than being
    ''' treated as unset.
    ''' </summary>
    Private _INCLUDEINDIVIDUALS As System.Nullable(Of Boolean) = False
    Private _INCLUDEORGANIZATIONS As System.Nullable(Of Boolean) = True
    Private _INCLUDEGROUPS As System.Nullable(Of Boolean) = False
    Private _CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
    Private _FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
    Private _PARENTORGNAME As System.String
    Private _PARENTLOOKUPID As System.String
    Private _INDUSTRYCODEID As System.Nullable(Of Guid)
    Private _ONLYPARENTORGS As System.Nullable(Of Boolean)
    Private _ONLYPRIMARYORGS As System.Nullable(Of Boolean)
    Private _EMAILADDRESS As System.String
    Private _WEBADDRESS As System.String
    ''' <summary>
    ''' Also initialized to False, which is not the same as leaving it Nothing. To clear it, a
    ''' caller must assign Nothing, not False.
    ''' </summary>
    Private _INCLUDENONCONSTITUENTRECORDS As System.Nullable(Of Boolean) = False
    Private _PHONENUMBER As System.String
    Private _PROSPECTMANAGERID As System.Nullable(Of Guid)

    ''' <summary>
    ''' The body does nothing. The defaults come from the field initializers, which VB runs before
    ''' the constructor body, so a new instance already has six non-null filter values.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Every property stores to and reads from its backing field with no validation, trimming or
    ''' cross-field checks, so whatever a caller stores is exactly what BuildDataFormItemForFilter
    ''' reads.
    ''' </summary>
    Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)
        Get
            Return Me._CONSTITUENTTYPE
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._CONSTITUENTTYPE = value
        End Set
    End Property
    Public Property KEYNAME() As System.String
        Get
            Return Me._KEYNAME
        End Get
        Set(ByVal value As System.String)
            Me._KEYNAME = value
        End Set
    End Property
    Public Property FIRSTNAME() As System.String
        Get
            Return Me._FIRSTNAME
        End Get
        Set(ByVal value As System.String)
            Me._FIRSTNAME = value
        End Set
    End Property
    Public Property LOOKUPID() As System.String
        Get
            Return Me._LOOKUPID
        End Get
        Set(ByVal value As System.String)
            Me._LOOKUPID = value
        End Set
    End Property
    Public Property ADDRESSBLOCK() As System.String
        Get
            Return Me._ADDRESSBLOCK
        End Get
        Set(ByVal value As System.String)
            Me._ADDRESSBLOCK = value
        End Set
    End Property
    Public Property CITY() As System.String
        Get
            Return Me._CITY
        End Get
        Set(ByVal value As System.String)
            Me._CITY = value
        End Set
    End Property
    Public Property STATEID() As System.Nullable(Of Guid)
        Get
            Return Me._STATEID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me._STATEID = value
        End Set
    End Property
    Public Property POSTCODE() As System.String
        Get
            Return Me._POSTCODE
        End Get
        Set(ByVal value As System.String)
            Me._POSTCODE = value
        End Set
    End Property
    Public Property COUNTRYID() As System.Nullable(Of Guid)
        Get
            Return Me._COUNTRYID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me._COUNTRYID = value
        End Set
    End Property
    Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEINACTIVE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEINACTIVE = value
        End Set
    End Property
    Public Property INCLUDEDECEASED() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEDECEASED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEDECEASED = value
        End Set
    End Property
    Public Property ONLYPRIMARYADDRESS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYPRIMARYADDRESS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYPRIMARYADDRESS = value
        End Set
    End Property
    Public Property EXACTMATCHONLY() As System.Nullable(Of Boolean)
        Get
            Return Me._EXACTMATCHONLY
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._EXACTMATCHONLY = value
        End Set
    End Property
    Public Property ONLYPROSPECTS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYPROSPECTS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYPROSPECTS = value
        End Set
    End Property
    Public Property ONLYFUNDRAISERS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYFUNDRAISERS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYFUNDRAISERS = value
        End Set
    End Property
    Public Property ONLYSTAFF() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYSTAFF
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYSTAFF = value
        End Set
    End Property
    Public Property ONLYBOARDMEMBERS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYBOARDMEMBERS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYBOARDMEMBERS = value
        End Set
    End Property
    Public Property ONLYVOLUNTEERS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYVOLUNTEERS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYVOLUNTEERS = value
        End Set
    End Property
    Public Property ONLYMATCHINGGIFTORGANIZATIONS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYMATCHINGGIFTORGANIZATIONS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYMATCHINGGIFTORGANIZATIONS = value
        End Set
    End Property
    Public Property SSN() As System.String
        Get
            Return Me._SSN
        End Get
        Set(ByVal value As System.String)
            Me._SSN = value
        End Set
    End Property
    Public Property CHECKNICKNAME() As System.Nullable(Of Boolean)
        Get
            Return Me._CHECKNICKNAME
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._CHECKNICKNAME = value
        End Set
    End Property
    Public Property CHECKALIASES() As System.Nullable(Of Boolean)
        Get
            Return Me._CHECKALIASES
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._CHECKALIASES = value
        End Set
    End Property
    Public Property CHECKMERGEDCONSTITUENTS() As System.Nullable(Of Boolean)
        Get
            Return Me._CHECKMERGEDCONSTITUENTS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._CHECKMERGEDCONSTITUENTS = value
        End Set
    End Property
    Public Property MINIMUMDATE() As System.Nullable(Of DateTime)
        Get
            Return Me._MINIMUMDATE
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            Me._MINIMUMDATE = value
        End Set
    End Property
    Public Property INCLUDEINDIVIDUALS() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEINDIVIDUALS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEINDIVIDUALS = value
        End Set
    End Property
    Public Property INCLUDEORGANIZATIONS() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEORGANIZATIONS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEORGANIZATIONS = value
        End Set
    End Property
    Public Property INCLUDEGROUPS() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEGROUPS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEGROUPS = value
        End Set
    End Property
    Public Property CHECKALTERNATELOOKUPIDS() As System.Nullable(Of Boolean)
        Get
            Return Me._CHECKALTERNATELOOKUPIDS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._CHECKALTERNATELOOKUPIDS = value
        End Set
    End Property
    Public Property FUZZYSEARCHONNAME() As System.Nullable(Of Boolean)
        Get
            Return Me._FUZZYSEARCHONNAME
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._FUZZYSEARCHONNAME = value
        End Set
    End Property
    Public Property PARENTORGNAME() As System.String
        Get
            Return Me._PARENTORGNAME
        End Get
        Set(ByVal value As System.String)
            Me._PARENTORGNAME = value
        End Set
    End Property
    Public Property PARENTLOOKUPID() As System.String
        Get
            Return Me._PARENTLOOKUPID
        End Get
        Set(ByVal value As System.String)
            Me._PARENTLOOKUPID = value
        End Set
    End Property
    Public Property INDUSTRYCODEID() As System.Nullable(Of Guid)
        Get
            Return Me._INDUSTRYCODEID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me._INDUSTRYCODEID = value
        End Set
    End Property
    Public Property ONLYPARENTORGS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYPARENTORGS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYPARENTORGS = value
        End Set
    End Property
    Public Property ONLYPRIMARYORGS() As System.Nullable(Of Boolean)
        Get
            Return Me._ONLYPRIMARYORGS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ONLYPRIMARYORGS = value
        End Set
    End Property
    Public Property EMAILADDRESS() As System.String
        Get
            Return Me._EMAILADDRESS
        End Get
        Set(ByVal value As System.String)
            Me._EMAILADDRESS = value
        End Set
    End Property
    Public Property WEBADDRESS() As System.String
        Get
            Return Me._WEBADDRESS
        End Get
        Set(ByVal value As System.String)
            Me._WEBADDRESS = value
        End Set
    End Property
    Public Property INCLUDENONCONSTITUENTRECORDS() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDENONCONSTITUENTRECORDS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDENONCONSTITUENTRECORDS = value
        End Set
    End Property
    Public Property PHONENUMBER() As System.String
        Get
            Return Me._PHONENUMBER
        End Get
        Set(ByVal value As System.String)
            Me._PHONENUMBER = value
        End Set
    End Property
    Public Property PROSPECTMANAGERID() As System.Nullable(Of Guid)
        Get
            Return Me._PROSPECTMANAGERID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me._PROSPECTMANAGERID = value
        End Set
    End Property

    ''' <summary>
    ''' Passes all 39 properties, in declaration order, to SetValueIfNotNull, each under a string
    ''' key spelled like the property. Being Friend, it can be called only inside this assembly, in
    ''' the way RecordSearch.GetIDs calls its own filter's builder. The keys are literals, so
    ''' renaming a property leaves its key unchanged. A new property is never sent unless a matching
    ''' pair of lines is added here.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim item As New DataFormItem
        ' One Object slot is reused for every property, so each assignment boxes the property
        ' value. A Nullable with no value becomes Nothing, a Nullable with a value becomes the
        ' plain value, and strings pass as they are.
        Dim value As Object
        ' Example: on a fresh instance CONSTITUENTTYPE holds 2, so value becomes a boxed Integer
        ' 2. After CONSTITUENTTYPE = Nothing, value becomes Nothing instead.
        value = CONSTITUENTTYPE
        item.SetValueIfNotNull("CONSTITUENTTYPE", value)
        ' KEYNAME has no initializer, so on a fresh instance value is Nothing here.
        value = KEYNAME
        item.SetValueIfNotNull("KEYNAME", value)
        value = FIRSTNAME
        item.SetValueIfNotNull("FIRSTNAME", value)
        value = LOOKUPID
        item.SetValueIfNotNull("LOOKUPID", value)
        value = ADDRESSBLOCK
        item.SetValueIfNotNull("ADDRESSBLOCK", value)
        value = CITY
        item.SetValueIfNotNull("CITY", value)
        value = STATEID
        item.SetValueIfNotNull("STATEID", value)
        value = POSTCODE
        item.SetValueIfNotNull("POSTCODE", value)
        value = COUNTRYID
        item.SetValueIfNotNull("COUNTRYID", value)
        value = INCLUDEINACTIVE
        item.SetValueIfNotNull("INCLUDEINACTIVE", value)
        value = INCLUDEDECEASED
        item.SetValueIfNotNull("INCLUDEDECEASED", value)
        ' ONLYPRIMARYADDRESS boxes to True on a fresh instance because of its initializer.
        value = ONLYPRIMARYADDRESS
        item.SetValueIfNotNull("ONLYPRIMARYADDRESS", value)
        value = EXACTMATCHONLY
        item.SetValueIfNotNull("EXACTMATCHONLY", value)
        value = ONLYPROSPECTS
        item.SetValueIfNotNull("ONLYPROSPECTS", value)
        value = ONLYFUNDRAISERS
        item.SetValueIfNotNull("ONLYFUNDRAISERS", value)
        value = ONLYSTAFF
        item.SetValueIfNotNull("ONLYSTAFF", value)
        value = ONLYBOARDMEMBERS
        item.SetValueIfNotNull("ONLYBOARDMEMBERS", value)
        value = ONLYVOLUNTEERS
        item.SetValueIfNotNull("ONLYVOLUNTEERS", value)
        value = ONLYMATCHINGGIFTORGANIZATIONS
        item.SetValueIfNotNull("ONLYMATCHINGGIFTORGANIZATIONS", value)
        value = SSN
        item.SetValueIfNotNull("SSN", value)
        value = CHECKNICKNAME
        item.SetValueIfNotNull("CHECKNICKNAME", value)
        value = CHECKALIASES
        item.SetValueIfNotNull("CHECKALIASES", value)
        value = CHECKMERGEDCONSTITUENTS
        item.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", value)
        value = MINIMUMDATE
        item.SetValueIfNotNull("MINIMUMDATE", value)
        ' On a fresh instance INCLUDEINDIVIDUALS, INCLUDEORGANIZATIONS and INCLUDEGROUPS box to
        ' False, True and False, and all three are non-null.
        value = INCLUDEINDIVIDUALS
        item.SetValueIfNotNull("INCLUDEINDIVIDUALS", value)
        value = INCLUDEORGANIZATIONS
        item.SetValueIfNotNull("INCLUDEORGANIZATIONS", value)
        value = INCLUDEGROUPS
        item.SetValueIfNotNull("INCLUDEGROUPS", value)
        value = CHECKALTERNATELOOKUPIDS
        item.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", value)
        value = FUZZYSEARCHONNAME
        item.SetValueIfNotNull("FUZZYSEARCHONNAME", value)
        value = PARENTORGNAME
        item.SetValueIfNotNull("PARENTORGNAME", value)
        value = PARENTLOOKUPID
        item.SetValueIfNotNull("PARENTLOOKUPID", value)
        value = INDUSTRYCODEID
        item.SetValueIfNotNull("INDUSTRYCODEID", value)
        value = ONLYPARENTORGS
        item.SetValueIfNotNull("ONLYPARENTORGS", value)
        value = ONLYPRIMARYORGS
        item.SetValueIfNotNull("ONLYPRIMARYORGS", value)
        value = EMAILADDRESS
        item.SetValueIfNotNull("EMAILADDRESS", value)
        value = WEBADDRESS
        item.SetValueIfNotNull("WEBADDRESS", value)
        value = INCLUDENONCONSTITUENTRECORDS
        item.SetValueIfNotNull("INCLUDENONCONSTITUENTRECORDS", value)
        value = PHONENUMBER
        item.SetValueIfNotNull("PHONENUMBER", value)
        ' PROSPECTMANAGERID is a Nullable(Of Guid), so an unset value boxes to Nothing and a set
        ' one boxes to the Guid value.
        value = PROSPECTMANAGERID
        item.SetValueIfNotNull("PROSPECTMANAGERID", value)
        ' Both checks are needed, because OrElse keeps Count from being read when Values is
        ' Nothing. An item with no recorded values is turned into Nothing, so the result can be
        ' assigned straight to a request's Filter without sending an empty item.
        If item.Values Is Nothing OrElse item.Values.Count = 0 Then
            ' Callers get Nothing here, not an empty item, so code using the result has to check
            ' for Nothing before touching Values.
            Return Nothing
        Else
            Return item
        End If
    End Function
End Class
End Namespace
