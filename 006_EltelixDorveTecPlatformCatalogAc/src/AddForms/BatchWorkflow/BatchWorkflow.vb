' Defines three workflow activities over one batch workflow add form data type. The load activity
' fetches a form data object from the web service provider. The assign-values activity copies
' bound input arguments onto a form data object. The save activity overrides only catalog metadata
' and takes all of its behavior from its base class. The save and load activities return identical
' catalog name, description and record type strings, which ties them to the same catalog spec.
Imports System.Activities
Imports Eltelix.DorveTec.WebApiClient

Namespace AddForms.BatchWorkflow
	
	''' <summary>
	''' The save designer type and the toolbox label suffix mark this activity as the save step of
	''' the batch workflow form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),  _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",  _
		"BatchWorkflowAddForm (Save)"),  _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
	Public NotInheritable Class BatchWorkflowAddFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddFormData)
		
		''' <summary>
		''' Only these four strings are overridden here; saving itself comes entirely from the
		''' AddFormSave base class.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Workflow Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a batch workflow item."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Workflow"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),  _
		"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png",  _
		"BatchWorkflowAddForm (Load)")>  _
	Public NotInheritable Class BatchWorkflowAddFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddFormData)
		
		''' <summary>
		''' Form data is fetched with the provider alone, since neither context nor contextRecordId
		''' reaches LoadData, and no argument values are applied here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddFormData
			Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddForm.LoadData(provider)
			Return fd
		End Function
		
		''' <summary>
		''' These strings are identical to the save activity's, and changing one without the other
		''' would make the two activities report different catalog specs.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Workflow Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a batch workflow item."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Workflow"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),  _
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",  _
		"BatchWorkflowAddForm (Assign Values)")>  _
	Public NotInheritable Class BatchWorkflowAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddFormData)
		
		''' <summary>
		''' This activity has no catalog spec properties, and its arguments map one to one onto the
		''' form data fields with the same names.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		
		Public Property BATCHTYPECATALOGID As InArgument(Of System.Nullable(Of Guid))
		
		Public Property BATCHNUMBERINGSCHEMEID As InArgument(Of System.Nullable(Of Guid))
		
		''' <summary>
		''' In this form the code is a raw nullable Byte rather than an enumerated value set, so
		''' expressions supply the numeric code directly.
		''' </summary>
		Public Property EXCEPTIONBATCHNUMBERCODE As InArgument(Of System.Nullable(Of Byte))
		
		Public Property INCLUDEEXCEPTIONPREFIX As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property EXCEPTIONPREFIX As InArgument(Of String)
		
		''' <summary>
		''' Only arguments with a bound expression overwrite fields; for example, binding only NAME
		''' to "Nightly" sets fd.NAME and leaves the other five fields as fd held them.
		''' </summary>
		Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddFormData)
			Dim actExpr As Activity
			actExpr = Me.NAME.Expression
			If actExpr IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
			actExpr = Me.BATCHTYPECATALOGID.Expression
			If actExpr IsNot Nothing Then fd.BATCHTYPECATALOGID = Me.BATCHTYPECATALOGID.Get(context)
			' Binding BATCHNUMBERINGSCHEMEID to an expression that yields Nothing clears the
			' field, while leaving it unbound keeps its prior Guid.
			actExpr = Me.BATCHNUMBERINGSCHEMEID.Expression
			If actExpr IsNot Nothing Then fd.BATCHNUMBERINGSCHEMEID = Me.BATCHNUMBERINGSCHEMEID.Get(context)
			actExpr = Me.EXCEPTIONBATCHNUMBERCODE.Expression
			If actExpr IsNot Nothing Then fd.EXCEPTIONBATCHNUMBERCODE = Me.EXCEPTIONBATCHNUMBERCODE.Get(context)
			actExpr = Me.INCLUDEEXCEPTIONPREFIX.Expression
			If actExpr IsNot Nothing Then fd.INCLUDEEXCEPTIONPREFIX = Me.INCLUDEEXCEPTIONPREFIX.Get(context)
			actExpr = Me.EXCEPTIONPREFIX.Expression
			If actExpr IsNot Nothing Then fd.EXCEPTIONPREFIX = Me.EXCEPTIONPREFIX.Get(context)
		End Sub
	End Class
End Namespace
