' Copies an optional status code from a workflow argument into the
' ImportProcessStatusListFilterData instance passed to the AssignValuesToFilterData override, and
' leaves the instance untouched when the argument is not bound.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportProcessStatusList (Filter Assign Values)")>  _
    Public NotInheritable Class ImportProcessStatusListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListFilterData)
        
        ''' <summary>
        ''' Typed by the filter data's nested StatusCodeVALUES enum, so only values of that enum can
        ''' be bound here.
        ''' </summary>
        Public Property StatusCode As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListFilterData.StatusCodeVALUES)
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListFilterData)
            ' Expression is Nothing when no expression was bound, so an unbound StatusCode never
            ' resets a status code already set on fd.
            If Me.StatusCode.Expression IsNot Nothing Then
                fd.StatusCode = Me.StatusCode.Get(context)
            End If
        End Sub
        
    End Class

End Namespace
