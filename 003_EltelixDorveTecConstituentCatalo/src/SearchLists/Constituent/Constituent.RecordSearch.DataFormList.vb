' Runs the record search list through the web service and carries its filter values. RecordSearch
' is a static-only wrapper: CreateRequest builds a SearchListLoadRequest for the fixed SpecId.
' GetIDs either fills that request's Filter from a RecordSearchFilterData or takes a request the
' caller already prepared. Either way it hands the request to
' SearchListServices.GetSearchResultIDs and returns the IDs as strings. RecordSearchFilterData
' stores each filter value in a nullable or string field and converts them to a DataFormItem keyed
' by field name only when GetIDs asks for it.
Imports Microsoft.VisualBasic
Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace SearchLists.Constituent
''' <summary>
''' Contains static methods for working with the <i>Record Search</i>. 
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordSearch

    ''' <summary>
    ''' Private, so the class cannot be instantiated from outside and all access goes through the
    ''' Shared members.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Identifies which search list the service loads. It is read-only and set once, so every
    ''' request this class creates uses the same value.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("f4df4a50-044b-492f-8b8e-f4dba1b309b9")
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' Delegates entirely to SearchListServices.CreateSearchListLoadRequest with the provider and
    ''' SpecId. A caller who needs to set more on the request than a filter can start here and pass
    ''' the result to the request-taking GetIDs overload.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
        Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' Convenience path that creates the request, applies the filter if one is given, and runs it
    ''' through the other overload.
    ''' </summary>
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As RecordSearchFilterData) As String()
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
        ' With a Nothing filter, the request keeps whatever Filter CreateRequest gave it. With a
        ' filter whose builder records no values, BuildDataFormItemForFilter returns Nothing and
        ' that Nothing is assigned here, so Filter is explicitly set to Nothing rather than left
        ' as created.
        If filter IsNot Nothing Then request.Filter = filter.BuildDataFormItemForFilter
        Return GetIDs(provider, request)
    End Function
    ''' <summary>
    ''' Passes the request straight to GetSearchResultIDs and returns the array it gives back
    ''' unchanged.
    ''' </summary>
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
        Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
    End Function
    
