' Workflow activity that copies an optional include-inactive flag from a workflow argument onto a
' RelationshipConfigurationListFilterData object. That object's type matches the FilterData
' argument of RelationshipConfigurationListLoad, so it can be passed there. The flag is copied
' only when an expression is bound to it, so an unbound argument leaves the filter value as it
' was.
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
    ''' This datalist returns a list of relationship types with configuration options.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipConfigurationList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class RelationshipConfigurationListFilterAssignValues
      Inherits DataListFilterAssignValues(Of RelationshipConfigurationListFilterData)

#Region "Dynamic Arguments"

      Public Property INCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

#End Region

#Region "AssignValuesToFilterData"

      Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As RelationshipConfigurationListFilterData)

         ' The Expression check separates an argument left unbound from a bound one that evaluates
         ' to Nothing, and only the bound case writes to fd.
         If (Me.INCLUDEINACTIVE.Expression IsNot Nothing) Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)

      End Sub

#End Region

   End Class

End Namespace
