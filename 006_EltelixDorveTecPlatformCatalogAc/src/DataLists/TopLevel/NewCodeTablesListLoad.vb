' Workflow activity that loads the rows of the new code tables list. GetDataListRows evaluates the
' FilterData argument in the activity context. It passes that value, with the web service
' provider, to the list's GetRows call and returns the resulting row array unchanged. The catalog
' properties supply fixed name and description strings.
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
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewCodeTablesList (Load)"), _
   ComponentModel.Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class NewCodeTablesListLoad
    Inherits DataListLoad(Of NewCodeTablesListRow)

    #Region " FilterData "
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _FilterData As InArgument(Of NewCodeTablesListFilterData)
    Public Property FilterData As InArgument(Of NewCodeTablesListFilterData)
        Get
          Return _FilterData
        End Get
        Set(value As InArgument(Of NewCodeTablesListFilterData))
          _FilterData = value
        End Set
    End Property

    #End Region

    Protected Overrides Function GetDataListRows( _
             ByVal provider As DorveTecWebServiceProvider, _
             ByVal activityContext As CodeActivityContext _
    ) As NewCodeTablesListRow()

      ' The evaluated filter goes straight to GetRows. No null check or default is applied here,
      ' so an empty filter argument is passed along as Nothing.
      Dim filterDataValue As NewCodeTablesListFilterData = Me.FilterData.Get(activityContext)
      Dim rows As NewCodeTablesListRow() = NewCodeTablesList.GetRows(provider, filterDataValue)
      Return rows

    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "New Code Tables List"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Displays newly added code tables in the application catalog."
      End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, as the other load activities shown here do.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
