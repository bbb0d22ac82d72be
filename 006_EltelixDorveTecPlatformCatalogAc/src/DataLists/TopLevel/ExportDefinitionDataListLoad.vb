' Loads export definition rows for a workflow through the web API client. The base DataListLoad
' class calls GetDataListRows with a service provider and the activity context, and this override
' reads the FilterData argument and passes it straight to ExportDefinitionDataList.GetRows. The
' three CatalogSpec properties only return fixed strings that describe this list.
Imports System.Activities
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebApi.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
''' <summary>
''' Returns a list of a Export Definitions.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                "ExportDefinitionDataList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportDefinitionDataListLoad

    Inherits DataListLoad(Of ExportDefinitionDataListRow)

    ''' <summary>
    ''' Bound in the workflow; its value is read only inside GetDataListRows, when the rows are
    ''' fetched.
    ''' </summary>
    Public Property FilterData As InArgument(Of ExportDefinitionDataListFilterData)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ExportDefinitionDataListRow()
    ' The filter is handed on exactly as the argument evaluates, so any filter field left unset
    ' reaches GetRows with whatever value the object already carries.
    Dim filter As ExportDefinitionDataListFilterData = Me.FilterData.Get(activityContext)
    Return ExportDefinitionDataList.GetRows(provider, filter)
    End Function


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Export Definition Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of a Export Definitions."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property


End Class
End Namespace
