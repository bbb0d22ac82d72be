' Workflow activity that loads the rows of the new business processes list. Its only argument is a
' filter data object. GetDataListRows evaluates that object and passes it, with the web service
' provider, to the list's GetRows call, then returns that call's row array directly. The catalog
' properties return fixed name and description strings.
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
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewBusinessProcessesList (Load)"), _
   ComponentModel.Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class NewBusinessProcessesListLoad
    Inherits DataListLoad(Of NewBusinessProcessesListRow)

    #Region " FilterData "
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _FilterData As InArgument(Of NewBusinessProcessesListFilterData)
    Public Property FilterData As InArgument(Of NewBusinessProcessesListFilterData)
        Get
          Return _FilterData
        End Get
        Set(value As InArgument(Of NewBusinessProcessesListFilterData))
          _FilterData = value
        End Set
    End Property


    #End Region

    Protected Overrides Function GetDataListRows( _
             ByVal provider As DorveTecWebServiceProvider, _
             ByVal activityContext As CodeActivityContext _
    ) As NewBusinessProcessesListRow()
      ' The filter value comes from the current activity context and is handed to GetRows as is,
      ' Nothing included, with no checks or defaults added here.
      Dim filterDataValue As NewBusinessProcessesListFilterData = Me.FilterData.Get(activityContext)

      Dim rows As NewBusinessProcessesListRow() = NewBusinessProcessesList.GetRows(provider, filterDataValue)
      Return rows

    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "New Business Processes List"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Displays newly added business processes in the application catalog."
      End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, the same as the other load activities shown here.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class
End Namespace
