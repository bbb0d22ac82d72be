' Workflow activities for loading constituent data lists and for filling their filter objects.
' Each Load activity reads its ContextRecordId, and FilterData where the list has one, from the
' running activity context. It hands them to the matching list's static GetRows together with the
' provider that the DataListLoad base passes in, and returns that row array unchanged. Each
' FilterAssignValues activity copies only the arguments bound in the workflow onto a filter object
' it is given. That object has the same type as the FilterData of the matching Load activity, so
' it can be filled first and then passed in.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent

#Region "AllConstituentCorrespondenceList"

    ''' <summary>
    ''' The toolbox attribute takes an embedded image resource name and the label shown in the
    ''' designer toolbox. The Designer attribute makes the workflow designer edit this activity with
    ''' DataListLoadDesigner.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "AllConstituentCorrespondenceList (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class AllConstituentCorrespondenceListLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The id of the record the list is about. It is forwarded to GetRows as it is, with no
        ''' check here, so a null or empty id reaches the web call unchanged.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' Optional filter for the list. When it is left unbound, Get yields Nothing, and that
        ''' Nothing is passed to GetRows rather than an empty filter object.
        ''' </summary>
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Called by the DataListLoad base with a provider it has already prepared. The rows come
        ''' only from the list's GetRows call; this override adds no paging, sorting or caching.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListRow()
            ' Argument values exist only for the current activity instance, so they are read
            ' through activityContext on each execution and never stored in fields. Keeping them
            ' out of fields stops one run from leaking values into another.
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)
            Dim _filterData As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData = Me.FilterData.Get(activityContext)

            ' Argument order matters: provider, then record id, then filter. Whatever array
            ' GetRows returns, including an empty one, goes straight back to the base class.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceList.GetRows(provider, _contextRecordId, _filterData)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A fixed name with no dependence on any argument, so every instance of this activity
        ''' reports the same spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "All Constituent Correspondence List"
            End Get
        End Property

        ''' <summary>
        ''' A fixed text used as the activity's catalog description. It does not change the query in
        ''' any way.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns all correspondence for a constituent."
            End Get
        End Property

        ''' <summary>
        ''' Declares that ContextRecordId is read as the id of a record of type Constituent. All
        ''' five Load activities here return this same value.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Fills a caller-supplied AllConstituentCorrespondenceListFilterData rather than building a
    ''' new one. Fields whose arguments are unbound keep the values they already had.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                        "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                        "AllConstituentCorrespondenceList (Filter Assign Values)"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AllConstituentCorrespondenceListFilterAssignValues

        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData)

#Region "Activity Properties"

        ''' <summary>
        ''' Each filter argument is typed with a VALUES type nested in the filter data class,
        ''' matching the type of the field it is copied into.
        ''' </summary>
        Public Property DATEFILTER() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData.DATEFILTERVALUES)

        Public Property CORRESPONDENCETYPECODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData.CORRESPONDENCETYPECODEVALUES)

        Public Property SITEFILTERMODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData.SITEFILTERMODEVALUES)

        Public Property CHANNEL As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData.CHANNELVALUES)

#End Region

#Region "Filter Assign Values"

        ''' <summary>
        ''' Each field is guarded separately, so any mix of bound and unbound arguments works. For
        ''' example, if only CHANNEL is bound, fd.CHANNEL is overwritten while DATEFILTER,
        ''' CORRESPONDENCETYPECODE and SITEFILTERMODE stay as they were on fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AllConstituentCorrespondenceListFilterData)

            ' Testing Expression rather than the value tells "not set in the workflow" apart from
            ' "set to a default value". A bound expression that evaluates to a default still
            ' overwrites the field.
            If (Me.DATEFILTER.Expression IsNot Nothing) Then
                fd.DATEFILTER = Me.DATEFILTER.Get(context)
            End If

            If (Me.CORRESPONDENCETYPECODE.Expression IsNot Nothing) Then
                fd.CORRESPONDENCETYPECODE = Me.CORRESPONDENCETYPECODE.Get(context)
            End If

            If (Me.SITEFILTERMODE.Expression IsNot Nothing) Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If

            If (Me.CHANNEL.Expression IsNot Nothing) Then
                fd.CHANNEL = Me.CHANNEL.Get(context)
            End If

        End Sub

