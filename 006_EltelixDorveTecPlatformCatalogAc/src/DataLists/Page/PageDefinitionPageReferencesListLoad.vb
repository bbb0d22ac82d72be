' A workflow activity that loads the references to one page record. GetDataListRows reads
' ContextRecordId from the activity context and passes it, with the service provider, to
' PageDefinitionPageReferencesList.GetRows. The returned row array goes back to the DataListLoad
' base. The overridden strings describe the list as catalog metadata.
Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Expressions
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Page


Namespace DataLists.Page
  
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "PageDefinitionPageReferencesList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class PageDefinitionPageReferencesListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Page.PageDefinitionPageReferencesListRow)
    
        ''' <summary>
        ''' This is the id of the page record whose references are loaded. It is resolved at
        ''' execution time from whatever expression the workflow binds.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

    
        ''' <summary>
        ''' There is no filter argument, so the id is the lookup's only input besides the provider.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Page.PageDefinitionPageReferencesListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Return PageDefinitionPageReferencesList.GetRows(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Definition Page References List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays information about the shell pages that link to the given page."
            End Get
        End Property

        ''' <summary>
        ''' This names the record kind that ContextRecordId is expected to identify.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Page"
            End Get
        End Property
    
    End Class
  
End Namespace
