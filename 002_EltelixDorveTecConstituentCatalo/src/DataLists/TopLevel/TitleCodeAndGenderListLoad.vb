' Workflow activity that loads title code and gender rows through the provider passed in by the
' DataListLoad base. GetDataListRows evaluates the FilterData argument in the current context and
' forwards it, with the provider, to the client GetRows call. It returns that array untouched. The
' read-only properties describe the list to the catalog, and its context record type is an empty
' string.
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
    ''' A list of title codes with gender.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "TitleCodeAndGenderList (Load)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <Designer(GetType(DataListLoadDesigner))>
   Public NotInheritable Class TitleCodeAndGenderListLoad
      Inherits DataListLoad(Of TitleCodeAndGenderListRow)

#Region "Dynamic Arguments"

      ''' <summary>
      ''' Matches the type filled by TitleCodeAndGenderListFilterAssignValues, whose INCLUDEINACTIVE
      ''' and ID values reach GetRows through this argument.
      ''' </summary>
      Public Property FilterData As InArgument(Of TitleCodeAndGenderListFilterData)

#End Region

#Region "GetDataListRows"

      Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As TitleCodeAndGenderListRow()

         ' Taken fresh from the activity context on each run; nothing here inspects or adjusts the
         ' filter before the call.
         Dim loclFilterData As TitleCodeAndGenderListFilterData = Me.FilterData.Get(activityContext)

         Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.TitleCodeAndGenderList.GetRows(provider, loclFilterData)

      End Function

#End Region

#Region "DataListSpec Override Properties"

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Title code and gender list"
         End Get
      End Property


      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "A list of title codes with gender."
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
