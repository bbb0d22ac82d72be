' Workflow activity that loads the documentation rows for one constituent interaction.
' GetDataListRows evaluates the interaction's record ID and the filter object in the current
' activity context. It passes both, with the web service provider, to
' ConstituentInteractionDocumentationList.GetRows and returns the array unchanged. The catalog
' properties give fixed descriptive text, and the context record type is an interaction, not a
' constituent.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ConstituentInteraction
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.ConstituentInteraction
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInteractionDocumentationList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionDocumentationListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of ConstituentInteractionDocumentationListRow)

        ''' <summary>
        ''' Holds the interaction's ID, not a constituent's ID, as the context record type below
        ''' states.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' This argument has the same type that
        ''' ConstituentInteractionDocumentationListFilterAssignValues fills, so its documentation
        ''' type and title settings reach GetRows through this argument.
        ''' </summary>
        Public Property FilterData As InArgument(Of ConstituentInteractionDocumentationListFilterData)


        ''' <summary>
        ''' Both arguments are evaluated before the single GetRows call. The filter object is passed
        ''' as given, with no defaults applied here.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentInteractionDocumentationListRow()
            Dim rv As ConstituentInteractionDocumentationListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            Dim p_FilterData As ConstituentInteractionDocumentationListFilterData
            p_FilterData = Me.FilterData.Get(activityContext)
            rv = ConstituentInteractionDocumentationList.GetRows(provider, p_ContextRecordId, p_FilterData)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Documentation List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns all documentation for a constituent interaction."
            End Get
        End Property
        ''' <summary>
        ''' This string differs from the "Constituent" used by the constituent lists, because the ID
        ''' here names an interaction record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
    End Class
End Namespace
