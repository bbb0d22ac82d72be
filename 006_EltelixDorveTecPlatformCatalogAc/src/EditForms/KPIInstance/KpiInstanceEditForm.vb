' Wraps the KPI instance edit form as a workflow activity that loads a record's form data and
' overwrites selected fields from workflow arguments. ExecuteDataFormLoad fetches the data by
' record id through the web API client. AssignValuesToFormData copies each of the ten arguments
' onto that object, but only when the argument is bound. KpiInstanceEditFormAssignValues repeats
' the same arguments and copy logic without the load, and KpiInstanceEditFormLoad repeats the load
' and catalog text, so a field change here usually has to be made there too.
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
	<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "KpiInstanceEditForm")> _
	Public NotInheritable Class KpiInstanceEditForm
		Inherits EditForm(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData)

		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property PARAMETERDATAFORMITEM As InArgument(Of String)
		''' <summary>
		''' This Decimal is not nullable, so a bound argument always writes a number. The three
		''' decimal fields can be set but never cleared through this activity.
		''' </summary>
		Public Property RAWGOALVALUE As InArgument(Of Decimal)
		Public Property GOALAIMTYPECODE As InArgument(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData.GOALAIMTYPECODEVALUES)
		Public Property RAWGOODTARGET As InArgument(Of Decimal)
		Public Property RAWSATISFACTORYTARGET As InArgument(Of Decimal)
		Public Property HISTORYTYPECODE As InArgument(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData.HISTORYTYPECODEVALUES)
		''' <summary>
		''' This argument is nullable, so binding it to Nothing clears the stored value. Leaving it
		''' unbound is different: the existing value is kept.
		''' </summary>
		Public Property NUMBEROFITEMSTOSTORE As InArgument(Of Integer?)
		Public Property SITEFILTERENABLED As InArgument(Of Boolean?)

		''' <summary>
		''' Each check is independent. For example, binding only RAWGOALVALUE to 12.5 changes that
		''' one field to 12.5 and leaves the other nine as they already were on fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData)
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
			If Me.NUMBEROFITEMSTOSTORE.Expression IsNot Nothing Then
				fd.NUMBEROFITEMSTOSTORE = Me.NUMBEROFITEMSTOSTORE.Get(context)
			End If
			If Me.SITEFILTERENABLED.Expression IsNot Nothing Then
				fd.SITEFILTERENABLED = Me.SITEFILTERENABLED.Get(context)
			End If

		End Sub

		''' <summary>
		''' Makes the same load call as KpiInstanceEditFormLoad; context is not used.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData
			Return WebApiClient.EditForms.KPIInstance.KpiInstanceEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' These are literal strings that never vary per record, and they match
		''' KpiInstanceEditFormLoad's text word for word.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Kpi Instance Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Data form for editing a kpi instance."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "KPI Instance"
			End Get
		End Property

	End Class

End Namespace
