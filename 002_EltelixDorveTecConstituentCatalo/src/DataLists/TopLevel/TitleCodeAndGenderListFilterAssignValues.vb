' Copies two optional filter values, the include-inactive flag and an ID, from workflow arguments
' onto TitleCodeAndGenderListFilterData for use by TitleCodeAndGenderListLoad. Each value is
' checked on its own, so binding only one of them leaves the other field of fd unchanged.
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
    ''' A list of title codes with gender.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "TitleCodeAndGenderList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class TitleCodeAndGenderListFilterAssignValues
      Inherits DataListFilterAssignValues(Of TitleCodeAndGenderListFilterData)

#Region "Dynamic Arguments"

      Public Property INCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

      Public Property ID As InArgument(Of Nullable(Of Guid))

#End Region

#Region "AssignValuesToFilterData"

      Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As TitleCodeAndGenderListFilterData)

         If (Me.INCLUDEINACTIVE.Expression IsNot Nothing) Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
         ' Example: with only ID bound, fd.ID gets the evaluated Guid and fd.INCLUDEINACTIVE keeps
         ' its prior value. The two checks do not depend on each other, so their order does not
         ' matter.
         If (Me.ID.Expression IsNot Nothing) Then fd.ID = Me.ID.Get(context)

      End Sub

#End Region

   End Class

End Namespace
