' Workflow activity that fills a NewSimpleDataListsListFilterData object from arguments bound in a
' workflow, for use by the matching load activity. The base class passes the filter object to
' AssignValuesToFilterData. Each bound argument overwrites its one field, and unbound ones leave
' their field untouched. It takes no record type id, only the show code, product and date window
' values.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewSimpleDataListsList (Filter Assign Values)")> _
    Public NotInheritable Class NewSimpleDataListsListFilterAssignValues
        Inherits DataListFilterAssignValues(Of NewSimpleDataListsListFilterData)

        Public Property SHOWCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.NewSimpleDataListsListFilterData.SHOWCODEVALUES)
        Public Property INCLUDEALLPRODUCTS As InArgument(Of System.Nullable(Of Boolean))
        Public Property DATAWINDOWOPEN As InArgument(Of System.Nullable(Of Date))
        Public Property DATAWINDOWCLOSE As InArgument(Of System.Nullable(Of Date))

        ''' <summary>
        ''' A bound DATAWINDOWOPEN whose expression gives Nothing writes Nothing, while leaving it
        ''' unbound keeps the earlier fd value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As NewSimpleDataListsListFilterData)
            If Not (Me.SHOWCODE.Expression Is Nothing) Then fd.SHOWCODE = Me.SHOWCODE.Get(context)
            If Not (Me.INCLUDEALLPRODUCTS.Expression Is Nothing) Then fd.INCLUDEALLPRODUCTS = Me.INCLUDEALLPRODUCTS.Get(context)
            If Not (Me.DATAWINDOWOPEN.Expression Is Nothing) Then fd.DATAWINDOWOPEN = Me.DATAWINDOWOPEN.Get(context)
            If Not (Me.DATAWINDOWCLOSE.Expression Is Nothing) Then fd.DATAWINDOWCLOSE = Me.DATAWINDOWCLOSE.Get(context)
        End Sub
    End Class

End Namespace
