' Workflow activity that loads the rows of the KPI instance value save status list. It takes a
' filter data object as its one argument and evaluates it in GetDataListRows. It then passes that
' object, with the web service provider, to the list's GetRows call and returns the row array that
' call produces. The remaining overrides supply fixed catalog name and description strings.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

  ''' <summary>
  ''' The Designer attribute attaches the shared data list load designer. The toolbox attribute
  ''' supplies the icon and label for this activity.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   DebuggerNonUserCode(), _
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIInstanceValueSaveStatusList (Load)"), _
   ComponentModel.Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class KPIInstanceValueSaveStatusListLoad
    Inherits DataListLoad(Of KPIInstanceValueSaveStatusListRow)

    #Region " FilterData "
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _FilterData As InArgument(Of KPIInstanceValueSaveStatusListFilterData)
    Public Property FilterData As InArgument(Of KPIInstanceValueSaveStatusListFilterData)
        Get
          Return _FilterData
        End Get
        Set(value As InArgument(Of KPIInstanceValueSaveStatusListFilterData))
          _FilterData = value
        End Set
    End Property


    #End Region

    Protected Overrides Function GetDataListRows( _
             ByVal provider As DorveTecWebServiceProvider, _
             ByVal activityContext As CodeActivityContext _
    ) As KPIInstanceValueSaveStatusListRow()
      ' The filter is read through the current activity context. Whatever it holds, including
      ' Nothing, goes to GetRows unchanged, since no check is made here.
      Dim filterDataValue As KPIInstanceValueSaveStatusListFilterData = Me.FilterData.Get(activityContext)

      Dim rows As KPIInstanceValueSaveStatusListRow() = KPIInstanceValueSaveStatusList.GetRows(provider, filterDataValue)
      Return rows

    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "KPI Instance Value Save Status List"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Returns a status list for the KPI instance value save business process."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class
End Namespace
