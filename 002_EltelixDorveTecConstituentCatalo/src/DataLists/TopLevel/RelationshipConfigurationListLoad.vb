' Workflow activity that fetches relationship configuration list rows through the web service
' provider it is given. GetDataListRows reads the filter data argument at run time and passes it,
' with the provider, to the client GetRows call. It returns that array unchanged. The three
' read-only properties give the DataListLoad base a catalog name, a description and an empty
' context record type.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

    ''' <summary>
    ''' This datalist returns a list of relationship types with configuration options.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipConfigurationList (Load)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <Designer(GetType(DataListLoadDesigner))>
   Public NotInheritable Class RelationshipConfigurationListLoad
      Inherits DataListLoad(Of RelationshipConfigurationListRow)

#Region "Dynamic Arguments"

      ''' <summary>
      ''' Can be fed from a RelationshipConfigurationListFilterAssignValues activity, which fills
      ''' this same filter data type.
      ''' </summary>
      Public Property FilterData As InArgument(Of RelationshipConfigurationListFilterData)

#End Region

#Region "GetDataListRows"

      Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As RelationshipConfigurationListRow()

         ' Evaluated on each execution, so each run uses the filter value current in that workflow
         ' instance. No filtering or sorting is done here; the rows come back exactly as GetRows
         ' returns them.
         Dim loclFilterData As RelationshipConfigurationListFilterData = Me.FilterData.Get(activityContext)

         Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.RelationshipConfigurationList.GetRows(provider, loclFilterData)

      End Function

#End Region

#Region "DataListSpec Override Properties"

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Relationship Configuration List"
         End Get
      End Property


      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This datalist returns a list of relationship types with configuration options."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            Return ""
         End Get
      End Property

#End Region

   End Class

End Namespace
