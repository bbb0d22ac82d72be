' Copies an optional site filter mode from a workflow argument into the
' ImportProcessListFilterData object handed to the AssignValuesToFilterData override; the object
' changes only when the argument is bound.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportProcessList (Filter Assign Values)")>  _
    Public NotInheritable Class ImportProcessListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessListFilterData)
        
        ''' <summary>
        ''' Enum-typed workflow input. If it is left unbound in the designer, fd keeps whatever
        ''' SITEFILTERMODE value it already holds.
        ''' </summary>
        Public Property SITEFILTERMODE As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessListFilterData.SITEFILTERMODEVALUES)
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessListFilterData)
            ' The test is on the binding, not the value: a bound argument that yields the enum's
            ' default value still overwrites fd.SITEFILTERMODE.
            If Me.SITEFILTERMODE.Expression IsNot Nothing Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If
        End Sub
        
    End Class

End Namespace
