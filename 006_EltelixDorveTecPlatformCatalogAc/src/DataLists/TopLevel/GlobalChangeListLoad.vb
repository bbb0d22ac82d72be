' Loads the list of global changes through the web API client. The base DataListLoad class calls
' GetDataListRows with a service provider and the activity context, and the override evaluates
' FilterData in that context and passes it to GlobalChangeList.GetRows. The CatalogSpec properties
' return fixed strings that name and describe the list.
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
''' Returns a list of global changes.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                "GlobalChangeList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeListLoad

    Inherits DataListLoad(Of GlobalChangeListRow)

    ''' <summary>
    ''' Read only inside GetDataListRows, using the context of the running activity.
    ''' </summary>
    Public Property FilterData As InArgument(Of GlobalChangeListFilterData)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As GlobalChangeListRow()
    ' Passed through untouched: this class neither validates nor fills in filter fields before
    ' GetRows sees them.
    Dim filter As GlobalChangeListFilterData = Me.FilterData.Get(activityContext)
    Return GlobalChangeList.GetRows(provider, filter)
    End Function


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Global Change List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of global changes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property


End Class
End Namespace
