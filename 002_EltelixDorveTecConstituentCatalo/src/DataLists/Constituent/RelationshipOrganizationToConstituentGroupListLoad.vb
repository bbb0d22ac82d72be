' A workflow activity that loads the list of relationships between an organization and a
' constituent group for one context record. GetDataListRows reads ContextRecordId and FilterData
' from the activity context. It calls RelationshipOrganizationToConstituentGroupList.GetRows with
' the provider and both values, then returns the resulting array as received. The FilterData type
' is the one the matching FilterAssignValues activity fills, so that activity's output can be
' bound here. The Catalog properties give fixed text for the list's name, its description and its
' Constituent context record type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipOrganizationToConstituentGroupList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToConstituentGroupListLoad
        Inherits DataListLoad(Of RelationshipOrganizationToConstituentGroupListRow)

        ''' <summary>
        ''' Text ID of the record the list is loaded for; it is not validated in this class.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' Filter object passed through to GetRows; this class neither builds nor alters it.
        ''' </summary>
        Public Property FilterData As InArgument(Of RelationshipOrganizationToConstituentGroupListFilterData)

        ''' <summary>
        ''' Arguments are evaluated against activityContext before the call, because InArgument
        ''' values can only be read through the running context. A Nothing filter or ID is forwarded
        ''' as is, and so are the returned rows.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As RelationshipOrganizationToConstituentGroupListRow()

            Dim contextRecordIdValue As String = Nothing

            contextRecordIdValue = Me.ContextRecordId.Get(activityContext)

            Dim filterDataValue As RelationshipOrganizationToConstituentGroupListFilterData = Nothing

            filterDataValue = Me.FilterData.Get(activityContext)

            Dim returnType As RelationshipOrganizationToConstituentGroupListRow() = Nothing

            returnType = RelationshipOrganizationToConstituentGroupList.GetRows(provider, contextRecordIdValue, filterDataValue)

            Return returnType
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Organization to Constituent Group List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "A list of relationships between an organization and a constituent group."
            End Get
        End Property

        ''' <summary>
        ''' Gives Constituent as the record type the context ID is expected to belong to.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
