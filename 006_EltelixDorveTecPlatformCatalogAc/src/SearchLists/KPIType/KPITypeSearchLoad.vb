' Runs a KPI type search as a workflow load activity and returns the matching IDs.
' GetSearchListRows builds a KPITypeSearchFilterData and hands it to AssignValuesToFilterData.
' That method copies NAME, CONTEXTRECORDTYPEID and GOALTYPECODE from the workflow context, but
' only those bound to an expression. The filled filter and the provider then go to
' KPITypeSearch.GetIDs, whose ID array becomes the result.
Namespace SearchLists.KPIType
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "KPITypeSearch (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class KPITypeSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "KPI Type Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search for a KPI type"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property CONTEXTRECORDTYPEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' The argument type is the enumeration nested in the filter data class, so the value can be
    ''' assigned directly to fd.GOALTYPECODE without conversion.
    ''' </summary>
    Public Property GOALTYPECODE() As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPIType.KPITypeSearchFilterData.GOALTYPECODEVALUES)
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPIType.KPITypeSearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPIType.KPITypeSearchFilterData()
        ' The filter must be populated before GetIDs is called, since GetIDs sends whatever the
        ' filter holds at that moment.
        AssignValuesToFilterData(activityContext, fd)
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPIType.KPITypeSearch.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPIType.KPITypeSearchFilterData)
        ' An argument with no bound expression is skipped, so the filter field keeps its
        ' constructor default. For example, with only NAME bound to an expression that yields the
        ' text KPI, the filter gets NAME set to that text and nothing else changes.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.CONTEXTRECORDTYPEID.Expression) Is Nothing) Then
            fd.CONTEXTRECORDTYPEID = Me.CONTEXTRECORDTYPEID.Get(context)
        End If
        ' An enumeration argument has no Nothing value. Without this binding check, an unbound
        ' GOALTYPECODE would overwrite the filter's default with the enumeration's zero member,
        ' which Get returns for an unset value.
        If (Not (Me.GOALTYPECODE.Expression) Is Nothing) Then
            ' The enumeration value is read from the context at run time, so it can differ from
            ' one execution to the next.
            fd.GOALTYPECODE = Me.GOALTYPECODE.Get(context)
        End If
    End Sub
End Class
End Namespace
