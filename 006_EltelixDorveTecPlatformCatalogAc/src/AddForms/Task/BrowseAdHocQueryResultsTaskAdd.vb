Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Task

    ''' <summary>
    ''' Creates a 'Browse Query Results' task for the given ad-hoc query and assigns it to the selected system roles
    ''' </summary>
    <Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BrowseAdHocQueryResultsTaskAdd")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseAdHocQueryResultsTaskAdd
        Inherits AddForm(Of WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData)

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
            ' As in the other forms, only a bound argument replaces TASKSPECXML; when it is
            ' unbound, the value in fd stays. The string is passed through without parsing, so its
            ' fields are not validated here.
            If Me.TASKSPECXML.Expression IsNot Nothing Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData
            ' contextRecordId is the ad-hoc query id and goes to LoadData unchanged.
            Return WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAdd.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Browse Ad-hoc Query Results Task Add"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Creates a 'Browse Query Results' task for the given ad-hoc query and assigns it to the selected system roles"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Task"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' The context record type must stay "Ad-hoc Query" across this activity and its
                ' Load and Save counterparts.
                Return "Ad-hoc Query"
            End Get
        End Property
    End Class
End Namespace
