' Provides a workflow activity that only writes values into an existing KPI instance edit form
' data object; it has no load step and no catalog text. Its ten arguments and its
' AssignValuesToFormData copy match KpiInstanceEditForm field for field, so the two behave alike
' only while they are edited together. The FormDataAssignValues base supplies the data object and
' decides what happens to it after the copy.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Composition
Imports System.Workflow.Activities
Imports System.Workflow.Runtime
Imports System.Workflow.ComponentModel
Imports System.Workflow.ComponentModel.Design
Imports System.Workflow.ComponentModel.Compiler
Imports System.ComponentModel.Composition.Hosting
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.KPIInstance
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KpiInstanceEditForm (Assign Values)")> _
	Public NotInheritable Class KpiInstanceEditFormAssignValues
		Inherits FormDataAssignValues(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData)

		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property PARAMETERDATAFORMITEM As InArgument(Of String)
		Public Property RAWGOALVALUE As InArgument(Of Decimal)
		Public Property GOALAIMTYPECODE As InArgument(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData.GOALAIMTYPECODEVALUES)
		Public Property RAWGOODTARGET As InArgument(Of Decimal)
		Public Property RAWSATISFACTORYTARGET As InArgument(Of Decimal)
		Public Property HISTORYTYPECODE As InArgument(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData.HISTORYTYPECODEVALUES)
		Public Property NUMBEROFITEMSTOSTORE As InArgument(Of Integer?)
		Public Property SITEFILTERENABLED As InArgument(Of Boolean?)

		''' <summary>
		''' Fields are copied in declaration order, but no check depends on another, so the order
		''' does not change the result.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData)
			' Unbound arguments are skipped, so values already on fd survive. A bound String that
			' evaluates to Nothing still replaces the old text.
			If Me.NAME.Expression IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If
			If Me.DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			If Me.PARAMETERDATAFORMITEM.Expression IsNot Nothing Then
				fd.PARAMETERDATAFORMITEM = Me.PARAMETERDATAFORMITEM.Get(context)
			End If
			If Me.RAWGOALVALUE.Expression IsNot Nothing Then
				fd.RAWGOALVALUE = Me.RAWGOALVALUE.Get(context)
			End If
			If Me.GOALAIMTYPECODE.Expression IsNot Nothing Then
				fd.GOALAIMTYPECODE = Me.GOALAIMTYPECODE.Get(context)
			End If
			If Me.RAWGOODTARGET.Expression IsNot Nothing Then
				fd.RAWGOODTARGET = Me.RAWGOODTARGET.Get(context)
			End If
			If Me.RAWSATISFACTORYTARGET.Expression IsNot Nothing Then
				fd.RAWSATISFACTORYTARGET = Me.RAWSATISFACTORYTARGET.Get(context)
			End If
			If Me.HISTORYTYPECODE.Expression IsNot Nothing Then
				fd.HISTORYTYPECODE = Me.HISTORYTYPECODE.Get(context)
			End If
			' For the nullable integer and boolean, a bound Nothing is written through and clears
			' the field. The Decimal arguments above always carry a value.
			If Me.NUMBEROFITEMSTOSTORE.Expression IsNot Nothing Then
				fd.NUMBEROFITEMSTOSTORE = Me.NUMBEROFITEMSTOSTORE.Get(context)
			End If
			If Me.SITEFILTERENABLED.Expression IsNot Nothing Then
				fd.SITEFILTERENABLED = Me.SITEFILTERENABLED.Get(context)
			End If

		End Sub

	End Class

End Namespace
