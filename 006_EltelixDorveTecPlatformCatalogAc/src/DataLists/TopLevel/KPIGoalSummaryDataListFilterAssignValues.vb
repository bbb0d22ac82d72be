' Fills a KPIGoalSummaryDataListFilterData object from six optional workflow arguments: a
' dashboard tab ID, a date range, a context record type and ID, and a row cap.
' AssignValuesToFilterData tests each argument's binding separately and writes only the bound
' ones. Each value goes into its own fd property, so the order of the blocks does not change the
' result.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIGoalSummaryDataList (Filter Assign Values)")>  _
    Public NotInheritable Class KPIGoalSummaryDataListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListFilterData)
        
        Public Property KPIDASHBOARDPAGETABID As Global.System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' STARTDATE and ENDDATE are copied as given, each according to its own binding.
        ''' </summary>
        Public Property STARTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
        
        Public Property ENDDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
        
        Public Property CONTEXTRECORDTYPE As Global.System.Activities.InArgument(Of String)
        
        Public Property CONTEXTRECORDID As Global.System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Nullable Integer, so a bound expression that yields Nothing clears fd.MAXROWS instead of
        ''' leaving its old value.
        ''' </summary>
        Public Property MAXROWS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListFilterData)
            If Me.KPIDASHBOARDPAGETABID.Expression IsNot Nothing Then
                fd.KPIDASHBOARDPAGETABID = Me.KPIDASHBOARDPAGETABID.Get(context)
            End If
            If Me.STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If Me.ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
            If Me.CONTEXTRECORDTYPE.Expression IsNot Nothing Then
                fd.CONTEXTRECORDTYPE = Me.CONTEXTRECORDTYPE.Get(context)
            End If
            If Me.CONTEXTRECORDID.Expression IsNot Nothing Then
                fd.CONTEXTRECORDID = Me.CONTEXTRECORDID.Get(context)
            End If
            ' Example: if MAXROWS is bound to 50 and only STARTDATE is also bound, fd.MAXROWS
            ' becomes 50 and fd.STARTDATE takes its bound date. The other four properties keep
            ' their earlier values.
            If Me.MAXROWS.Expression IsNot Nothing Then
                fd.MAXROWS = Me.MAXROWS.Get(context)
            End If
        End Sub
        
    End Class

End Namespace
