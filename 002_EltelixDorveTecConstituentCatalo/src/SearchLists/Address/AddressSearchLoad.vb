' Turns a set of optional workflow arguments into an address search and returns the IDs of the
' matching records. Each search criterion is exposed as an InArgument property. At execution,
' GetSearchListRows creates a new AddressSearchFilterData, AssignValuesToFilterData copies into it
' only the criteria that have an expression bound, and AddressSearch.GetIDs runs the search
' through the supplied provider. The filter object belongs to a single call, so no state carries
' over from one execution to the next.
Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Runtime
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Address

Namespace SearchLists.Address
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),
 Designer(GetType(SearchListLoadDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", _
     "AddressSearch (Load)")> _
Public NotInheritable Class AddressSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Search"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This provides the ability to search for a constituent's addresses."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
	''' <summary>
	''' Every criterion follows the same pattern: a private InArgument backing field plus a public
	''' property that the workflow binds an expression to. The value itself is read only during
	''' execution.
	''' </summary>
	Private _KEYNAME As InArgument(Of String)
	Public Property KEYNAME() As InArgument(Of String)
		Get
			Return _KEYNAME
		End Get
		Set
			_KEYNAME = Value
		End Set
	End Property
	Private _FIRSTNAME As InArgument(Of String)
	Public Property FIRSTNAME() As InArgument(Of String)
		Get
			Return _FIRSTNAME
		End Get
		Set
			_FIRSTNAME = Value
		End Set
	End Property
	Private _LOOKUPID As InArgument(Of String)
	Public Property LOOKUPID() As InArgument(Of String)
		Get
			Return _LOOKUPID
		End Get
		Set
			_LOOKUPID = Value
		End Set
	End Property
	Private _ADDRESSBLOCK As InArgument(Of String)
	Public Property ADDRESSBLOCK() As InArgument(Of String)
		Get
			Return _ADDRESSBLOCK
		End Get
		Set
			_ADDRESSBLOCK = Value
		End Set
	End Property
	Private _CITY As InArgument(Of String)
	Public Property CITY() As InArgument(Of String)
		Get
			Return _CITY
		End Get
		Set
			_CITY = Value
		End Set
	End Property
	''' <summary>
	''' Typed as Nullable(Of Guid), so a bound expression may evaluate to Nothing as well as to a
	''' Guid; the Boolean criteria below work the same way.
	''' </summary>
	Private _STATEID As InArgument(Of System.Nullable(Of Guid))
	Public Property STATEID() As InArgument(Of System.Nullable(Of Guid))
		Get
			Return _STATEID
		End Get
		Set
			_STATEID = Value
		End Set
	End Property
	Private _POSTCODE As InArgument(Of String)
	Public Property POSTCODE() As InArgument(Of String)
		Get
			Return _POSTCODE
		End Get
		Set
			_POSTCODE = Value
		End Set
	End Property
	Private _COUNTRYID As InArgument(Of System.Nullable(Of Guid))
	Public Property COUNTRYID() As InArgument(Of System.Nullable(Of Guid))
		Get
			Return _COUNTRYID
		End Get
		Set
			_COUNTRYID = Value
		End Set
	End Property
	Private _ONLYPRIMARYADDRESS As InArgument(Of System.Nullable(Of Boolean))
	Public Property ONLYPRIMARYADDRESS() As InArgument(Of System.Nullable(Of Boolean))
		Get
			Return _ONLYPRIMARYADDRESS
		End Get
		Set
			_ONLYPRIMARYADDRESS = Value
		End Set
	End Property
	Private _EXACTMATCHONLY As InArgument(Of System.Nullable(Of Boolean))
	Public Property EXACTMATCHONLY() As InArgument(Of System.Nullable(Of Boolean))
		Get
			Return _EXACTMATCHONLY
		End Get
		Set
			_EXACTMATCHONLY = Value
		End Set
	End Property
    ''' <summary>
    ''' Runs once per execution. A new filter object is filled from this context and passed to
    ''' GetIDs, and the string array of IDs it returns is passed back unchanged.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
        Dim fd As New AddressSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        Return AddressSearch.GetIDs(provider, fd)
    End Function
    ''' <summary>
    ''' Whether an argument is bound, not what its value is, decides what gets copied. For example,
    ''' if only CITY and EXACTMATCHONLY are bound, just those two fields are set, and the other
    ''' eight keep whatever AddressSearchFilterData starts with. A bound expression that yields
    ''' Nothing or an empty string is still copied.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As AddressSearchFilterData)
		' Expression is Nothing when no expression was bound to the argument, and Get is called
		' only when one was.
		If Not Me.KEYNAME.Expression Is Nothing Then
			fd.KEYNAME = Me.KEYNAME.Get(context)
		End If
		If Not Me.FIRSTNAME.Expression Is Nothing Then
			fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
		End If
		If Not Me.LOOKUPID.Expression Is Nothing Then
			fd.LOOKUPID = Me.LOOKUPID.Get(context)
		End If
		If Not Me.ADDRESSBLOCK.Expression Is Nothing Then
			fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
		End If
		If Not Me.CITY.Expression Is Nothing Then
			fd.CITY = Me.CITY.Get(context)
		End If
		If Not Me.STATEID.Expression Is Nothing Then
			fd.STATEID = Me.STATEID.Get(context)
		End If
		If Not Me.POSTCODE.Expression Is Nothing Then
			fd.POSTCODE = Me.POSTCODE.Get(context)
		End If
		If Not Me.COUNTRYID.Expression Is Nothing Then
			fd.COUNTRYID = Me.COUNTRYID.Get(context)
		End If
		If Not Me.ONLYPRIMARYADDRESS.Expression Is Nothing Then
			fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
		End If
		If Not Me.EXACTMATCHONLY.Expression Is Nothing Then
			fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
		End If
    End Sub
End Class
End Namespace
