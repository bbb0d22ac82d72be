' Workflow activity that loads the rows of the constituent stewardship plan documentation data
' list through the web API client. GetDataListRows reads the context record ID and the filter from
' the activity context and passes them, with the service provider, to
' ConstituentStewardshipPlanDocumentationList.GetRows, then returns that array unchanged. The
' filter type is the same one that ConstituentStewardshipPlanDocumentationListFilterAssignValues
' fills. The three read-only catalog properties return fixed name, description and context record
' type strings.
Option Strict On
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent


Namespace DataLists.Constituent
<Designer(GetType(DataListLoadDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentStewardshipPlanDocumentationList (Load)")> _
Public NotInheritable Class ConstituentStewardshipPlanDocumentationListLoad
	Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentStewardshipPlanDocumentationListRow)

    Public Property ContextRecordId As InArgument(Of String)
    Public Property FilterData As InArgument(Of ConstituentStewardshipPlanDocumentationListFilterData)

    ''' <summary>
    ''' Both arguments are evaluated against activityContext at the time of the call, so they carry
    ''' the values bound for this execution. The provider parameter is passed straight to GetRows
    ''' without being inspected.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentStewardshipPlanDocumentationListRow()
        Dim p1 As String = Me.ContextRecordId.Get(activityContext)
        Dim p2 As ConstituentStewardshipPlanDocumentationListFilterData = Me.FilterData.Get(activityContext)
        Return ConstituentStewardshipPlanDocumentationList.GetRows(provider, p1, p2)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Stewardship Plan Documentation List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list of all stewardship plan documentation for the given constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
