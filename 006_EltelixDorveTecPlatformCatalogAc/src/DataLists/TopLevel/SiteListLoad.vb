' Defines a workflow activity that returns the site list's rows through the web API client.
' Because it has no filter argument, GetDataListRows passes only the service provider to
' SiteList.GetRows and returns that array. The name, description and context record type are fixed
' strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
''' <summary>
''' The attributes set the toolbox icon resource and label, and attach DataListLoadDesigner for
''' design time.
''' </summary>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SiteList (Load)")> _
Public NotInheritable Class SiteListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteListRow)

    ''' <summary>
    ''' Nothing from the activity context reaches the query, so two runs against the same provider
    ''' call GetRows with the same argument.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteListRow()
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteListRow()
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteList.GetRows(provider)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Site List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "List of all sites in the system."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class
End Namespace
