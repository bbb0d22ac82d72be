Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Task

    ''' <summary>
    ''' There is no load step and no catalog metadata. This only sets TASKSPECXML on form data it is
    ''' given.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BrowseAdHocQueryResultsTaskAdd (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseAdHocQueryResultsTaskAddAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData)

        ''' <summary>
        ''' Fields:
        ''' <list type="bullet">
        ''' <item>Id: The GUID or primary key of the ad-hoc query to execute to obtain the results for review on the task.</item>
        ''' <item>Name: The unique name of the ad-hoc query</item>
        ''' <item>Description: The description of the ad-hoc query</item>
        ''' <item>RecordType: The name of the record type of the rows returned by the ad-hoc query. This indicates to the user which type of record is returned by each row and controls the record actions that are available.</item>
        ''' </list>
        ''' </summary>
        Public Property TASKSPECXML As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData)
            ' The XML is copied as one string, and nothing here checks that it holds the Id, Name,
            ' Description and RecordType fields. An unbound argument leaves the existing XML in
            ' place.
            If Me.TASKSPECXML.Expression IsNot Nothing Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
        End Sub

    End Class
End Namespace
