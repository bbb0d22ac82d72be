' A workflow activity sets the single SITEFILTERMODE field of a
' ConstituentSmartFieldListFilterData object passed in by its DataListFilterAssignValues base. The
' argument is typed with the enumeration nested in that filter-data class.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Set the filter values for the datalist
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSmartFieldList (Filter Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSmartFieldListFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentSmartFieldListFilterData)

        ''' <summary>
        ''' Gets or sets SITEFILTERMODE.
        ''' </summary>
        Public Property SITEFILTERMODE As InArgument(Of ConstituentSmartFieldListFilterData.SITEFILTERMODEVALUES)

        ''' <summary>
        ''' Assign values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentSmartFieldListFilterData)
            ' The field is written only when an expression is bound. Otherwise fd keeps whichever
            ' SITEFILTERMODE value it already holds.
            If Not Me.SITEFILTERMODE.Expression Is Nothing Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If
        End Sub
    End Class

End Namespace
