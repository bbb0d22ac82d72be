' Exposes a batch numbering scheme add form as a workflow activity whose settings arrive as
' workflow input arguments. ExecuteDataFormLoad gets a form data object from the web service
' provider. AssignValuesToFormData copies onto a form data object only those arguments that were
' given an expression in the workflow, so fields whose arguments are unbound keep what the object
' already holds. The read-only catalog properties return fixed strings that name and describe the
' form and its record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebApiClient

Namespace AddForms.BatchNumberingScheme
	
	''' <summary>
	''' The designer type supplies the design surface for this activity, and the toolbox attribute
	''' pairs an embedded icon resource with the label shown in the toolbox.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),  _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",  _
		"BatchNumberingSchemeAddForm2")>  _
	Public NotInheritable Class BatchNumberingSchemeAddForm2
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data)
		
		''' <summary>
		''' Each property is a workflow input argument mapped one to one onto the form data field of
		''' the same name; value types are wrapped in Nullable so that a bound expression can yield
		''' Nothing on purpose.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		
		''' <summary>
		''' Enumerated arguments such as this one are typed by value sets nested in the form data
		''' class, so an expression must produce that nested type rather than a raw number.
		''' </summary>
		Public Property NUMBERINGSCHEMECODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data.NUMBERINGSCHEMECODEVALUES)
		
		Public Property ACTUALSEQUENCE As InArgument(Of System.Nullable(Of Integer))
		
		Public Property SEQUENCEPLACECODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data.SEQUENCEPLACECODEVALUES)
		
		''' <summary>
		''' Separator and date format codes are plain nullable bytes rather than enumerated types,
		''' so whatever byte an expression yields is copied through as is.
		''' </summary>
		Public Property SEQUENCESEPARATORCODE As InArgument(Of System.Nullable(Of Byte))
		
		Public Property NUMBERFORMATCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data.NUMBERFORMATCODEVALUES)
		
		Public Property INCLUDELABEL As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property USERDEFINEDLABEL As InArgument(Of String)
		
		Public Property LABELPLACECODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data.LABELPLACECODEVALUES)
		
		Public Property LABELSEPARATORCODE As InArgument(Of System.Nullable(Of Byte))
		
		Public Property INCLUDEDATEFORMAT As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property DATEFORMATCODE As InArgument(Of System.Nullable(Of Byte))
		
		Public Property DATEFORMATPLACECODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data.DATEFORMATPLACECODEVALUES)
		
		Public Property DATESEPARATORCODE As InArgument(Of System.Nullable(Of Byte))
		
		Public Property EXCEPTIONBATCHNUMBERCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data.EXCEPTIONBATCHNUMBERCODEVALUES)
		
		Public Property INCLUDEEXCEPTIONPREFIX As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property EXCEPTIONPREFIX As InArgument(Of String)
		
		Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data)
			' One local is reused for every argument because it is needed only for the Nothing
			' test that follows each read.
			Dim actExpr As Activity
			' An argument left unbound in the designer has no Expression, so the test skips it and
			' fd.NAME keeps its value; binding NAME to an expression that yields Nothing instead
			' writes Nothing into fd.NAME.
			actExpr = Me.NAME.Expression
			If actExpr IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
			actExpr = Me.NUMBERINGSCHEMECODE.Expression
			If actExpr IsNot Nothing Then fd.NUMBERINGSCHEMECODE = Me.NUMBERINGSCHEMECODE.Get(context)
			actExpr = Me.ACTUALSEQUENCE.Expression
			' If ACTUALSEQUENCE is bound to an expression yielding 5, fd.ACTUALSEQUENCE becomes 5;
			' if it is unbound, the field keeps its prior value, which may be Nothing.
			If actExpr IsNot Nothing Then fd.ACTUALSEQUENCE = Me.ACTUALSEQUENCE.Get(context)
			actExpr = Me.SEQUENCEPLACECODE.Expression
			If actExpr IsNot Nothing Then fd.SEQUENCEPLACECODE = Me.SEQUENCEPLACECODE.Get(context)
			actExpr = Me.SEQUENCESEPARATORCODE.Expression
			If actExpr IsNot Nothing Then fd.SEQUENCESEPARATORCODE = Me.SEQUENCESEPARATORCODE.Get(context)
			actExpr = Me.NUMBERFORMATCODE.Expression
			If actExpr IsNot Nothing Then fd.NUMBERFORMATCODE = Me.NUMBERFORMATCODE.Get(context)
			actExpr = Me.INCLUDELABEL.Expression
			If actExpr IsNot Nothing Then fd.INCLUDELABEL = Me.INCLUDELABEL.Get(context)
			actExpr = Me.USERDEFINEDLABEL.Expression
			If actExpr IsNot Nothing Then fd.USERDEFINEDLABEL = Me.USERDEFINEDLABEL.Get(context)
			actExpr = Me.LABELPLACECODE.Expression
			If actExpr IsNot Nothing Then fd.LABELPLACECODE = Me.LABELPLACECODE.Get(context)
			actExpr = Me.LABELSEPARATORCODE.Expression
			If actExpr IsNot Nothing Then fd.LABELSEPARATORCODE = Me.LABELSEPARATORCODE.Get(context)
			actExpr = Me.INCLUDEDATEFORMAT.Expression
			If actExpr IsNot Nothing Then fd.INCLUDEDATEFORMAT = Me.INCLUDEDATEFORMAT.Get(context)
			actExpr = Me.DATEFORMATCODE.Expression
			If actExpr IsNot Nothing Then fd.DATEFORMATCODE = Me.DATEFORMATCODE.Get(context)
			actExpr = Me.DATEFORMATPLACECODE.Expression
			If actExpr IsNot Nothing Then fd.DATEFORMATPLACECODE = Me.DATEFORMATPLACECODE.Get(context)
			actExpr = Me.DATESEPARATORCODE.Expression
			If actExpr IsNot Nothing Then fd.DATESEPARATORCODE = Me.DATESEPARATORCODE.Get(context)
			actExpr = Me.EXCEPTIONBATCHNUMBERCODE.Expression
			If actExpr IsNot Nothing Then fd.EXCEPTIONBATCHNUMBERCODE = Me.EXCEPTIONBATCHNUMBERCODE.Get(context)
			actExpr = Me.INCLUDEEXCEPTIONPREFIX.Expression
			If actExpr IsNot Nothing Then fd.INCLUDEEXCEPTIONPREFIX = Me.INCLUDEEXCEPTIONPREFIX.Get(context)
			actExpr = Me.EXCEPTIONPREFIX.Expression
			If actExpr IsNot Nothing Then fd.EXCEPTIONPREFIX = Me.EXCEPTIONPREFIX.Get(context)
		End Sub
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data
			' Only the provider is passed to LoadData, so the loaded data does not depend on
			' contextRecordId; the object LoadData returns is handed back unchanged.
			Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2Data = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm2.LoadData(provider)
			Return fd
		End Function
		
		''' <summary>
		''' This property and the three below return constants that identify the catalog spec this
		''' activity stands for.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Numbering Scheme Add Form 2"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for adding a batch numbering scheme."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Numbering Scheme"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				' The context record type is empty, and this matches the load above, which passes
				' no record ID to LoadData.
				Return ""
			End Get
		End Property
	End Class
End Namespace
