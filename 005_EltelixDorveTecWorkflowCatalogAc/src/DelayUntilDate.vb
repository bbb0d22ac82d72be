Imports System.ComponentModel
Imports System.Runtime.InteropServices


''' <summary>
''' DelayUntilDate activity, used to delay until a given date.
''' </summary>
''' <remarks></remarks>
<ComVisible(False)> _
<ActivityToolboxInfo(GetType(DelayUntilDate), "Eltelix.DorveTec.Workflow.CatalogActivities.calendarscheduleToolbox.png"), Designer(GetType(DelayUntilDateDesigner))> _
Partial Public Class DelayUntilDate

End Class