#End Region

    End Class

#End Region

#Region "AlternateLookupIDList"

    ''' <summary>
    ''' Load activity for a list whose GetRows takes only the record id. No FilterData argument is
    ''' declared here and no FilterAssignValues class exists for it in this file.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "AlternateLookupIDList (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class AlternateLookupIDListLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AlternateLookupIDListRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The only input to this list. Null or empty values are passed on without being checked.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Same pattern as the other loads but with one argument fewer. The record id is the only
        ''' thing that narrows the rows returned.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AlternateLookupIDListRow()
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' Two-argument GetRows call. Adding a filter later would need a new argument here and
            ' a matching GetRows overload.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.AlternateLookupIDList.GetRows(provider, _contextRecordId)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A constant name, independent of every argument.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Alternate Lookup ID List"
            End Get
        End Property

        ''' <summary>
        ''' Describes the rows as all alternate lookup IDs of the constituent. Nothing in this class
        ''' limits or filters them.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns all alternate lookup IDs for a constituent."
            End Get
        End Property

        ''' <summary>
        ''' The context record type is shared with every other Load activity in this namespace.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

#End Region

#Region "ConstituencyList"

    ''' <summary>
    ''' Loads a constituent's constituencies. Like AlternateLookupIDListLoad, it takes no filter.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "ConstituencyList (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class ConstituencyListLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituencyListRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The record id is the only input, and it is read once per execution.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Returns exactly what ConstituencyList.GetRows produces for the given provider and id.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituencyListRow()
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' No post-processing, so the order of the rows is whatever GetRows supplies.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituencyList.GetRows(provider, _contextRecordId)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A fixed catalog name for this activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituency List"
            End Get
        End Property

        ''' <summary>
        ''' The description names user-defined constituencies. That matters only as descriptive
        ''' text, since the code applies no such restriction itself.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns the user-defined constituencies for a constituent."
            End Get
        End Property

        ''' <summary>
        ''' The context type is Constituent, as in the other loads.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

#End Region

#Region "ConstituentCorrespondenceRecentDatalist"

    ''' <summary>
    ''' Load activity for recent correspondence. It takes no filter argument, so any limiting to
    ''' "recent" rows is not done in this class.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "ConstituentCorrespondenceRecentDatalist (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentCorrespondenceRecentDatalistLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentCorrespondenceRecentDatalistRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The single input, forwarded as given.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Reads the id from the context and delegates to
        ''' ConstituentCorrespondenceRecentDatalist.GetRows.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentCorrespondenceRecentDatalistRow()
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' The returned array comes straight from the web API client.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentCorrespondenceRecentDatalist.GetRows(provider, _contextRecordId)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A constant spec name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Correspondence Recent Datalist"
            End Get
        End Property

        ''' <summary>
        ''' A fixed description string, the same for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of recent correspondence a constituent has received."
            End Get
        End Property

        ''' <summary>
        ''' Also reports Constituent as the context record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

#End Region

#Region "ConstituentDocumentationList"

    ''' <summary>
    ''' Load activity for documentation rows, with an optional filter that matches
    ''' ConstituentDocumentationListFilterAssignValues.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "ConstituentDocumentationList (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentDocumentationListLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The record id passes straight through to GetRows.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' Takes a ConstituentDocumentationListFilterData. The matching assign activity in this
        ''' file can fill one.
        ''' </summary>
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListFilterData)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Reads both arguments, then makes one GetRows call, so the filter is applied by the
        ''' called list code and not here.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListRow()
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)
            ' An unbound FilterData gives Nothing here, and GetRows receives that Nothing.
            Dim _filterData As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListFilterData = Me.FilterData.Get(activityContext)

            ' Arguments go in the order provider, id, filter, as the three-argument overload
            ' expects.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationList.GetRows(provider, _contextRecordId, _filterData)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A fixed catalog name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Documentation List"
            End Get
        End Property

        ''' <summary>
        ''' A fixed description string.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns all documentation for a constituent."
            End Get
        End Property

        ''' <summary>
        ''' The context type is Constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Copies the documentation type and title onto an existing
    ''' ConstituentDocumentationListFilterData, but only for arguments that are bound.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                        "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                        "ConstituentDocumentationList (Filter Assign Values)"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDocumentationListFilterAssignValues

        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListFilterData)

#Region "Activity Properties"

        ''' <summary>
        ''' Uses the VALUES type nested in the filter data class for the documentation type.
        ''' </summary>
        Public Property DOCUMENTATIONTYPECODE() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)

        ''' <summary>
        ''' A plain string argument. Binding it to an expression that yields an empty string still
        ''' assigns that empty string.
        ''' </summary>
        Public Property TITLE() As InArgument(Of String)

