' A workflow activity that loads the relationship manager data list for a constituent.
' GetDataListRows reads only ContextRecordId from the activity context. It passes that value, with
' the web service provider it is given, to RelationshipManagerDataList.GetRows and returns those
' rows as received. Unlike the relationship list loads beside it, it declares no FilterData
' argument, so no filter object takes part in the call. The Catalog properties return fixed name,
' description and record-type text.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipManagerDataList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class RelationshipManagerDataListLoad
        Inherits DataListLoad(Of RelationshipManagerDataListRow)

        ''' <summary>
        ''' The only input to the load: the ID of the constituent record whose managers are listed.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' A Nothing or empty context ID is not checked here and goes straight to GetRows, so any
        ''' handling of it is left to that call.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As RelationshipManagerDataListRow()

            Dim contextRecordIdValue As String = Nothing

            contextRecordIdValue = Me.ContextRecordId.Get(activityContext)

            Dim returnType As RelationshipManagerDataListRow() = Nothing

            returnType = RelationshipManagerDataList.GetRows(provider, contextRecordIdValue)

            Return returnType
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Manager Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "List of relationship managers on a constituent"
            End Get
        End Property

        ''' <summary>
        ''' Ties the list to Constituent records, matching the single context ID argument above.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
