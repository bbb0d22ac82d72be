' Runs a record type search as a workflow load activity and returns the matching IDs.
' GetSearchListRows builds a RecordTypeSearchFilterData, has AssignValuesToFilterData copy in the
' NAME and BASETABLENAME string arguments, and passes the filter with the provider to
' RecordTypeSearch.GetIDs. An argument is copied only when an expression is bound to it. Unbound
' arguments leave the matching filter fields at their constructor values.
Namespace SearchLists.RecordType
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "RecordTypeSearch (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class RecordTypeSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Record Type Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search for a record type."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' Both filter inputs here are plain strings, with no nullable wrapper needed, because a string
    ''' argument can already carry Nothing.
    ''' </summary>
    Public Property BASETABLENAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordType.RecordTypeSearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordType.RecordTypeSearchFilterData()
        ' This must run before RecordTypeSearch.GetIDs, which reads the filter. Each call starts
        ' from a new filter.
        AssignValuesToFilterData(activityContext, fd)
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordType.RecordTypeSearch.GetIDs(provider, fd)
        ' The IDs returned by GetIDs are passed back as is.
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordType.RecordTypeSearchFilterData)
        ' The test is on the binding, not the value. For example, with NAME unbound and
        ' BASETABLENAME bound to an expression yielding an empty string, only fd.BASETABLENAME is
        ' written, with that empty string.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.BASETABLENAME.Expression) Is Nothing) Then
            ' The value is evaluated from the activity context at execution time.
            fd.BASETABLENAME = Me.BASETABLENAME.Get(context)
        End If
    End Sub
End Class
End Namespace
