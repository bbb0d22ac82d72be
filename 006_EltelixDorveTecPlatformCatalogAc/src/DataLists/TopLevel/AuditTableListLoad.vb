' Lists the audit tables together with whether auditing is enabled for each, through a workflow
' activity with no arguments. GetDataListRows sends only the service provider to
' AuditTableList.GetRows and returns the array it receives. The catalog name and description are
' fixed strings, and the context record type is empty, as it is for the other lists here that take
' no record id.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    ''' <summary>
    ''' List names of all Audit tables and whether auditing is enabled or not for that table.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AuditTableList (Load)"), _
     Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class AuditTableListLoad
        Inherits DataListLoad(Of AuditTableListRow)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As AuditTableListRow()
            ' The call carries no filter, and this activity removes no rows, so every row GetRows
            ' returns is handed on.
            Dim result As AuditTableListRow() = AuditTableList.GetRows(provider)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Audit Table List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "List names of all Audit tables and whether auditing is enabled or not for that table."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
