' A workflow activity copies an include-inactive flag and a site filter mode into a
' CorrespondenceCodeListFilterData object given by its DataListFilterAssignValues base. Each field
' is set only when its argument has a bound expression, so one field can be updated without
' touching the other.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Set the filter values for the datalist
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceCodeList (Filter Assign Values)")> _
    Public NotInheritable Class CorrespondenceCodeListFilterAssignValues
        Inherits DataListFilterAssignValues(Of CorrespondenceCodeListFilterData)

        ''' <summary>
        ''' Gets or sets INCLUDEINACTIVE.
        ''' </summary>
        Public Property INCLUDEINACTIVE As InArgument(Of System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' Gets or sets SITEFILTERMODE.
        ''' </summary>
        Public Property SITEFILTERMODE As InArgument(Of CorrespondenceCodeListFilterData.SITEFILTERMODEVALUES)

        ''' <summary>
        ''' Assign values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CorrespondenceCodeListFilterData)
            ' INCLUDEINACTIVE is a nullable Boolean. Binding True, False or Nothing writes that
            ' value, while an unbound argument leaves fd's flag as it was.
            If Not Me.INCLUDEINACTIVE.Expression Is Nothing Then
                fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
            End If
            ' SITEFILTERMODE uses the enumeration nested in CorrespondenceCodeListFilterData,
            ' which is a different type from the smart field list's enumeration of the same name.
            If Not Me.SITEFILTERMODE.Expression Is Nothing Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If
        End Sub
    End Class

End Namespace
