' Loads the list of reports built from ad-hoc queries, as a workflow activity with no input
' arguments. GetDataListRows calls AdHocQueryReportList.GetRows with only the service provider and
' returns its array unchanged. The catalog properties give a constant name and description and an
' empty context record type, and the activity reads no record id.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Provides a list of reports that were created from an ad-hoc query.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AdHocQueryReportList (Load)"), _
     Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class AdHocQueryReportListLoad
        Inherits DataListLoad(Of AdHocQueryReportListRow)

        ''' <summary>
        ''' The activity context is part of the override signature but is not read, since the
        ''' activity declares no arguments.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As AdHocQueryReportListRow()
            Dim result As AdHocQueryReportListRow() = AdHocQueryReportList.GetRows(provider)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Ad-hoc Query Report List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Provides a list of reports that were created from an ad-hoc query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
