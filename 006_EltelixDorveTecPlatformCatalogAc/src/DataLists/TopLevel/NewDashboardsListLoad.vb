' Workflow activity that loads the rows of the new dashboards list. GetDataListRows reads the
' FilterData argument through the activity context. It passes that value, with the web service
' provider, to the list's GetRows call and returns the row array unchanged. The three catalog
' properties return fixed strings for the name, the description and the context record type.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   DebuggerNonUserCode(), _
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewDashboardsList (Load)"), _
   ComponentModel.Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class NewDashboardsListLoad
    Inherits DataListLoad(Of NewDashboardsListRow)

    #Region " FilterData "
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _FilterData As InArgument(Of NewDashboardsListFilterData)
    Public Property FilterData As InArgument(Of NewDashboardsListFilterData)
        Get
          Return _FilterData
        End Get
        Set(value As InArgument(Of NewDashboardsListFilterData))
          _FilterData = value
        End Set
    End Property

    #End Region

    Protected Overrides Function GetDataListRows( _
             ByVal provider As DorveTecWebServiceProvider, _
             ByVal activityContext As CodeActivityContext _
    ) As NewDashboardsListRow()

      ' Whatever the filter argument evaluates to, including Nothing, is handed to GetRows without
      ' a check. The returned array is passed back exactly as received.
      Dim filterDataValue As NewDashboardsListFilterData = Me.FilterData.Get(activityContext)
      Dim rows As NewDashboardsListRow() = NewDashboardsList.GetRows(provider, filterDataValue)
      Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "New Dashboards List"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Displays newly added dashboards in the application catalog."
      End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, the same value the other load activities shown here return.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
