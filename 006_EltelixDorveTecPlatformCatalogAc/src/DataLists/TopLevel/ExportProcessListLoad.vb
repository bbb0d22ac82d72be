' Loads the list of saved export processes through the web API client. The base DataListLoad class
' calls GetDataListRows with a service provider and the activity context, and the override
' evaluates FilterData in that context and forwards it to ExportProcessList.GetRows. The
' CatalogSpec properties return constant strings that name and describe the list.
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
''' List of saved export processes.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                "ExportProcessList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessListLoad

    Inherits DataListLoad(Of ExportProcessListRow)

    ''' <summary>
    ''' Evaluated only in GetDataListRows, against the context of the current execution.
    ''' </summary>
    Public Property FilterData As InArgument(Of ExportProcessListFilterData)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ExportProcessListRow()
    ' No fields are checked or defaulted here; the filter object reaches GetRows exactly as the
    ' workflow built it.
    Dim filter As ExportProcessListFilterData = Me.FilterData.Get(activityContext)
    Return ExportProcessList.GetRows(provider, filter)
    End Function


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Export Process List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "List of saved export processes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property


End Class
End Namespace
