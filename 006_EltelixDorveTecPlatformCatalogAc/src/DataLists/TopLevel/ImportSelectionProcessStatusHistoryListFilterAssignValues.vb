' Sets the status code on an ImportSelectionProcessStatusHistoryListFilterData object from one
' optional workflow argument, but only when that argument has an expression bound.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportSelectionProcessStatusHistoryList (Filter Assign Values)")>  _
    Public NotInheritable Class ImportSelectionProcessStatusHistoryListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListFilterData)
        
        ''' <summary>
        ''' Restricted to this filter data's own nested StatusCodeVALUES enum. The StatusCodeVALUES
        ''' type nested in another list's filter data is a different type and cannot be bound here.
        ''' </summary>
        Public Property StatusCode As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListFilterData.StatusCodeVALUES)
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListFilterData)
            ' An unbound argument leaves fd.StatusCode as it was. A bound one always writes, even
            ' when the result equals the enum's default.
            If Me.StatusCode.Expression IsNot Nothing Then
                fd.StatusCode = Me.StatusCode.Get(context)
            End If
        End Sub
        
    End Class

End Namespace
