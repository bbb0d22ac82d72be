' Runs a record search through the catalog web API client as a workflow activity and returns the
' IDs of matching records. GetSearchListRows, overridden from SearchListLoad, receives a service
' provider and the activity context. It creates a filter object and has AssignValuesToFilterData
' copy into it only the workflow arguments that were bound. It then passes that filter to
' RecordSearch.GetIDs. The catalog name and description come from overridden read-only properties.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace SearchLists.Constituent


  ''' <summary>
  ''' The toolbox attribute names an embedded icon resource and the caption shown in the designer.
  ''' NotInheritable keeps the set of search arguments fixed to those declared here.
  ''' </summary>
  <Designer(GetType(SearchListLoadDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "RecordSearch (Load)")> _
Public NotInheritable Class RecordSearchLoad
  Inherits SearchListLoad


#Region " Constructors "

  Public Sub New()
    ' Only forwards to the base constructor. Every argument property starts unassigned until a
    ' workflow binds it.
    MyBase.new()
  End Sub
#End Region


#Region " SearchListLoad Overriden Properties "
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Record Search"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "This provides the ability to search for records."
    End Get
  End Property


  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return ""
    End Get
  End Property

#End Region

#Region " Properties - User Parameters"


  ''' <summary>
  ''' Each argument is optional. An unbound one has no Expression and is skipped when the filter is
  ''' filled, so its filter field keeps the filter type's own default.
  ''' </summary>
  Public Property FULLNAME() As InArgument(Of String)
  Public Property KEYNAME() As InArgument(Of String)
  Public Property FIRSTNAME() As InArgument(Of String)
  Public Property LOOKUPID() As InArgument(Of String)
  Public Property EMAILADDRESS() As InArgument(Of String)
  Public Property ADDRESSBLOCK() As InArgument(Of String)
  Public Property CITY() As InArgument(Of String)
  ''' <summary>
  ''' Nullable types let a bound expression evaluate to Nothing, which is then copied into the
  ''' filter as Nothing rather than as Guid.Empty or False.
  ''' </summary>
  Public Property STATEID() As InArgument(Of Nullable(Of Guid))
  Public Property POSTCODE() As InArgument(Of String)
  Public Property COUNTRYID() As InArgument(Of Nullable(Of Guid))
  ''' <summary>
  ''' These flags are Nullable Boolean for the same reason. A bound flag that evaluates to Nothing
  ''' is passed on as Nothing.
  ''' </summary>
  Public Property ONLYPRIMARYADDRESS() As InArgument(Of Nullable(Of Boolean))
  Public Property EXACTMATCHONLY() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDEINACTIVE() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDEDECEASED() As InArgument(Of Nullable(Of Boolean))
  Public Property CHECKNICKNAME() As InArgument(Of Nullable(Of Boolean))
  Public Property CHECKALIASES() As InArgument(Of Nullable(Of Boolean))
  Public Property CHECKALTERNATELOOKUPIDS() As InArgument(Of Nullable(Of Boolean))
  Public Property FUZZYSEARCHONNAME() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDEOTHERINDIVIDUALS() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDEORGANIZATIONS() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDEFACULTY() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDESTUDENTS() As InArgument(Of Nullable(Of Boolean))
  Public Property INCLUDEALUMNI() As InArgument(Of Nullable(Of Boolean))
  Public Property RELATIONKEYNAME() As InArgument(Of String)
  Public Property RELATIONFIRSTNAME() As InArgument(Of String)

#End Region

#Region " SearchListLoad Overridden Functions "


  ''' <summary>
  ''' Returns an array of record IDs for the search list
  ''' </summary>
  Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, _
                                  ByVal activityContext As CodeActivityContext) As String()

    ' A new filter is built on every call, so values evaluated in one execution never carry over
    ' into the next.
    Dim fd As New Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent.RecordSearchFilterData

    ' Filling must happen before GetIDs, because the filter is the only input the search call
    ' receives besides the provider.
    AssignValuesToFilterData(activityContext, fd)

    Dim result As String()

    ' The array from GetIDs is returned unchanged. Nothing here checks it for Nothing or for an
    ' empty result.
    result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent.RecordSearch.GetIDs(provider, fd)

    Return result

  End Function


  ''' <summary>
  ''' Assign Values to Filter Data
  ''' </summary>
  Private Overloads Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent.RecordSearchFilterData)

    ' Testing Expression separates "not bound" from "bound to Nothing". For example, if only
    ' KEYNAME is bound to "Smith", only fd.KEYNAME is written, and the other 24 filter fields are
    ' never touched.
    If FULLNAME.Expression IsNot Nothing Then
      fd.FULLNAME = FULLNAME.Get(context)
    End If
    If KEYNAME.Expression IsNot Nothing Then
      fd.KEYNAME = KEYNAME.Get(context)
    End If
    If FIRSTNAME.Expression IsNot Nothing Then
      fd.FIRSTNAME = FIRSTNAME.Get(context)
    End If
    If LOOKUPID.Expression IsNot Nothing Then
      fd.LOOKUPID = LOOKUPID.Get(context)
    End If
    If EMAILADDRESS.Expression IsNot Nothing Then
      fd.EMAILADDRESS = EMAILADDRESS.Get(context)
    End If
    If ADDRESSBLOCK.Expression IsNot Nothing Then
      fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
    End If
    If CITY.Expression IsNot Nothing Then
      fd.CITY = CITY.Get(context)
    End If
    ' STATEID.Get yields a Nullable Guid that is assigned as is, so a bound but empty state
    ' reaches the search as Nothing.
    If STATEID.Expression IsNot Nothing Then
      fd.STATEID = STATEID.Get(context)
    End If
    If POSTCODE.Expression IsNot Nothing Then
      fd.POSTCODE = POSTCODE.Get(context)
    End If
    If COUNTRYID.Expression IsNot Nothing Then
      fd.COUNTRYID = COUNTRYID.Get(context)
    End If
    ' From here on, the Boolean options are copied the same way. A bound False is sent as False,
    ' while an unbound flag is left at the filter's default.
    If ONLYPRIMARYADDRESS.Expression IsNot Nothing Then
      fd.ONLYPRIMARYADDRESS = ONLYPRIMARYADDRESS.Get(context)
    End If
    If EXACTMATCHONLY.Expression IsNot Nothing Then
      fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
    End If
    If INCLUDEINACTIVE.Expression IsNot Nothing Then
      fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
    End If
    If INCLUDEDECEASED.Expression IsNot Nothing Then
      fd.INCLUDEDECEASED = INCLUDEDECEASED.Get(context)
    End If
    If CHECKNICKNAME.Expression IsNot Nothing Then
      fd.CHECKNICKNAME = CHECKNICKNAME.Get(context)
    End If
    If CHECKALIASES.Expression IsNot Nothing Then
      fd.CHECKALIASES = CHECKALIASES.Get(context)
    End If
    If CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing Then
      fd.CHECKALTERNATELOOKUPIDS = CHECKALTERNATELOOKUPIDS.Get(context)
    End If
    If FUZZYSEARCHONNAME.Expression IsNot Nothing Then
      fd.FUZZYSEARCHONNAME = FUZZYSEARCHONNAME.Get(context)
    End If
    If INCLUDEOTHERINDIVIDUALS.Expression IsNot Nothing Then
      fd.INCLUDEOTHERINDIVIDUALS = INCLUDEOTHERINDIVIDUALS.Get(context)
    End If
    If INCLUDEORGANIZATIONS.Expression IsNot Nothing Then
      fd.INCLUDEORGANIZATIONS = INCLUDEORGANIZATIONS.Get(context)
    End If
    If INCLUDEFACULTY.Expression IsNot Nothing Then
      fd.INCLUDEFACULTY = INCLUDEFACULTY.Get(context)
    End If
    If INCLUDESTUDENTS.Expression IsNot Nothing Then
      fd.INCLUDESTUDENTS = INCLUDESTUDENTS.Get(context)
    End If
    If INCLUDEALUMNI.Expression IsNot Nothing Then
      fd.INCLUDEALUMNI = INCLUDEALUMNI.Get(context)
    End If
    ' Each assignment writes its own field, so the order of these blocks does not affect the
    ' result. A new argument needs its own property and matching block here.
    If RELATIONKEYNAME.Expression IsNot Nothing Then
      fd.RELATIONKEYNAME = RELATIONKEYNAME.Get(context)
    End If
    ' RELATIONFIRSTNAME is copied the same way as RELATIONKEYNAME. It is the last field filled
    ' before the filter is handed to GetIDs.
    If RELATIONFIRSTNAME.Expression IsNot Nothing Then
      fd.RELATIONFIRSTNAME = RELATIONFIRSTNAME.Get(context)
    End If

  End Sub

#End Region


End Class
End Namespace
