' Loads the list of saved import processes through the web API client. The base DataListLoad class
' calls GetDataListRows with a service provider and the activity context, and the override
' evaluates FilterData and forwards it to ImportProcessList.GetRows. The three CatalogSpec
' properties return fixed strings that name and describe the list.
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
''' List of saved import processes.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                "ImportProcessList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ImportProcessListLoad

    Inherits DataListLoad(Of ImportProcessListRow)

    ''' <summary>
    ''' Evaluated only in GetDataListRows, against the context of the current execution.
    ''' </summary>
    Public Property FilterData As InArgument(Of ImportProcessListFilterData)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ImportProcessListRow()
    ' No defaults are applied here; ImportProcessList.GetRows receives the filter object exactly
    ' as the workflow supplied it.
    Dim filter As ImportProcessListFilterData = Me.FilterData.Get(activityContext)
    Return ImportProcessList.GetRows(provider, filter)
    End Function


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Import Process List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "List of saved import processes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property


End Class
End Namespace
