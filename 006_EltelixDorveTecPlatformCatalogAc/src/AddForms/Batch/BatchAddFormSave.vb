' Provides four workflow activities over BatchAddFormData. BatchAddFormLoad fetches a new form
' data object from the web API client, and BatchAddFormAssignValues copies bound in-arguments onto
' one. BatchAddFormSave adds only catalog metadata on top of AddFormSave, and BatchAddForm
' combines loading and assignment in a single AddForm activity. The assign logic in
' BatchAddFormAssignValues and BatchAddForm is identical field for field, as are their ten
' in-arguments. Adding or renaming a field therefore means editing both classes and the form data
' type together. All four activities report the same spec name, description and record type.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Batch

	''' <summary>
	''' Carries no arguments or overrides beyond metadata, so its runtime behavior comes wholly from
	''' AddFormSave.
	''' </summary>
	<Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchAddForm (Save)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchAddFormSave
		Inherits AddFormSave(Of BatchAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	<Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchAddForm (Load)"), GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class BatchAddFormLoad
		Inherits AddFormLoad(Of BatchAddFormData)

		''' <summary>
		''' The Global-qualified path is needed because BatchAddForm, declared later in this
		''' namespace, shadows the client class of the same name. Only the provider reaches
		''' LoadData, so context and contextRecordId have no effect on the loaded data.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchAddFormData
			Dim form As BatchAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch.BatchAddForm.LoadData(provider)
			Return form
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class


	''' <summary>
	''' Unlike the other three classes here, this one has no Designer attribute. It overrides only
	''' AssignValuesToFormData and defines no load override of its own.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchAddForm (Assign Values)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchAddFormAssignValues
		Inherits FormDataAssignValues(Of BatchAddFormData)


		''' <summary>
		''' The ten arguments map one to one onto same-named fields of BatchAddFormData. Their
		''' nullable types let a bound expression explicitly clear a Guid, number or flag.
		''' </summary>
		Public Property BATCHNUMBER As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)

		Public Property OWNERID As InArgument(Of Nullable(Of Guid))

		Public Property BATCHTEMPLATEID As InArgument(Of Nullable(Of Guid))

		Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of Nullable(Of Integer))

		Public Property PROJECTEDTOTALAMOUNT As InArgument(Of Nullable(Of Decimal))

		Public Property ORIGINATINGBATCHID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' CREATECUSTOMBATCH and AUTOSAVEONROWCHANGE are tri-state. Left unbound, they leave the
		''' field as it was; bound, they can set True, False or Nothing.
		''' </summary>
		Public Property CREATECUSTOMBATCH As InArgument(Of Nullable(Of Boolean))

		Public Property FORMDEFINITIONXML As InArgument(Of String)

		Public Property AUTOSAVEONROWCHANGE As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' Copies an argument only when it has an expression, so unbound arguments leave the form
		''' data untouched. For example, with only DESCRIPTION bound to "Q3 gifts", fd.DESCRIPTION
		''' becomes that text while BATCHNUMBER, OWNERID and the rest keep their prior values. By
		''' contrast, an OWNERID bound to an expression that yields Nothing does overwrite
		''' fd.OWNERID with Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchAddFormData)
			If Me.BATCHNUMBER.Expression IsNot Nothing Then
				fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			End If
			If Me.DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			If Me.OWNERID.Expression IsNot Nothing Then
				fd.OWNERID = Me.OWNERID.Get(context)
			End If
			If Me.BATCHTEMPLATEID.Expression IsNot Nothing Then
				fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
			End If
			' PROJECTEDNUMBEROFRECORDS and PROJECTEDTOTALAMOUNT pass through unchecked; no range
			' or sign test is applied here.
			If Me.PROJECTEDNUMBEROFRECORDS.Expression IsNot Nothing Then
				fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
			End If
			If Me.PROJECTEDTOTALAMOUNT.Expression IsNot Nothing Then
				fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
			End If
			If Me.ORIGINATINGBATCHID.Expression IsNot Nothing Then
				fd.ORIGINATINGBATCHID = Me.ORIGINATINGBATCHID.Get(context)
			End If
			If Me.CREATECUSTOMBATCH.Expression IsNot Nothing Then
				fd.CREATECUSTOMBATCH = Me.CREATECUSTOMBATCH.Get(context)
			End If
			' FORMDEFINITIONXML is copied as an opaque string; nothing here parses or validates
			' it.
			If Me.FORMDEFINITIONXML.Expression IsNot Nothing Then
				fd.FORMDEFINITIONXML = Me.FORMDEFINITIONXML.Get(context)
			End If
			If Me.AUTOSAVEONROWCHANGE.Expression IsNot Nothing Then
				fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
			End If
		End Sub

	End Class


	''' <summary>
	''' Combines the load and assign-values behavior in one activity, using the same spec strings as
	''' BatchAddFormLoad and BatchAddFormSave.
	''' </summary>
	<Designer(GetType(AddFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchAddForm"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchAddForm
		Inherits AddForm(Of BatchAddFormData)


		Public Property BATCHNUMBER As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)

		Public Property OWNERID As InArgument(Of Nullable(Of Guid))

		Public Property BATCHTEMPLATEID As InArgument(Of Nullable(Of Guid))

		Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of Nullable(Of Integer))

		Public Property PROJECTEDTOTALAMOUNT As InArgument(Of Nullable(Of Decimal))

		Public Property ORIGINATINGBATCHID As InArgument(Of Nullable(Of Guid))

		Public Property CREATECUSTOMBATCH As InArgument(Of Nullable(Of Boolean))

		Public Property FORMDEFINITIONXML As InArgument(Of String)

		Public Property AUTOSAVEONROWCHANGE As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' Must stay in step with BatchAddFormAssignValues.AssignValuesToFormData, since the two
		''' copy the same ten fields under the same expression check.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchAddFormData)
			If Me.BATCHNUMBER.Expression IsNot Nothing Then
				fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
			End If
			If Me.DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			If Me.OWNERID.Expression IsNot Nothing Then
				fd.OWNERID = Me.OWNERID.Get(context)
			End If
			If Me.BATCHTEMPLATEID.Expression IsNot Nothing Then
				fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
			End If
			If Me.PROJECTEDNUMBEROFRECORDS.Expression IsNot Nothing Then
				fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
			End If
			If Me.PROJECTEDTOTALAMOUNT.Expression IsNot Nothing Then
				fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
			End If
			If Me.ORIGINATINGBATCHID.Expression IsNot Nothing Then
				fd.ORIGINATINGBATCHID = Me.ORIGINATINGBATCHID.Get(context)
			End If
			If Me.CREATECUSTOMBATCH.Expression IsNot Nothing Then
				fd.CREATECUSTOMBATCH = Me.CREATECUSTOMBATCH.Get(context)
			End If
			If Me.FORMDEFINITIONXML.Expression IsNot Nothing Then
				fd.FORMDEFINITIONXML = Me.FORMDEFINITIONXML.Get(context)
			End If
			If Me.AUTOSAVEONROWCHANGE.Expression IsNot Nothing Then
				fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
			End If
		End Sub

		''' <summary>
		''' Makes the same call as BatchAddFormLoad.ExecuteDataFormLoad. Here the Global prefix also
		''' keeps BatchAddForm from resolving to this activity class itself.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchAddFormData

			Dim form As BatchAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch.BatchAddForm.LoadData(provider)
			Return form
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class
End Namespace
