' Workflow activity that lists the responses recorded for one constituent interaction.
' GetDataListRows evaluates the interaction's record ID in the activity context. It passes that ID
' and the web service provider to ConstituentInteractionResponseList.GetRows and returns the rows
' as received. No filter argument exists for this list, and the catalog properties return constant
' strings.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ConstituentInteraction
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.ConstituentInteraction
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInteractionResponseList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionResponseListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of ConstituentInteractionResponseListRow)

        ''' <summary>
        ''' Identifies the interaction whose responses are loaded. The activity does no lookup or
        ''' conversion on it.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)


        ''' <summary>
        ''' Makes one GetRows call per execution and forwards its array unchanged, including when
        ''' the array is empty.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentInteractionResponseListRow()
            Dim rv As ConstituentInteractionResponseListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            rv = ConstituentInteractionResponseList.GetRows(provider, p_ContextRecordId)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Response List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all responses for a given interaction."
            End Get
        End Property
        ''' <summary>
        ''' Tells the catalog that the context ID refers to an interaction, which matches the
        ''' description's "given interaction".
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
    End Class
End Namespace
