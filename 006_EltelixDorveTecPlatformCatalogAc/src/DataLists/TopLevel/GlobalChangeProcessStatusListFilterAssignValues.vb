' Copies a status code from the workflow into the GlobalChangeProcessStatusListFilterData object
' that the base DataListFilterAssignValues class hands to AssignValuesToFilterData. The value is
' copied only when the StatusCode argument is bound to an expression.
Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
''' <summary>
''' A child activity of GlobalChangeProcessStatusListLoad which is used to assign values from the workflow to the datalist filters
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                "GlobalChangeProcessStatusList (Filter Assign Values)")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeProcessStatusListFilterAssignValues

        Inherits DataListFilterAssignValues(Of GlobalChangeProcessStatusListFilterData)

        Public Property StatusCode As InArgument(Of GlobalChangeProcessStatusListFilterData.StatusCodeVALUES)


        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As GlobalChangeProcessStatusListFilterData)

            ' Without this check an unbound argument would still be evaluated; skipping it leaves
            ' fd.StatusCode at whatever value it already held.
            If Not StatusCode.Expression Is Nothing Then
                fd.StatusCode = StatusCode.Get(context)
            End If
        End Sub

End Class
End Namespace
