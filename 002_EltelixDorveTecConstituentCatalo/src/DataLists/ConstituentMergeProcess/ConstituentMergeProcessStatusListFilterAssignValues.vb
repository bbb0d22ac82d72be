' A Windows Workflow activity that writes a merge-process status code into a
' ConstituentMergeProcessStatusListFilterData object. The inherited DataListFilterAssignValues
' base hands the override the filter object and the activity context. The override reads the bound
' argument and writes it onto the filter. Later activities can then use that filter to query the
' status list.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ConstituentMergeProcess

Namespace DataLists.ConstituentMergeProcess

    ''' <summary>
    ''' Assign values to the ConstituentMergeProcessStatusListFilterData.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeProcessStatusList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentMergeProcessStatusListFilterAssignValues
        Inherits DataListFilterAssignValues(Of Catalog.WebApiClient.DataLists.ConstituentMergeProcess.ConstituentMergeProcessStatusListFilterData)

        ''' <summary>
        ''' Its type is the enum nested in the filter data class, so only that enum's members can be
        ''' bound here.
        ''' </summary>
        Public Property StatusCode As InArgument(Of ConstituentMergeProcessStatusListFilterData.StatusCodeVALUES)

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As Catalog.WebApiClient.DataLists.ConstituentMergeProcess.ConstituentMergeProcessStatusListFilterData)

            ' Expression is Nothing when no expression was bound to the argument. An unbound
            ' StatusCode therefore leaves fd.StatusCode as it already was, rather than resetting
            ' it to the enum's default member.
            If (Not StatusCode.Expression Is Nothing) Then
                fd.StatusCode = StatusCode.Get(context)
            End If

        End Sub

    End Class

End Namespace
#End Region
