' Workflow activity that only loads the add-form data for a Browse Ad-hoc Query Results task,
' using the context record id supplied by the workflow. It assigns no field values; the task spec
' XML is written by BrowseAdHocQueryResultsTaskAddAssignValues. Its catalog overrides return the
' same fixed strings as the matching add-form and save activities.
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
    <Designer(GetType(AddFormLoadDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BrowseAdHocQueryResultsTaskAdd (Load)")> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class BrowseAdHocQueryResultsTaskAddLoad
        Inherits AddFormLoad(Of WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.Task.BrowseAdHocQueryResultsTaskAddData
            ' The context record id is passed to LoadData unchanged. Unlike the SQL view spec
            ' form, this load is tied to a context record, and no empty-id check happens here.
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
                ' The context record type is Ad-hoc Query, while the record type being added is
                ' Task. Both values are repeated in the add-form and save activities.
                Return "Ad-hoc Query"
            End Get
        End Property
    End Class
End Namespace
