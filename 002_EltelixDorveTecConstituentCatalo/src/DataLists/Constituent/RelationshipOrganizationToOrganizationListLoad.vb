' A workflow activity that loads the relationship organization-to-organization data list for one
' context record. GetDataListRows reads ContextRecordId and FilterData from the activity context.
' It passes them, with the web service provider it receives, to
' RelationshipOrganizationToOrganizationList.GetRows and returns the rows from that call as
' received. The filter argument has the type that the matching FilterAssignValues activity fills.
' The Catalog properties provide fixed name, description and Constituent record-type text for the
' list.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipOrganizationToOrganizationList (Load)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToOrganizationListLoad
        Inherits DataListLoad(Of RelationshipOrganizationToOrganizationListRow)

        ''' <summary>
        ''' Text ID of the organization record whose organization relationships are listed; it is
        ''' not checked here.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' Filter handed to GetRows as is; this class does not build or change it.
        ''' </summary>
        Public Property FilterData As InArgument(Of RelationshipOrganizationToOrganizationListFilterData)

        ''' <summary>
        ''' Both values are fetched through activityContext first, since InArgument values are read
        ''' from the running activity context. They then go unchanged into the single GetRows call,
        ''' and its array is returned without any post-processing.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As RelationshipOrganizationToOrganizationListRow()

            Dim contextRecordIdValue As String = Nothing

            contextRecordIdValue = Me.ContextRecordId.Get(activityContext)

            Dim filterDataValue As RelationshipOrganizationToOrganizationListFilterData = Nothing

            filterDataValue = Me.FilterData.Get(activityContext)

            Dim returnType As RelationshipOrganizationToOrganizationListRow() = Nothing

            returnType = RelationshipOrganizationToOrganizationList.GetRows(provider, contextRecordIdValue, filterDataValue)

            Return returnType
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Organization to Organization List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns a list of all organization relationships for an organization."
            End Get
        End Property

        ''' <summary>
        ''' Names Constituent as the record type for the context ID used by this list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
