' Backs a workflow activity for a site search list. It reads the optional site criteria from the
' running activity context and copies each one that has a bound expression into a new site filter
' data object. It then passes that object, with the web service provider, to the site search
' client's GetIDs and returns the matching IDs as strings. The catalog properties give the list's
' fixed name and description, and the input arguments are the only per-instance state.
Option Infer On
Option Strict On
Option Explicit On


Imports System.Activities
Imports Microsoft.VisualBasic.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Workflow.CatalogActivities




Namespace SearchLists.Site

    '''--------------------------------------------------------------------------------------
    ''' <summary>
    '''   Represents the SiteSearch Load activity.
    ''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "SiteSearch (Load)")> _
    <System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class SiteSearchLoad
        Inherits SearchListLoad

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the name of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Site Search"
            End Get
        End Property

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the description of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search screen for finding a site."
            End Get
        End Property

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the context record type of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

        ' Main begin
' Main end

        Public Property [ID]() As InArgument(Of Nullable(Of [Guid]))


        ''' <summary>
        ''' Each criterion argument from here down is optional. AssignValuesToFilterData reads it
        ''' only when a workflow expression is bound to it.
        ''' </summary>
        Public Property [SITEID]() As InArgument(Of String)


        Public Property [NAME]() As InArgument(Of String)


        Public Property [SHORTNAME]() As InArgument(Of String)


        Public Property [ACRONYM]() As InArgument(Of String)


        Public Property [SITETYPECODEID]() As InArgument(Of Nullable(Of [Guid]))


        '''--------------------------------------------------------------------------------------
        ''' <returns>
        ''' The search list rows.
        ''' </returns>
        ''' <param name="provider">
        ''' The provider.
        ''' </param>
        ''' <param name="activityContext">
        ''' The activity context.
        ''' </param>
        ''' <remarks>
        ''' Gets the search list rows.
        ''' </remarks>
        Protected Overrides Function GetSearchListRows _
                (
                    provider As DorveTecWebServiceProvider,
                    activityContext As CodeActivityContext
                ) As String()

            ' A new filter object is built on every call, so criteria from one execution cannot
            ' carry into the next. Unbound criteria keep whatever defaults the filter type gives.
            Dim fd As New WebApiClient.SearchLists.Site.SiteSearchFilterData
            ' This has to run before GetIDs, because the search sees only what has been copied
            ' into fd.
            AssignValuesToFilterData(activityContext, fd)

            ' The client's string array is returned as is, with no reshaping or counting here.
            Dim results As String() = WebApiClient.SearchLists.Site.SiteSearch.GetIDs(provider, fd)

            Return results

        End Function

        ''' <summary>
        ''' Copies the bound arguments field by field onto the filter, reading each value through
        ''' the given activity context.
        ''' </summary>
        Private Sub AssignValuesToFilterData _
                (
                    context As CodeActivityContext,
                    fd As WebApiClient.SearchLists.Site.SiteSearchFilterData
                )

            ' These locals hold the nullable GUID values between the Get call and the filter
            ' assignment.
            Dim arg As Nullable(Of Guid)
            Dim arg3 As Nullable(Of Guid)
            ' In a single-line If, every statement after the colon belongs to the Then part. So
            ' the ID filter is written only when the argument is bound. For example, with ID
            ' unbound, fd.ID is left untouched.
            If (ID.Expression IsNot Nothing) Then arg = ID.Get(context) : fd.ID = arg
            If (SITEID.Expression IsNot Nothing) Then fd.SITEID = SITEID.Get(context)
            If (NAME.Expression IsNot Nothing) Then fd.NAME = NAME.Get(context)
            If (SHORTNAME.Expression IsNot Nothing) Then fd.SHORTNAME = SHORTNAME.Get(context)
            If (ACRONYM.Expression IsNot Nothing) Then fd.ACRONYM = ACRONYM.Get(context)
            ' Same pattern as ID. If this were split into two lines, fd.SITETYPECODEID would get
            ' arg3's unset value of Nothing whenever the argument is unbound.
            If (SITETYPECODEID.Expression IsNot Nothing) Then arg3 = SITETYPECODEID.Get(context) : fd.SITETYPECODEID = arg3

        End Sub

    End Class

End Namespace
