' Lets a workflow overwrite selected fields of a BatchPropertiesEditDataFormData object without
' loading or saving it. The fields are batch number, description, owner, projected record count,
' projected total and the autosave flag. The FormDataAssignValues base calls
' AssignValuesToFormData with the form data. Each field changes only when its argument is bound.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch
	
	''' <summary>
	''' This activity sets values on the data form.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchPropertiesEditDataForm (Assign Values)")> _
	Public NotInheritable Class BatchPropertiesEditDataFormAssignValues
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchPropertiesEditDataFormData)

		Public Overloads Property BATCHNUMBER As InArgument(Of String)
		Public Overloads Property DESCRIPTION As InArgument(Of String)
		''' <summary>
		''' The nullable types let a bound argument write an explicit Nothing, for example to clear
		''' OWNERID. That is different from leaving the argument unbound, which keeps the current
		''' value.
		''' </summary>
		Public Overloads Property OWNERID As InArgument(Of System.Nullable(Of Global.System.Guid))
		Public Overloads Property PROJECTEDNUMBEROFRECORDS As InArgument(Of System.Nullable(Of Global.System.Int32))
		Public Overloads Property PROJECTEDTOTALAMOUNT As InArgument(Of System.Nullable(Of Global.System.Decimal))
		Public Overloads Property AUTOSAVEONROWCHANGE As InArgument(Of System.Nullable(Of Global.System.Boolean))
		''' <summary>
		''' Each field is assigned independently. For example, binding PROJECTEDNUMBEROFRECORDS to
		''' 500 and PROJECTEDTOTALAMOUNT to 2500.00 changes only those two. BATCHNUMBER,
		''' DESCRIPTION, OWNERID and AUTOSAVEONROWCHANGE keep the values the object already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchPropertiesEditDataFormData)
			If Not (Me.BATCHNUMBER.Expression Is Nothing) Then fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			If Not (Me.DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			If Not (Me.OWNERID.Expression Is Nothing) Then fd.OWNERID = Me.OWNERID.Get(context)
			If Not (Me.PROJECTEDNUMBEROFRECORDS.Expression Is Nothing) Then fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
			If Not (Me.PROJECTEDTOTALAMOUNT.Expression Is Nothing) Then fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
			If Not (Me.AUTOSAVEONROWCHANGE.Expression Is Nothing) Then fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
		End Sub
	End Class

End Namespace
