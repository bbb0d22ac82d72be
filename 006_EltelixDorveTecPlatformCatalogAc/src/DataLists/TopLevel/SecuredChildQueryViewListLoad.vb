' Defines a workflow activity that loads the secured child query view list's rows through the web
' API client. Its one override hands the service provider to SecuredChildQueryViewList.GetRows and
' returns the array it gets back. The other overrides return fixed catalog metadata strings. There
' is no filter input, so every run calls GetRows with nothing but the provider.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
''' <summary>
''' The attributes choose the toolbox icon resource and label, and attach DataListLoadDesigner as
''' the design-time editor.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SecuredChildQueryViewList (Load)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
Public NotInheritable Class SecuredChildQueryViewListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SecuredChildQueryViewListRow)

    ''' <summary>
    ''' The rows depend only on the provider, and the array from GetRows is returned as is, with no
    ''' filtering, sorting or counting added here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SecuredChildQueryViewListRow()
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SecuredChildQueryViewListRow()
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SecuredChildQueryViewList.GetRows(provider)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Secured Child Query View List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list of securable child query views."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class
End Namespace
