Option Infer On
Option Strict On
Option Explicit On


Imports System.Activities
Imports Microsoft.VisualBasic.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Workflow.CatalogActivities




Namespace SearchLists.SmartQuery

    '''--------------------------------------------------------------------------------------
    ''' <summary>
    '''   Represents the Smart Query Search Load activity.
    ''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "SmartQuerySearch (Load)")> _
    <System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class SmartQuerySearchLoad
        Inherits SearchListLoad

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the name of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Smart Query Search"
            End Get
        End Property

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the description of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search for a smart query."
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

        Public Property [NAME]() As InArgument(Of String)


        Public Property [RECORDTYPEID]() As InArgument(Of Nullable(Of [Guid]))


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

            ' A new filter object is built on every run, so no filter value carries over from an
            ' earlier execution of this activity.
            Dim fd As New WebApiClient.SearchLists.SmartQuery.SmartQuerySearchFilterData
            ' The filters must be filled in before the lookup below, which receives the filter
            ' object as it stands at that point.
            AssignValuesToFilterData(activityContext, fd)

            ' The IDs from the web service are returned as they come, with no filtering or
            ' reordering here.
            Dim results As String() = WebApiClient.SearchLists.SmartQuery.SmartQuerySearch.GetIDs(provider, fd)

            Return results

        End Function

        ''' <summary>
        ''' Copies only the workflow arguments that are bound in the designer into the filter data.
        ''' </summary>
        Private Sub AssignValuesToFilterData _
                (
                    context As CodeActivityContext,
                    fd As WebApiClient.SearchLists.SmartQuery.SmartQuerySearchFilterData
                )

            Dim arg As Nullable(Of Guid)
            ' An unbound argument has no Expression, so it is skipped and the filter field keeps
            ' whatever the new object holds. A bound argument that evaluates to Nothing is still
            ' copied.
            If (NAME.Expression IsNot Nothing) Then fd.NAME = NAME.Get(context)
            ' The colon joins two statements, and both belong to the single-line If. The nullable
            ' value is read and assigned only when RECORDTYPEID is bound.
            If (RECORDTYPEID.Expression IsNot Nothing) Then arg = RECORDTYPEID.Get(context) : fd.RECORDTYPEID = arg

        End Sub

    End Class

End Namespace
