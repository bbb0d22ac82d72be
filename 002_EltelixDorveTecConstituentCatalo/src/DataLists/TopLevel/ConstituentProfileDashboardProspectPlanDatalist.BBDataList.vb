' Feeds workflow values into the filter object of the prospect plan data list. A single activity
' exposes three optional inputs, and each one is copied onto the matching filter field only when a
' workflow expression has been bound to it.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardProspectPlanDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardProspectPlanDatalistFilterAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectPlanDatalistFilterData)

	Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

	Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))

	Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

	Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardProspectPlanDatalistFilterData)

		' Checking Expression instead of the value lets an unbound input leave fd's current field
		' untouched, while a bound expression that yields Nothing still overwrites the field with
		' Nothing. For example, binding only ISVISIBLE to True changes just fd.ISVISIBLE.
		If (CONSTITUENTID.Expression IsNot Nothing) Then
			fd.CONSTITUENTID = CONSTITUENTID.Get(context)
		End If

		If (ISVISIBLE.Expression IsNot Nothing) Then
			fd.ISVISIBLE = ISVISIBLE.Get(context)
		End If

		If (SELECTEDCURRENCYID.Expression IsNot Nothing) Then
			fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
		End If
	End Sub
End Class
End Namespace
