Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace AddForms.Task

    ''' <summary>
    ''' This only sets TASKSPECXML on form data it is given. It has no load step and no catalog
    ''' metadata.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BrowseSmartQueryResultsTaskAdd (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseSmartQueryResultsTaskAddAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAddData)

        ''' <summary>
        ''' Fields:
        ''' <list type="bullet">
        ''' <item>Id: The GUID or primary key of the smart query instance to execute to obtain the results for review on the task.</item>
        ''' <item>Name: The unique name of the smart query instance</item>
        ''' <item>Description: The description of the smart query instance</item>
        ''' <item>RecordType: The name of the record type of the rows returned by the smart query instance. This indicates to the user which type of record is returned by each row and controls the record actions that are available.</item>
        ''' </list>
        ''' </summary>
        Public Property TASKSPECXML As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAddData)
            ' An unbound argument keeps the existing XML. A bound one replaces the whole string
            ' without parsing, so the Id, Name, Description and RecordType fields are not checked
            ' here.
            If Me.TASKSPECXML.Expression IsNot Nothing Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
        End Sub

    End Class
End Namespace
