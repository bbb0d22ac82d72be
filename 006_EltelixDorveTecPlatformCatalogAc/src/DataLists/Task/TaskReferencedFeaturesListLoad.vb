' Returns the features referenced by one task. The task's record id comes from the ContextRecordId
' argument at run time and goes, with the service provider, to TaskReferencedFeaturesList.GetRows;
' that array becomes the activity's result. The fixed catalog text labels the list and names
' "Task" as its context record type.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Task

Namespace DataLists.Task
    ''' <summary>
    ''' Displays the features referenced by the given task.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "TaskReferencedFeaturesList (Load)"), _
     System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class TaskReferencedFeaturesListLoad
        Inherits DataListLoad(Of TaskReferencedFeaturesListRow)

        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' The provider is passed straight through, so the service connection is whatever the
        ''' caller supplied. This method keeps nothing between runs.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As TaskReferencedFeaturesListRow()
            Dim actContextRecordId = Me.ContextRecordId.Get(activityContext)
            Dim result As TaskReferencedFeaturesListRow() = TaskReferencedFeaturesList.GetRows(provider, actContextRecordId)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Task Referenced Features List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the features referenced by the given task."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' Names the record type of the id that is bound to ContextRecordId.
                Return "Task"
            End Get
        End Property
    End Class
End Namespace