#End Region

#Region "Filter Assign Values"

        ''' <summary>
        ''' Two independent guards. With only TITLE bound, DOCUMENTATIONTYPECODE on fd keeps its
        ''' earlier value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentDocumentationListFilterData)

            ' Leaving the argument unbound is the only way to keep fd's existing value; a bound
            ' argument always overwrites it.
            If (Me.DOCUMENTATIONTYPECODE.Expression IsNot Nothing) Then
                fd.DOCUMENTATIONTYPECODE = Me.DOCUMENTATIONTYPECODE.Get(context)
            End If

            ' No trimming or validation is done; whatever the title expression evaluates to is
            ' stored on fd.
            If (Me.TITLE.Expression IsNot Nothing) Then
                fd.TITLE = Me.TITLE.Get(context)
            End If

        End Sub

#End Region

    End Class

#End Region

#Region "ConstituentEmploymentHistoryList"

    ''' <summary>
    ''' Load activity for employment history. Its FilterData can carry the inactive flag set by the
    ''' matching assign activity.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "ConstituentEmploymentHistoryList (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentEmploymentHistoryListLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryListRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The record id is forwarded unchanged.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' An optional filter object. When unbound it arrives at GetRows as Nothing.
        ''' </summary>
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryListFilterData)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Gets both arguments from the context for this run only, then delegates.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryListRow()
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)
            Dim _filterData As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryListFilterData = Me.FilterData.Get(activityContext)

            ' A single call to the three-argument GetRows, whose result is returned as is.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryList.GetRows(provider, _contextRecordId, _filterData)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A fixed name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Employment History List"
            End Get
        End Property

        ''' <summary>
        ''' A fixed description.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns a list of all employment history for a constituent."
            End Get
        End Property

        ''' <summary>
        ''' The context type is Constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Sets the single INCLUDEINACTIVE field on an existing
    ''' ConstituentEmploymentHistoryListFilterData when its argument is bound.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                        "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                        "ConstituentEmploymentHistoryList (Filter Assign Values)"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentEmploymentHistoryListFilterAssignValues

        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryListFilterData)

#Region "Activity Properties"

        ''' <summary>
        ''' Nullable Boolean, so three states can be passed: True, False, or Nothing.
        ''' </summary>
        Public Property INCLUDEINACTIVE() As InArgument(Of Boolean?)

#End Region

#Region "Filter Assign Values"

        ''' <summary>
        ''' With INCLUDEINACTIVE unbound, fd is left exactly as it was received.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentEmploymentHistoryListFilterData)

            ' Because of this guard, a bound expression yielding Nothing sets the field to
            ' Nothing, while an unbound argument leaves the field's earlier value alone.
            If (Me.INCLUDEINACTIVE.Expression IsNot Nothing) Then
                fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
            End If

        End Sub

#End Region

    End Class

#End Region

#Region "ConstituentFinancialAccountsList"

    ''' <summary>
    ''' Load activity for financial accounts. It has no filter argument and no matching assign
    ''' activity.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                       "ConstituentFinancialAccountsList (Load)"), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentFinancialAccountsListLoad

        Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentFinancialAccountsListRow)

#Region "Activity Properties"

        ''' <summary>
        ''' The only input, passed on as given.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

#End Region

#Region "DataListLoad implementation"

        ''' <summary>
        ''' Reads the id and delegates. The result depends only on the provider and that id.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentFinancialAccountsListRow()
            Dim _contextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' Rows are returned without change.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentFinancialAccountsList.GetRows(provider, _contextRecordId)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' A fixed name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Financial Accounts List"
            End Get
        End Property

        ''' <summary>
        ''' A fixed description.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns all accounts for a constituent."
            End Get
        End Property

        ''' <summary>
        ''' The context type is Constituent, the same as every Load activity here.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

#End Region

End Namespace
