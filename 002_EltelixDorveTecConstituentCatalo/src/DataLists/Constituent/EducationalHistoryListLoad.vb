' Workflow activity that loads a constituent's educational history data list through the web API
' client. Unlike the filtered lists, it takes only ContextRecordId, which GetDataListRows
' evaluates in the activity context and passes with the provider to
' EducationalHistoryList.GetRows. The rows that call returns are handed back unchanged. The
' catalog name, description and context record type are fixed strings.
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
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "EducationalHistoryList (Load)")> _
Public NotInheritable Class EducationalHistoryListLoad
	Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.EducationalHistoryListRow)

    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' With no filter argument, the result depends only on the provider and the context record ID
    ''' passed to GetRows, so two runs with the same ID make the same request.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As EducationalHistoryListRow()
        Dim p1 As String = Me.ContextRecordId.Get(activityContext)
        Return EducationalHistoryList.GetRows(provider, p1)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns the education history for a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
