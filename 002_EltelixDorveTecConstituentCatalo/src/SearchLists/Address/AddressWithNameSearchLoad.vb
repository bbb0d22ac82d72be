' Workflow activity that runs the address-with-name search list and returns the IDs of matching
' rows. The workflow runtime calls GetSearchListRows with a web service provider and the activity
' context. That method creates an empty filter object and has AssignValuesToFilterData copy every
' bound input argument into it. It then hands the filter and the provider to the web API client's
' GetIDs. The input arguments are evaluated only inside that call, against the running workflow
' instance, so the activity stores no per-run values of its own.
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace SearchLists.Address
	''' <summary>
	''' The toolbox caption and the designer type control how this activity appears when it is
	''' placed in a workflow.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "AddressWithNameSearch (Load)")>
    <DesignerAttribute(GetType(SearchListLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class AddressWithNameSearchLoad
        Inherits SearchListLoad

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address With Name Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This provides the ability to search for a constituent's addresses."
            End Get
        End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

        ''' <summary>
        ''' Each InArgument below maps one-to-one onto the like-named field of the filter data, and
        ''' an argument left unbound is not copied.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property LOOKUPID As InArgument(Of String)

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        ''' <summary>
        ''' STATEID and COUNTRYID are nullable Guids, so a bound expression may yield Nothing as
        ''' well as an ID.
        ''' </summary>
        Public Property STATEID As InArgument(Of Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property ONLYPRIMARYADDRESS As InArgument(Of Nullable(Of Boolean))

        Public Property EXACTMATCHONLY As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Returns exactly the array GetIDs produces, with no filtering here. There is no exception
        ''' handling, so a failing web call raises its exception into the workflow.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
			'AutoGenerationSource("BBMetalWeb", "2010.7.1.0") Don't remove this line

			Dim filterData As New WebApiClient.SearchLists.Address.AddressWithNameSearchFilterData
			AssignValuesToFilterData(activityContext, filterData)
			Dim result() As String = WebApiClient.SearchLists.Address.AddressWithNameSearch.GetIDs(provider, filterData)
			Return result
        End Function


        ''' <summary>
        ''' A field is written only when its argument has an expression bound, and otherwise the
        ''' filter keeps whatever value it started with. An expression that evaluates to Nothing is
        ''' still copied, so a bound but empty argument differs from an unbound one. For example,
        ''' with only CITY bound to "Boston", fd.CITY becomes "Boston" and the other nine fields
        ''' stay untouched.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.SearchLists.Address.AddressWithNameSearchFilterData)
			'AutoGenerationSource("BBMetalWeb", "2010.7.1.0") Don't remove this line
			If Me.KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
			If Me.FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If Me.LOOKUPID.Expression IsNot Nothing Then
				fd.LOOKUPID = Me.LOOKUPID.Get(context)
			End If
			If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			End If
			If Me.CITY.Expression IsNot Nothing Then
				fd.CITY = Me.CITY.Get(context)
			End If
			If Me.STATEID.Expression IsNot Nothing Then
				fd.STATEID = Me.STATEID.Get(context)
			End If
			If Me.POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = Me.POSTCODE.Get(context)
			End If
			If Me.COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = Me.COUNTRYID.Get(context)
			End If
			If Me.ONLYPRIMARYADDRESS.Expression IsNot Nothing Then
				' Nullable Boolean flags pass straight through, so a bound Nothing reaches the
				' filter as Nothing rather than False.
				fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
			End If
			If Me.EXACTMATCHONLY.Expression IsNot Nothing Then
				fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
			End If
		End Sub

	End Class
End Namespace