End Class
''' <summary>
''' Marked Serializable, so the private fields carry an instance's state when serialized. Renaming
''' one changes the serialized shape even if the public property names stay the same.
''' </summary>
<Serializable(),GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordSearchFilterData
    Private _FULLNAME As System.String
    Private _KEYNAME As System.String
    Private _FIRSTNAME As System.String
    Private _LOOKUPID As System.String
    Private _EMAILADDRESS As System.String
    Private _ADDRESSBLOCK As System.String
    Private _CITY As System.String
    Private _STATEID As System.Nullable(Of Guid)
    Private _POSTCODE As System.String
    Private _COUNTRYID As System.Nullable(Of Guid)
    Private _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean)
    Private _EXACTMATCHONLY As System.Nullable(Of Boolean)
    Private _INCLUDEINACTIVE As System.Nullable(Of Boolean)
    Private _INCLUDEDECEASED As System.Nullable(Of Boolean)
    Private _CHECKNICKNAME As System.Nullable(Of Boolean)
    Private _CHECKALIASES As System.Nullable(Of Boolean)
    Private _CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
    Private _FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
    Private _INCLUDEOTHERINDIVIDUALS As System.Nullable(Of Boolean)
    Private _INCLUDEORGANIZATIONS As System.Nullable(Of Boolean)
    Private _INCLUDEFACULTY As System.Nullable(Of Boolean)
    Private _INCLUDESTUDENTS As System.Nullable(Of Boolean)
    Private _INCLUDEALUMNI As System.Nullable(Of Boolean)
    Private _RELATIONKEYNAME As System.String
    Private _RELATIONFIRSTNAME As System.String

    ''' <summary>
    ''' Six flags start as True here, in the constructor body rather than in field initializers;
    ''' every other field starts as Nothing. To stop one of these six from being passed as a value,
    ''' a caller must set it to Nothing, because False still boxes to a non-null Boolean.
    ''' </summary>
    Public Sub New()
        Me._ONLYPRIMARYADDRESS = True
        Me._INCLUDEOTHERINDIVIDUALS = True
        Me._INCLUDEORGANIZATIONS = True
        Me._INCLUDEFACULTY = True
        Me._INCLUDESTUDENTS = True
        Me._INCLUDEALUMNI = True

    End Sub
    ''' <summary>
    ''' Every property here only reads or writes its backing field, with no trimming, validation or
    ''' change notification.
    ''' </summary>
    Public Property FULLNAME() As System.String
        Get
            Return Me._FULLNAME
        End Get
        Set(ByVal value As System.String)
            Me._FULLNAME = value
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
    Public Property EMAILADDRESS() As System.String
        Get
            Return Me._EMAILADDRESS
        End Get
        Set(ByVal value As System.String)
            Me._EMAILADDRESS = value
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
    Public Property INCLUDEOTHERINDIVIDUALS() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEOTHERINDIVIDUALS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEOTHERINDIVIDUALS = value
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
    Public Property INCLUDEFACULTY() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEFACULTY
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEFACULTY = value
        End Set
    End Property
    Public Property INCLUDESTUDENTS() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDESTUDENTS
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDESTUDENTS = value
        End Set
    End Property
    Public Property INCLUDEALUMNI() As System.Nullable(Of Boolean)
        Get
            Return Me._INCLUDEALUMNI
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INCLUDEALUMNI = value
        End Set
    End Property
    Public Property RELATIONKEYNAME() As System.String
        Get
            Return Me._RELATIONKEYNAME
        End Get
        Set(ByVal value As System.String)
            Me._RELATIONKEYNAME = value
        End Set
    End Property
    Public Property RELATIONFIRSTNAME() As System.String
        Get
            Return Me._RELATIONFIRSTNAME
        End Get
        Set(ByVal value As System.String)
            Me._RELATIONFIRSTNAME = value
        End Set
    End Property

    ''' <summary>
    ''' Passes all 25 properties, in declaration order, to SetValueIfNotNull, each under a key
    ''' spelled like the property. The keys are string literals, so renaming a property leaves its
    ''' key unchanged. A newly added property needs its own pair of lines here or it is never sent.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim item As New DataFormItem
        ' One Object slot is reused for every property. Assigning a Nullable without a value to
        ' Object gives Nothing, while a Nullable with a value boxes to the plain value; for
        ' example, INCLUDEALUMNI left at its constructor default boxes to True.
        Dim value As Object
        value = FULLNAME
        item.SetValueIfNotNull("FULLNAME", value)
        value = KEYNAME
        item.SetValueIfNotNull("KEYNAME", value)
        value = FIRSTNAME
        item.SetValueIfNotNull("FIRSTNAME", value)
        value = LOOKUPID
        item.SetValueIfNotNull("LOOKUPID", value)
        value = EMAILADDRESS
        item.SetValueIfNotNull("EMAILADDRESS", value)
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
        ' On a fresh instance this and the five INCLUDE flags set in the constructor are the only
        ' values that are not Nothing.
        value = ONLYPRIMARYADDRESS
        item.SetValueIfNotNull("ONLYPRIMARYADDRESS", value)
        value = EXACTMATCHONLY
        item.SetValueIfNotNull("EXACTMATCHONLY", value)
        value = INCLUDEINACTIVE
        item.SetValueIfNotNull("INCLUDEINACTIVE", value)
        value = INCLUDEDECEASED
        item.SetValueIfNotNull("INCLUDEDECEASED", value)
        value = CHECKNICKNAME
        item.SetValueIfNotNull("CHECKNICKNAME", value)
        value = CHECKALIASES
        item.SetValueIfNotNull("CHECKALIASES", value)
        value = CHECKALTERNATELOOKUPIDS
        item.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", value)
        value = FUZZYSEARCHONNAME
        item.SetValueIfNotNull("FUZZYSEARCHONNAME", value)
        value = INCLUDEOTHERINDIVIDUALS
        item.SetValueIfNotNull("INCLUDEOTHERINDIVIDUALS", value)
        value = INCLUDEORGANIZATIONS
        item.SetValueIfNotNull("INCLUDEORGANIZATIONS", value)
        value = INCLUDEFACULTY
        item.SetValueIfNotNull("INCLUDEFACULTY", value)
        value = INCLUDESTUDENTS
        item.SetValueIfNotNull("INCLUDESTUDENTS", value)
        value = INCLUDEALUMNI
        item.SetValueIfNotNull("INCLUDEALUMNI", value)
        value = RELATIONKEYNAME
        item.SetValueIfNotNull("RELATIONKEYNAME", value)
        value = RELATIONFIRSTNAME
        item.SetValueIfNotNull("RELATIONFIRSTNAME", value)
        ' Returns Nothing rather than an empty item when no value was recorded, and GetIDs then
        ' assigns that Nothing to request.Filter.
        If item.Values Is Nothing OrElse item.Values.Count = 0 Then
            Return Nothing
        Else
            Return item
        End If
    End Function
End Class
End Namespace
