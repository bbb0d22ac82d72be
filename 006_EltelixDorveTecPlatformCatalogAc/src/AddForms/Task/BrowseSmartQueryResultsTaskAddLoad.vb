' Workflow activity that only loads the add-form data for a Browse Smart Query Results task, using
' the context record id supplied by the workflow. It assigns no field values; the task spec XML is
' written by BrowseSmartQueryResultsTaskAddAssignValues. Its catalog overrides repeat the strings
' of the matching save activity.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Task

    ''' <summary>
    ''' Creates a 'Browse Query Results' task for the given smart query instance and assigns it to the selected system roles.
    ''' </summary>
    <Designer(GetType(AddFormLoadDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BrowseSmartQueryResultsTaskAdd (Load)")> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class BrowseSmartQueryResultsTaskAddLoad
        Inherits AddFormLoad(Of WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAddData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAddData
            ' The context record id is forwarded to LoadData unchanged, and no empty-id check
            ' happens here. The ad-hoc query variant has the same shape but calls a different
            ' client class.
            Return WebApiClient.AddForms.Task.BrowseSmartQueryResultsTaskAdd.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Browse Smart Query Results Task Add"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Creates a 'Browse Query Results' task for the given smart query instance and assigns it to the selected system roles"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Task"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' The context record type is Smart Query Instance, while the record type being
                ' added is Task. The only difference in these strings from the ad-hoc variant is
                ' the query kind.
                Return "Smart Query Instance"
            End Get
        End Property
    End Class
End Namespace
