' Exposes a batch edit form as a workflow activity built on EditForm(Of BatchEditForm2Data), which
' calls the overrides below. ExecuteDataFormLoad fetches a record's form data by record ID through
' the web API client. AssignValuesToFormData overwrites fields of a form data object from
' whichever of the six InArgument properties are bound. Three properties return fixed strings that
' name and classify the form for the catalog.
#Region "Imports"
Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch
#End Region

Namespace EditForms.Batch

	''' <summary>
	''' This activity reads all fields from the dataform and includes overloads to override their values.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchEditForm2")> _
	Public NotInheritable Class BatchEditForm2
		Inherits EditForm(Of BatchEditForm2Data)
		''' <summary>
		''' Each argument is optional. An unbound one leaves the matching form data field as it was,
		''' while a bound one replaces it, even when it evaluates to Nothing.
		''' </summary>
		Public Overloads Property BATCHNUMBER As InArgument(Of String)
		Public Overloads Property DESCRIPTION As InArgument(Of String)
		Public Overloads Property OWNERID As InArgument(Of System.Nullable(Of Global.System.Guid))
		Public Overloads Property PROJECTEDNUMBEROFRECORDS As InArgument(Of System.Nullable(Of Global.System.Int32))
		Public Overloads Property PROJECTEDTOTALAMOUNT As InArgument(Of System.Nullable(Of Global.System.Decimal))
		Public Overloads Property AUTOSAVEONROWCHANGE As InArgument(Of System.Nullable(Of Global.System.Boolean))
		''' <summary>
		''' Copies only the arguments whose Expression is set. For example, binding only DESCRIPTION
		''' to "Q3 gifts" changes fd.DESCRIPTION and keeps the other five values the object already
		''' held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchEditForm2Data)
			If Not (Me.BATCHNUMBER.Expression Is Nothing) Then fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			If Not (Me.DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			If Not (Me.OWNERID.Expression Is Nothing) Then fd.OWNERID = Me.OWNERID.Get(context)
			If Not (Me.PROJECTEDNUMBEROFRECORDS.Expression Is Nothing) Then fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
			If Not (Me.PROJECTEDTOTALAMOUNT.Expression Is Nothing) Then fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
			If Not (Me.AUTOSAVEONROWCHANGE.Expression Is Nothing) Then fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
		End Sub

		''' <summary>
		''' Ignores context and delegates to the client-side LoadData. The fully qualified name is
		''' needed because, inside this class, the bare name BatchEditForm2 would resolve to the
		''' activity itself rather than the client class of the same name.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BatchEditForm2Data
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchEditForm2.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Fixed catalog metadata. The description below names Batch Properties Edit Data Form,
		''' whose assign-values activity in this namespace takes the same six fields.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Edit Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit dataform template for editing a batch header. Replaced by Batch Properties Edit Data Form."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property

	End Class

End Namespace
