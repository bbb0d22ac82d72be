' A workflow activity that fetches the relationship organization-to-individual data list for one
' context record. GetDataListRows reads ContextRecordId and FilterData from the activity context.
' It passes them, with the given web service provider, to
' RelationshipOrganizationToIndividualList.GetRows and returns the array it receives. FilterData
' has the type that the matching FilterAssignValues activity fills, which includes the
' ONLYCONTACTS setting. The Catalog properties return fixed text for the name, the description and
' the Constituent record type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent

    ''' <summary>
    ''' Tells the workflow designer to show and edit this activity with DataListLoadDesigner.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipOrganizationToIndividualList (Load)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipOrganizationToIndividualListLoad
        Inherits DataListLoad(Of RelationshipOrganizationToIndividualListRow)

        ''' <summary>
        ''' Text ID of the organization record whose individual relationships are listed; it is
        ''' passed on unparsed.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' Filter passed straight to GetRows; this class neither creates it nor changes it.
        ''' </summary>
        Public Property FilterData As InArgument(Of RelationshipOrganizationToIndividualListFilterData)

        ''' <summary>
        ''' Reads both arguments through activityContext and makes one GetRows call. A Nothing ID or
        ''' filter is forwarded without a check, and whatever array comes back, including Nothing,
        ''' is returned unchanged.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As RelationshipOrganizationToIndividualListRow()

            Dim contextRecordIdValue As String = Nothing

            contextRecordIdValue = Me.ContextRecordId.Get(activityContext)

            Dim filterDataValue As RelationshipOrganizationToIndividualListFilterData = Nothing

            filterDataValue = Me.FilterData.Get(activityContext)

            Dim returnType As RelationshipOrganizationToIndividualListRow() = Nothing

            returnType = RelationshipOrganizationToIndividualList.GetRows(provider, contextRecordIdValue, filterDataValue)

            Return returnType
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Organization to Individual List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns a list of all individual relationships for an organization."
            End Get
        End Property

        ''' <summary>
        ''' Marks Constituent as the record type that the context ID refers to.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
