' Workflow activity that copies values bound in a workflow onto a NewSmartFieldsListFilterData
' object, which is the filter read by the matching load activity. The base class supplies the
' filter object to AssignValuesToFilterData, which sets one field for each argument that has an
' expression. Other fields keep what they held, so the activity can refine a filter prepared
' earlier.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewSmartFieldsList (Filter Assign Values)")> _
    Public NotInheritable Class NewSmartFieldsListFilterAssignValues
        Inherits DataListFilterAssignValues(Of NewSmartFieldsListFilterData)

        ''' <summary>
        ''' Accepts only values of the SHOWCODEVALUES type nested in the filter data class.
        ''' </summary>
        Public Property SHOWCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.NewSmartFieldsListFilterData.SHOWCODEVALUES)
        Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property INCLUDEALLPRODUCTS As InArgument(Of System.Nullable(Of Boolean))
        Public Property DATAWINDOWOPEN As InArgument(Of System.Nullable(Of Date))
        Public Property DATAWINDOWCLOSE As InArgument(Of System.Nullable(Of Date))

        ''' <summary>
        ''' Only binding matters here: INCLUDEALLPRODUCTS bound to an expression that yields Nothing
        ''' sets fd.INCLUDEALLPRODUCTS to Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As NewSmartFieldsListFilterData)
            If Not (Me.SHOWCODE.Expression Is Nothing) Then fd.SHOWCODE = Me.SHOWCODE.Get(context)
            If Not (Me.RECORDTYPEID.Expression Is Nothing) Then fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
            If Not (Me.INCLUDEALLPRODUCTS.Expression Is Nothing) Then fd.INCLUDEALLPRODUCTS = Me.INCLUDEALLPRODUCTS.Get(context)
            If Not (Me.DATAWINDOWOPEN.Expression Is Nothing) Then fd.DATAWINDOWOPEN = Me.DATAWINDOWOPEN.Get(context)
            If Not (Me.DATAWINDOWCLOSE.Expression Is Nothing) Then fd.DATAWINDOWCLOSE = Me.DATAWINDOWCLOSE.Get(context)
        End Sub
    End Class

End Namespace
