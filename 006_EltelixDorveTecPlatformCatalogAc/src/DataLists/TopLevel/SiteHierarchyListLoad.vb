' Defines a workflow activity that returns the site hierarchy list's rows. GetDataListRows passes
' only the service provider to SiteHierarchyList.GetRows, so the call carries no filter, and it
' returns the array as received. The remaining overrides are constant catalog labels.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
''' <summary>
''' The toolbox label and icon come from ActivityToolboxInfo, and DataListLoadDesigner is the editor
''' attached for design time.
''' </summary>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SiteHierarchyList (Load)")> _
Public NotInheritable Class SiteHierarchyListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteHierarchyListRow)

    ''' <summary>
    ''' The array is returned as received, so any ordering or nesting in it comes from GetRows and
    ''' not from this class.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteHierarchyListRow()
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteHierarchyListRow()
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SiteHierarchyList.GetRows(provider)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Site Hierarchy List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "List of all sites in the system in a hierarchical format."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class
End Namespace
