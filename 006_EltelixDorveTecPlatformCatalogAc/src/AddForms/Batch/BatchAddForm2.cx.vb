' Workflow activities for the batch add form. One class copies bound workflow arguments into a
' BatchAddForm2Data object. The other does the same copy and can also load that data object
' through the web service provider. Both classes declare the same eleven InArgument properties and
' fill the matching fields in the same order, skipping any argument that has no expression bound.
' The load path hands the provider to the web API client's LoadData and returns its result
' unchanged.
#Region "USINGS"
Option Explicit On
Imports System
Imports System.ComponentModel.Design
Imports System.DateTime
Imports System.Guid

Imports System.Runtime.CompilerServices
Imports System.Activities
Imports System.Activities.Presentation
Imports System.Activities.Presentation.Metadata
Imports System.Activities.Presentation.PropertyEditing
Imports System.Activities.Presentation.Model
Imports System.Activities.Presentation.View
Imports System.Activities.Presentation.Services

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch
#End Region

Namespace AddForms.Batch

	''' <summary>
	''' Assign-only activity: it fills the BatchAddForm2Data handed to AssignValuesToFormData and
	''' has no load step of its own.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchAddForm2 (Assign Values)")> _
	Public NotInheritable Class BatchAddForm2AssignValues
		Inherits FormDataAssignValues(Of BatchAddForm2Data)

		''' <summary>
		''' Each property is an argument set in the workflow designer. One left without an
		''' expression is skipped in AssignValuesToFormData, so the matching data field keeps the
		''' value it already had.
		''' </summary>
		Public Property BATCHNUMBER As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)

		''' <summary>
		''' Nullable Guid, so a bound expression that yields Nothing clears the owner on the form
		''' data rather than leaving it unchanged.
		''' </summary>
		Public Property OWNERID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property BATCHTEMPLATEID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property ORIGINATINGBATCHID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of System.Nullable(Of Global.System.Int32))

		Public Property PROJECTEDTOTALAMOUNT As InArgument(Of System.Nullable(Of System.Decimal))

		Public Property CREATECUSTOMBATCH As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property FORMDEFINITIONXML As InArgument(Of String)

		Public Property AUTOSAVEONROWCHANGE As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property OVERRIDEBATCHNUMBER As InArgument(Of System.Nullable(Of System.Boolean))


		''' <summary>
		''' Copies each bound argument into fd in declaration order. The test is on Expression, not
		''' on the value, so a bound expression that evaluates to Nothing still overwrites the
		''' field. Example: with only BATCHNUMBER bound to "B-100" and DESCRIPTION bound to an
		''' expression giving Nothing, fd.BATCHNUMBER becomes "B-100", fd.DESCRIPTION becomes
		''' Nothing, and the other nine fields keep the values fd had on entry.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchAddForm2Data)

			If (Not Me.BATCHNUMBER.Expression Is Nothing) Then
				fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			End If
			If (Not Me.DESCRIPTION.Expression Is Nothing) Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			If (Not Me.OWNERID.Expression Is Nothing) Then
				fd.OWNERID = Me.OWNERID.Get(context)
			End If
			If (Not Me.BATCHTEMPLATEID.Expression Is Nothing) Then
				fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
			End If
			If (Not Me.ORIGINATINGBATCHID.Expression Is Nothing) Then
				fd.ORIGINATINGBATCHID = Me.ORIGINATINGBATCHID.Get(context)
			End If
			If (Not Me.PROJECTEDNUMBEROFRECORDS.Expression Is Nothing) Then
				fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
			End If
			If (Not Me.PROJECTEDTOTALAMOUNT.Expression Is Nothing) Then
				fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
			End If
			If (Not Me.CREATECUSTOMBATCH.Expression Is Nothing) Then
				fd.CREATECUSTOMBATCH = Me.CREATECUSTOMBATCH.Get(context)
			End If
			If (Not Me.FORMDEFINITIONXML.Expression Is Nothing) Then
				fd.FORMDEFINITIONXML = Me.FORMDEFINITIONXML.Get(context)
			End If
			If (Not Me.AUTOSAVEONROWCHANGE.Expression Is Nothing) Then
				fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
			End If
			If (Not Me.OVERRIDEBATCHNUMBER.Expression Is Nothing) Then
				fd.OVERRIDEBATCHNUMBER = Me.OVERRIDEBATCHNUMBER.Get(context)
			End If

		End Sub

	End Class


	''' <summary>
	''' Combined activity: it holds the same eleven arguments as BatchAddForm2AssignValues and
	''' copies them the same way, and it also overrides ExecuteDataFormLoad.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchAddForm2"), _
		System.ComponentModel.Designer(GetType(AddFormDesigner))> Public NotInheritable Class BatchAddForm2
		Inherits AddForm(Of BatchAddForm2Data)

		Public Property BATCHNUMBER As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)

		Public Property OWNERID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property BATCHTEMPLATEID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property ORIGINATINGBATCHID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of System.Nullable(Of Global.System.Int32))

		Public Property PROJECTEDTOTALAMOUNT As InArgument(Of System.Nullable(Of System.Decimal))

		Public Property CREATECUSTOMBATCH As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property FORMDEFINITIONXML As InArgument(Of String)

		Public Property AUTOSAVEONROWCHANGE As InArgument(Of System.Nullable(Of System.Boolean))

		Public Property OVERRIDEBATCHNUMBER As InArgument(Of System.Nullable(Of System.Boolean))


		''' <summary>
		''' Same field-by-field copy as in BatchAddForm2AssignValues. Adding or removing a field has
		''' to be done in both classes to keep their behaviour in step.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchAddForm2Data)

			If (Not Me.BATCHNUMBER.Expression Is Nothing) Then
				fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			End If
			If (Not Me.DESCRIPTION.Expression Is Nothing) Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			If (Not Me.OWNERID.Expression Is Nothing) Then
				fd.OWNERID = Me.OWNERID.Get(context)
			End If
			If (Not Me.BATCHTEMPLATEID.Expression Is Nothing) Then
				fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
			End If
			If (Not Me.ORIGINATINGBATCHID.Expression Is Nothing) Then
				fd.ORIGINATINGBATCHID = Me.ORIGINATINGBATCHID.Get(context)
			End If
			If (Not Me.PROJECTEDNUMBEROFRECORDS.Expression Is Nothing) Then
				fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
			End If
			If (Not Me.PROJECTEDTOTALAMOUNT.Expression Is Nothing) Then
				fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
			End If
			If (Not Me.CREATECUSTOMBATCH.Expression Is Nothing) Then
				fd.CREATECUSTOMBATCH = Me.CREATECUSTOMBATCH.Get(context)
			End If
			If (Not Me.FORMDEFINITIONXML.Expression Is Nothing) Then
				fd.FORMDEFINITIONXML = Me.FORMDEFINITIONXML.Get(context)
			End If
			If (Not Me.AUTOSAVEONROWCHANGE.Expression Is Nothing) Then
				fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
			End If
			If (Not Me.OVERRIDEBATCHNUMBER.Expression Is Nothing) Then
				fd.OVERRIDEBATCHNUMBER = Me.OVERRIDEBATCHNUMBER.Get(context)
			End If

		End Sub

		''' <summary>
		''' Passes only the provider to LoadData, so the loaded data does not depend on any context
		''' record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As BatchAddForm2Data
			Dim result As BatchAddForm2Data

			' The Global-qualified path is needed because this activity class is also named
			' BatchAddForm2. An unqualified name here would bind to this class rather than to the
			' web API client class.
			result = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch.BatchAddForm2.LoadData(provider)

			Return result
		End Function

		''' <summary>
		''' Fixed strings naming the catalog spec that this activity represents.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Add Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Add dataform template for adding a Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property

		''' <summary>
		''' An empty string means the form has no context record type, which matches the load above
		''' that does not use contextRecordId.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property


	End Class

End Namespace
