' Loads the parameter rows of one smart query as a workflow activity. At run time the
' ContextRecordId argument is read from the activity context and passed, with the web service
' provider, to SmartQueryParametersList.GetRows, and the resulting array is returned unchanged.
' The catalog properties return fixed text that names the list and ties it to the "Smart Query"
' record type.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SmartQuery

Namespace DataLists.SmartQuery
    ''' <summary>
    ''' Displays the parameters defined for the given smart query.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartQueryParametersList (Load)"), _
     System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class SmartQueryParametersListLoad
        Inherits DataListLoad(Of SmartQueryParametersListRow)

        ''' <summary>
        ''' Identifies the smart query whose parameters are listed. Its value is resolved on each
        ''' execution, so separate runs of the activity can target different records.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SmartQueryParametersListRow()
            ' The value has to be read through the activity context because an InArgument holds a
            ' bound expression, not a value, until the workflow runs.
            Dim actContextRecordId = Me.ContextRecordId.Get(activityContext)
            Dim result As SmartQueryParametersListRow() = SmartQueryParametersList.GetRows(provider, actContextRecordId)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Smart Query Parameters List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the parameters defined for the given smart query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Smart Query"
            End Get
        End Property
    End Class
End Namespace
