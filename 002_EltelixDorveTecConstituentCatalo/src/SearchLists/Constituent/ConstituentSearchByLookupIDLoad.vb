' Defines a search-list activity for Windows Workflow Foundation that looks up constituents by the
' filter values a workflow supplies. Each search field is exposed as an InArgument that a workflow
' author can bind to an expression. When the activity runs, GetSearchListRows builds a new filter
' data object and fills it through AssignValuesToFilterData. It then hands that object and the web
' service provider to GetIDs and returns the resulting string array. Only arguments that actually
' have an expression bound are copied, so unbound fields keep the filter object's own defaults.
Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports DA = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace SearchLists.Constituent
''' <summary>
''' The class is NotInheritable, so the argument set and the filter mapping below are fixed. The
''' attributes give it a toolbox icon, the label shown in the toolbox and a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ConstituentSearchByLookupID (Load)")> _
<System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
Public NotInheritable Class ConstituentSearchByLookupIDLoad : Inherits SearchListLoad
    
    ''' <summary>
    ''' These three read-only overrides return constant text and take no part in building the filter
    ''' or running the search.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName() As String
        Get
            Return "Constituent Search (by Lookup ID)"
        End Get
    End Property
    
    Public ReadOnly Overrides Property CatalogSpecDescription() As String
        Get
            Return "This provides the ability to search for constituents."
        End Get
    End Property
    
    Public ReadOnly Overrides Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    ''' <summary>
    ''' Every search field below is an InArgument, so its value is evaluated per execution from the
    ''' workflow context rather than stored on the activity. Value types are wrapped in Nullable so
    ''' a bound expression can still yield no value.
    ''' </summary>
    Public Property CONSTITUENTTYPE() As System.Activities.InArgument(Of System.Nullable(Of Integer))
    
    Public Property FULLNAME() As System.Activities.InArgument(OF String)
    
    Public Property KEYNAME() As System.Activities.InArgument(OF String)
    
    Public Property FIRSTNAME() As System.Activities.InArgument(OF String)
    
    Public Property LOOKUPID() As System.Activities.InArgument(OF String)
    
    Public Property ADDRESSBLOCK() As System.Activities.InArgument(OF String)
    
    Public Property CITY() As System.Activities.InArgument(OF String)
    
    ''' <summary>
    ''' The Guid arguments carry record identifiers. Because they are Nullable, a bound expression
    ''' that evaluates to Nothing passes Nothing through to the filter rather than an empty Guid.
    ''' </summary>
    Public Property STATEID() As System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))
    
    Public Property POSTCODE() As System.Activities.InArgument(OF String)
    
    Public Property COUNTRYID() As System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' The Boolean flags are Nullable(Of Boolean), so each one has three states: True, False, or
    ''' Nothing. A flag bound to an expression that returns Nothing overwrites the filter's default
    ''' with Nothing.
    ''' </summary>
    Public Property INCLUDEINACTIVE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property INCLUDEDECEASED() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property ONLYPRIMARYADDRESS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property EXACTMATCHONLY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property SSN() As System.Activities.InArgument(OF String)
    
    Public Property CHECKNICKNAME() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property CHECKALIASES() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property CLASSOF() As System.Activities.InArgument(Of System.Nullable(Of Integer))
    
    Public Property PRIMARYBUSINESS() As System.Activities.InArgument(OF String)
    
    Public Property CHECKMERGEDCONSTITUENTS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property MINIMUMDATE() As System.Activities.InArgument(Of System.Nullable(Of Global.System.DateTime))
    
    Public Property EXCLUDECUSTOMGROUPS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property EXCLUDEHOUSEHOLDS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property EMAILADDRESS() As System.Activities.InArgument(OF String)
    
    Public Property INCLUDEINDIVIDUALS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property INCLUDEORGANIZATIONS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property INCLUDEGROUPS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property CHECKALTERNATELOOKUPIDS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property FUZZYSEARCHONNAME() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property INCLUDENONCONSTITUENTRECORDS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    
    Public Property PHONENUMBER() As System.Activities.InArgument(OF String)
    
    Public Property PROSPECTMANAGERID() As System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))
    
    Public Property MIDDLENAME() As System.Activities.InArgument(OF String)
    
    Public Property SUFFIXCODEID() As System.Activities.InArgument(OF String)
    
    Public Property CONSTITUENCY() As System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))
    
    Public Property SOURCECODE() As System.Activities.InArgument(OF String)
    
    ''' <summary>
    ''' Override that the SearchListLoad base uses to obtain the row IDs. It receives the service
    ''' provider and the current CodeActivityContext, which is needed to read argument values.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(provider AS DorveTecWebServiceProvider,
        activityContext AS CodeActivityContext) AS String()
        ' A fresh filter object is built on every execution. Keeping it local avoids storing
        ' per-run state on the activity instance, which a workflow may execute more than once.
        Dim fd As New DA.ConstituentSearchByLookupIDFilterData
        ' The filter must be fully populated before GetIDs is called, because GetIDs receives only
        ' the provider and this object.
        AssignValuesToFilterData(activityContext, fd)
        ' The array from GetIDs is returned as is, with no filtering, sorting or copying in this
        ' method.
        Return DA.ConstituentSearchByLookupID.GetIDs(provider, fd)
    End Function
    
    ''' <summary>
    ''' Copies each bound argument into the matching field of the filter object, one field per
    ''' argument with identical names. The order of the lines has no effect because each line writes
    ''' a separate field. A new search field needs both a property above and a line here, or its
    ''' value never reaches the filter.
    ''' </summary>
    Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As DA.ConstituentSearchByLookupIDFilterData)
        ' An argument whose Expression is Nothing was never bound in the workflow, so it is
        ' skipped and the filter field keeps whatever the filter type initialises it to. For
        ' example, if only LOOKUPID and INCLUDEDECEASED are bound, just fd.LOOKUPID and
        ' fd.INCLUDEDECEASED are written.
        If Me.CONSTITUENTTYPE.Expression IsNot Nothing Then fd.CONSTITUENTTYPE = Me.CONSTITUENTTYPE.Get(context)
        If Me.FULLNAME.Expression IsNot Nothing Then fd.FULLNAME = Me.FULLNAME.Get(context)
        If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
        If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        If Me.LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = Me.LOOKUPID.Get(context)
        If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
        If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
        If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
        If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
        If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
        If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
        If Me.INCLUDEDECEASED.Expression IsNot Nothing Then fd.INCLUDEDECEASED = Me.INCLUDEDECEASED.Get(context)
        If Me.ONLYPRIMARYADDRESS.Expression IsNot Nothing Then fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
        If Me.EXACTMATCHONLY.Expression IsNot Nothing Then fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
        ' String arguments are copied as evaluated, without trimming or validation. A bound
        ' expression that yields an empty string or Nothing is passed to the filter unchanged.
        If Me.SSN.Expression IsNot Nothing Then fd.SSN = Me.SSN.Get(context)
        If Me.CHECKNICKNAME.Expression IsNot Nothing Then fd.CHECKNICKNAME = Me.CHECKNICKNAME.Get(context)
        If Me.CHECKALIASES.Expression IsNot Nothing Then fd.CHECKALIASES = Me.CHECKALIASES.Get(context)
        If Me.CLASSOF.Expression IsNot Nothing Then fd.CLASSOF = Me.CLASSOF.Get(context)
        If Me.PRIMARYBUSINESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS = Me.PRIMARYBUSINESS.Get(context)
        If Me.CHECKMERGEDCONSTITUENTS.Expression IsNot Nothing Then fd.CHECKMERGEDCONSTITUENTS = Me.CHECKMERGEDCONSTITUENTS.Get(context)
        If Me.MINIMUMDATE.Expression IsNot Nothing Then fd.MINIMUMDATE = Me.MINIMUMDATE.Get(context)
        If Me.EXCLUDECUSTOMGROUPS.Expression IsNot Nothing Then fd.EXCLUDECUSTOMGROUPS = Me.EXCLUDECUSTOMGROUPS.Get(context)
        If Me.EXCLUDEHOUSEHOLDS.Expression IsNot Nothing Then fd.EXCLUDEHOUSEHOLDS = Me.EXCLUDEHOUSEHOLDS.Get(context)
        If Me.EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
        If Me.INCLUDEINDIVIDUALS.Expression IsNot Nothing Then fd.INCLUDEINDIVIDUALS = Me.INCLUDEINDIVIDUALS.Get(context)
        If Me.INCLUDEORGANIZATIONS.Expression IsNot Nothing Then fd.INCLUDEORGANIZATIONS = Me.INCLUDEORGANIZATIONS.Get(context)
        If Me.INCLUDEGROUPS.Expression IsNot Nothing Then fd.INCLUDEGROUPS = Me.INCLUDEGROUPS.Get(context)
        If Me.CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing Then fd.CHECKALTERNATELOOKUPIDS = Me.CHECKALTERNATELOOKUPIDS.Get(context)
        If Me.FUZZYSEARCHONNAME.Expression IsNot Nothing Then fd.FUZZYSEARCHONNAME = Me.FUZZYSEARCHONNAME.Get(context)
        If Me.INCLUDENONCONSTITUENTRECORDS.Expression IsNot Nothing Then fd.INCLUDENONCONSTITUENTRECORDS = Me.INCLUDENONCONSTITUENTRECORDS.Get(context)
        If Me.PHONENUMBER.Expression IsNot Nothing Then fd.PHONENUMBER = Me.PHONENUMBER.Get(context)
        If Me.PROSPECTMANAGERID.Expression IsNot Nothing Then fd.PROSPECTMANAGERID = Me.PROSPECTMANAGERID.Get(context)
        If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        If Me.CONSTITUENCY.Expression IsNot Nothing Then fd.CONSTITUENCY = Me.CONSTITUENCY.Get(context)
        ' Last field copied. Once this returns, fd holds every bound value, and GetSearchListRows
        ' goes on to pass it to GetIDs.
        If Me.SOURCECODE.Expression IsNot Nothing Then fd.SOURCECODE = Me.SOURCECODE.Get(context)
    End Sub
End Class
End Namespace
