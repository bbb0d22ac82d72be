' Holds the criteria for a staff constituent search and turns them into a DataFormItem filter.
' Callers set the properties. BuildDataFormItemForFilter then reads every property in declaration
' order, boxes it into an Object and hands it to SetValueIfNotNull under a key string equal to the
' property name. If the item ends up holding no values, the method returns Nothing instead of an
' empty item. Several fields start with defaults, so a new instance already carries values for the
' constituent type, primary-address, include-type and site-mode criteria.
#Region "Using directives"
Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace SearchLists.Constituent

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Serializable()> _
    Public NotInheritable Class StaffSearchFilterData
#Region "Fields"
        ''' <summary>
        ''' Starts at 0 rather than with no value, so BuildDataFormItemForFilter passes a
        ''' non-Nothing CONSTITUENTTYPE unless a caller sets the property to Nothing.
        ''' </summary>
        Private _CONSTITUENTTYPE As Nullable(Of Int32) = 0
        Private _FULLNAME As String
        Private _KEYNAME As String
        Private _FIRSTNAME As String
        Private _LOOKUPID As String
        Private _ADDRESSBLOCK As String
        Private _CITY As String
        Private _STATEID As Nullable(Of Guid)
        Private _POSTCODE As String
        Private _COUNTRYID As Nullable(Of Guid)
        Private _INCLUDEINACTIVE As Nullable(Of Boolean)
        Private _INCLUDEDECEASED As Nullable(Of Boolean)
        ''' <summary>
        ''' ONLYPRIMARYADDRESS is the only single flag that starts True. The other Nullable(Of
        ''' Boolean) criteria start without a value and box to Nothing.
        ''' </summary>
        Private _ONLYPRIMARYADDRESS As Nullable(Of Boolean) = True
        Private _EXACTMATCHONLY As Nullable(Of Boolean)
        Private _SSN As String
        Private _CHECKNICKNAME As Nullable(Of Boolean)
        Private _CHECKALIASES As Nullable(Of Boolean)
        Private _CHECKMERGEDCONSTITUENTS As Nullable(Of Boolean)
        ''' <summary>
        ''' MINIMUMDATE has no default, so an untouched instance passes Nothing for it.
        ''' </summary>
        Private _MINIMUMDATE As Nullable(Of DateTime)
        ''' <summary>
        ''' INCLUDEINDIVIDUALS, INCLUDEORGANIZATIONS and INCLUDEGROUPS all start True, so a new
        ''' instance passes all three as True. To leave out one kind, set it to False; setting it to
        ''' Nothing passes no value at all.
        ''' </summary>
        Private _INCLUDEINDIVIDUALS As Nullable(Of Boolean) = True
        Private _INCLUDEORGANIZATIONS As Nullable(Of Boolean) = True
        Private _INCLUDEGROUPS As Nullable(Of Boolean) = True
        Private _CHECKALTERNATELOOKUPIDS As Nullable(Of Boolean)
        Private _FUZZYSEARCHONNAME As Nullable(Of Boolean)
        ''' <summary>
        ''' SITEFILTERMODE is a plain enum, not a Nullable, so it cannot be left unset. It starts at
        ''' All_Sites, which is also the enum's zero value.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
#End Region
#Region "Properties"
        ''' <summary>
        ''' Each property is a plain get/set over its field with no validation. Assigning Nothing to
        ''' a Nullable property makes BuildDataFormItemForFilter pass Nothing for that key.
        ''' </summary>
        Public Property CONSTITUENTTYPE() As Nullable(Of Int32)
            Get
                Return Me._CONSTITUENTTYPE
            End Get
            Set(ByVal Value As Nullable(Of Int32))
                Me._CONSTITUENTTYPE = Value
            End Set
        End Property
        Public Property FULLNAME() As String
            Get
                Return Me._FULLNAME
            End Get
            Set(ByVal Value As String)
                Me._FULLNAME = Value
            End Set
        End Property
        Public Property KEYNAME() As String
            Get
                Return Me._KEYNAME
            End Get
            Set(ByVal Value As String)
                Me._KEYNAME = Value
            End Set
        End Property
        Public Property FIRSTNAME() As String
            Get
                Return Me._FIRSTNAME
            End Get
            Set(ByVal Value As String)
                Me._FIRSTNAME = Value
            End Set
        End Property
        Public Property LOOKUPID() As String
            Get
                Return Me._LOOKUPID
            End Get
            Set(ByVal Value As String)
                Me._LOOKUPID = Value
            End Set
        End Property
        Public Property ADDRESSBLOCK() As String
            Get
                Return Me._ADDRESSBLOCK
            End Get
            Set(ByVal Value As String)
                Me._ADDRESSBLOCK = Value
            End Set
        End Property
        Public Property CITY() As String
            Get
                Return Me._CITY
            End Get
            Set(ByVal Value As String)
                Me._CITY = Value
            End Set
        End Property
        Public Property STATEID() As Nullable(Of Guid)
            Get
                Return Me._STATEID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._STATEID = Value
            End Set
        End Property
        Public Property POSTCODE() As String
            Get
                Return Me._POSTCODE
            End Get
            Set(ByVal Value As String)
                Me._POSTCODE = Value
            End Set
        End Property
        Public Property COUNTRYID() As Nullable(Of Guid)
            Get
                Return Me._COUNTRYID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._COUNTRYID = Value
            End Set
        End Property
        Public Property INCLUDEINACTIVE() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEINACTIVE
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._INCLUDEINACTIVE = Value
            End Set
        End Property
        Public Property INCLUDEDECEASED() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEDECEASED
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._INCLUDEDECEASED = Value
            End Set
        End Property
        Public Property ONLYPRIMARYADDRESS() As Nullable(Of Boolean)
            Get
                Return Me._ONLYPRIMARYADDRESS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._ONLYPRIMARYADDRESS = Value
            End Set
        End Property
        Public Property EXACTMATCHONLY() As Nullable(Of Boolean)
            Get
                Return Me._EXACTMATCHONLY
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._EXACTMATCHONLY = Value
            End Set
        End Property
        ''' <summary>
        ''' Stored and passed exactly as assigned, with no formatting applied here.
        ''' </summary>
        Public Property SSN() As String
            Get
                Return Me._SSN
            End Get
            Set(ByVal Value As String)
                Me._SSN = Value
            End Set
        End Property
        Public Property CHECKNICKNAME() As Nullable(Of Boolean)
            Get
                Return Me._CHECKNICKNAME
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._CHECKNICKNAME = Value
            End Set
        End Property
        Public Property CHECKALIASES() As Nullable(Of Boolean)
            Get
                Return Me._CHECKALIASES
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._CHECKALIASES = Value
            End Set
        End Property
        Public Property CHECKMERGEDCONSTITUENTS() As Nullable(Of Boolean)
            Get
                Return Me._CHECKMERGEDCONSTITUENTS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._CHECKMERGEDCONSTITUENTS = Value
            End Set
        End Property
        Public Property MINIMUMDATE() As Nullable(Of DateTime)
            Get
                Return Me._MINIMUMDATE
            End Get
            Set(ByVal Value As Nullable(Of DateTime))
                Me._MINIMUMDATE = Value
            End Set
        End Property
        Public Property INCLUDEINDIVIDUALS() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEINDIVIDUALS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._INCLUDEINDIVIDUALS = Value
            End Set
        End Property
        Public Property INCLUDEORGANIZATIONS() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEORGANIZATIONS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._INCLUDEORGANIZATIONS = Value
            End Set
        End Property
        Public Property INCLUDEGROUPS() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEGROUPS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._INCLUDEGROUPS = Value
            End Set
        End Property
        Public Property CHECKALTERNATELOOKUPIDS() As Nullable(Of Boolean)
            Get
                Return Me._CHECKALTERNATELOOKUPIDS
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._CHECKALTERNATELOOKUPIDS = Value
            End Set
        End Property
        Public Property FUZZYSEARCHONNAME() As Nullable(Of Boolean)
            Get
                Return Me._FUZZYSEARCHONNAME
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._FUZZYSEARCHONNAME = Value
            End Set
        End Property
        ''' <summary>
        ''' Any Integer cast to SITEFILTERMODEVALUES is accepted here, including values outside 0 to
        ''' 3. The setter does no range check.
        ''' </summary>
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return Me._SITEFILTERMODE
            End Get
            Set(ByVal Value As SITEFILTERMODEVALUES)
                Me._SITEFILTERMODE = Value
            End Set
        End Property
#End Region
#Region "Methods"
        ''' <summary>
        ''' Builds the filter object that a search request carries. Because it is Friend, only code
        ''' inside the same assembly can call it.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            f = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' v is typed Object, so each Nullable is boxed: one with a value boxes to that value,
            ' and one without a value boxes to Nothing. Strings pass through unchanged, so an
            ' unset String is also Nothing.
            Dim v As Object = Nothing
            v = CONSTITUENTTYPE
            ' Each key string is a literal copy of its property name. Renaming a property does not
            ' rename its key, so the two must be kept in step by hand.
            f.SetValueIfNotNull("CONSTITUENTTYPE", v)
            v = FULLNAME
            f.SetValueIfNotNull("FULLNAME", v)
            v = KEYNAME
            f.SetValueIfNotNull("KEYNAME", v)
            v = FIRSTNAME
            f.SetValueIfNotNull("FIRSTNAME", v)
            v = LOOKUPID
            f.SetValueIfNotNull("LOOKUPID", v)
            v = ADDRESSBLOCK
            f.SetValueIfNotNull("ADDRESSBLOCK", v)
            v = CITY
            f.SetValueIfNotNull("CITY", v)
            v = STATEID
            f.SetValueIfNotNull("STATEID", v)
            v = POSTCODE
            f.SetValueIfNotNull("POSTCODE", v)
            v = COUNTRYID
            f.SetValueIfNotNull("COUNTRYID", v)
            v = INCLUDEINACTIVE
            f.SetValueIfNotNull("INCLUDEINACTIVE", v)
            v = INCLUDEDECEASED
            f.SetValueIfNotNull("INCLUDEDECEASED", v)
            ' With the defaults this passes True. After ONLYPRIMARYADDRESS = False it passes
            ' False, which is still a value, unlike Nothing.
            v = ONLYPRIMARYADDRESS
            f.SetValueIfNotNull("ONLYPRIMARYADDRESS", v)
            v = EXACTMATCHONLY
            f.SetValueIfNotNull("EXACTMATCHONLY", v)
            v = SSN
            f.SetValueIfNotNull("SSN", v)
            v = CHECKNICKNAME
            f.SetValueIfNotNull("CHECKNICKNAME", v)
            v = CHECKALIASES
            f.SetValueIfNotNull("CHECKALIASES", v)
            v = CHECKMERGEDCONSTITUENTS
            f.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", v)
            v = MINIMUMDATE
            f.SetValueIfNotNull("MINIMUMDATE", v)
            ' For a new instance these three calls each pass True, because of the field defaults.
            v = INCLUDEINDIVIDUALS
            f.SetValueIfNotNull("INCLUDEINDIVIDUALS", v)
            v = INCLUDEORGANIZATIONS
            f.SetValueIfNotNull("INCLUDEORGANIZATIONS", v)
            v = INCLUDEGROUPS
            f.SetValueIfNotNull("INCLUDEGROUPS", v)
            v = CHECKALTERNATELOOKUPIDS
            f.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", v)
            v = FUZZYSEARCHONNAME
            f.SetValueIfNotNull("FUZZYSEARCHONNAME", v)
            ' The boxed enum is never Nothing. For a new instance it is All_Sites (0), so this key
            ' is always offered to SetValueIfNotNull.
            v = SITEFILTERMODE
            f.SetValueIfNotNull("SITEFILTERMODE", v)
            ' Values may be Nothing or empty if nothing was stored. Returning Nothing here means
            ' callers get either Nothing or an item holding at least one value, never an empty
            ' item.
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            End If
            Return f
        End Function
#End Region
#Region "Enums"
        ''' <summary>
        ''' Each member has an explicit number from 0 to 3, so reordering the members does not
        ''' change the value any of them stands for. The filter carries the boxed enum value.
        ''' </summary>
        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum
#End Region
    End Class

End Namespace
