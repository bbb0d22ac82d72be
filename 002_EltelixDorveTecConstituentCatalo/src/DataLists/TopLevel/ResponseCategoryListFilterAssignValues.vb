' Workflow activity that copies an optional include-inactive flag onto
' ResponseCategoryListFilterData, the filter type that ResponseCategoryListLoad takes. The flag is
' copied only when an expression is bound to the argument.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    ''' <summary>
    ''' Lists all response categories.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseCategoryList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class ResponseCategoryListFilterAssignValues
      Inherits DataListFilterAssignValues(Of ResponseCategoryListFilterData)

#Region "Dynamic Arguments"

      Public Property INCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

#End Region

#Region "AssignValuesToFilterData"

      Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As ResponseCategoryListFilterData)

         ' Guarding on Expression means an argument left empty in the designer does not overwrite
         ' fd.INCLUDEINACTIVE. A bound expression that yields Nothing does overwrite it.
         If (Me.INCLUDEINACTIVE.Expression IsNot Nothing) Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)

      End Sub

#End Region

   End Class

End Namespace
