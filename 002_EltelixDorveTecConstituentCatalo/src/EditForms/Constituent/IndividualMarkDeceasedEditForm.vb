' Exposes two data forms for marking an individual deceased as workflow activities. The second
' form has separate load, assign-values and save activities, and each form also has a combined
' edit activity. Loading calls the web API client's LoadData with a provider and record ID to get
' typed form data. AssignValuesToFormData then writes a workflow argument into the form data
' object the base activity passes in, but only when that argument has an expression bound, so
' unbound inputs leave existing field values in place. The first form carries only the deceased
' date; the second adds a confirmation code and a source code ID.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent
''' <summary>This dataform template is used to mark an individual deceased.</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualMarkDeceasedEditForm (Assign Values)")> _
	Partial Public NotInheritable Class IndividualMarkDeceasedEditFormAssignValues
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditFormData)
	
#Region "Activity Field Definitions"
		
		
		''' <summary>
		''' Optional workflow input for the deceased date; when no expression is bound to it, the
		''' form data's date is not touched.
		''' </summary>
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		
#End Region
		
		''' <summary>
		''' Copies the bound argument into the form data supplied by the base activity. The
		''' Expression test separates an argument the workflow bound from one left blank: with
		''' DECEASEDDATE bound, fd.DECEASEDDATE becomes the evaluated value, and with it unbound fd
		''' keeps whatever it already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As IndividualMarkDeceasedEditFormData)
			Dim d = Me.DECEASEDDATE
			If (d.Expression IsNot Nothing) Then
				' Whatever the bound expression yields is written, even an empty value, so binding
				' is the way to overwrite the field and leaving the argument unbound is the way to
				' keep it.
				fd.DECEASEDDATE = d.Get(context)
			End If
			
		End Sub
	End Class
	
	'''<summary>
	'''This dataform template is used to mark an individual deceased.
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualMarkDeceasedEditForm"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
	Partial Public NotInheritable Class IndividualMarkDeceasedEditForm
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditFormData)
		
#Region "Activity Field Definitions"
		
		
		
		''' <summary>
		''' Same input as on the assign-values activity, exposed here so the combined edit activity
		''' can set the date on the record it loads.
		''' </summary>
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		
#End Region
		
		''' <summary>
		''' Repeats the assign-values activity's logic field for field; a change to which fields are
		''' copied has to be made in both classes, or the combined and split paths will set
		''' different data.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As IndividualMarkDeceasedEditFormData)
			Dim d = Me.DECEASEDDATE
			If (d.Expression IsNot Nothing) Then
				fd.DECEASEDDATE = d.Get(context)
			End If
			
		End Sub
		
		''' <summary>
		''' Fetches the record's current form data through the client's LoadData for the given
		''' provider and record ID and returns it unchanged, with no checking of the ID here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As IndividualMarkDeceasedEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' The description text is identical for both deceased forms, so this name, without the
		''' trailing 2, is what tells the first form apart in the catalog labels.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Individual Mark Deceased Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to mark an individual deceased."
			End Get
		End Property
		
		''' <summary>
		''' Every class in this file reports Constituent as its record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
	
	'''<summary>
	'''This dataform template is used to mark an individual deceased.
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualMarkDeceasedEditForm2 (Save)"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
	Partial Public NotInheritable Class IndividualMarkDeceasedEditForm2Save
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm2Data)
		
		
		''' <summary>
		''' Defines only catalog labels; what gets saved and how comes entirely from the
		''' EditFormSave base for the second form's data type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Individual Mark Deceased Edit Form 2"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to mark an individual deceased."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
	
	'''<summary>
	'''This dataform template is used to mark an individual deceased.
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)),  _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualMarkDeceasedEditForm2 (Load)")>  _
	Partial Public NotInheritable Class IndividualMarkDeceasedEditForm2Load
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm2Data)
		
		''' <summary>
		''' Calls the same LoadData as the combined IndividualMarkDeceasedEditForm2 activity, so a
		''' change to how this form loads must be made in both places.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As IndividualMarkDeceasedEditForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm2.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' Labels match those on the assign-values and combined activities for the second
				' form, keeping the split activities identified as one form.
				Return "Individual Mark Deceased Edit Form 2"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to mark an individual deceased."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
	
	'''<summary>
	'''This dataform template is used to mark an individual deceased.
	'''</summary>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualMarkDeceasedEditForm2 (Assign Values)"),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Partial Public NotInheritable Class IndividualMarkDeceasedEditForm2AssignValues
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm2Data)
	
#Region "Activity Field Definitions"
		
		
		''' <summary>
		''' Optional date input; left unbound, the loaded date stays as it was.
		''' </summary>
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		
		
		''' <summary>
		''' Confirmation code input typed by the enumeration nested in the second form's data class,
		''' so only that enumeration's values can be bound.
		''' </summary>
		Public Property DECEASEDCONFIRMATIONCODE As InArgument(Of IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES)
		
		
		''' <summary>
		''' Nullable Guid, so a bound expression can yield Nothing as well as an ID.
		''' </summary>
		Public Property DECEASEDSOURCECODEID As InArgument(Of Global.System.Guid?)
		
#End Region
		
		''' <summary>
		''' The three fields are checked independently, so any subset can be bound. For example,
		''' binding only DECEASEDCONFIRMATIONCODE changes that one field and leaves the date and
		''' source code ID as they were. The order of the checks has no effect, since each writes a
		''' different field.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As IndividualMarkDeceasedEditForm2Data)
			Dim d = Me.DECEASEDDATE
			If (d.Expression IsNot Nothing) Then
				fd.DECEASEDDATE = d.Get(context)
			End If
			
			Dim e = Me.DECEASEDCONFIRMATIONCODE
			If (e.Expression IsNot Nothing) Then
				fd.DECEASEDCONFIRMATIONCODE = e.Get(context)
			End If
			
			' A bound source code expression that evaluates to Nothing still passes the Expression
			' test and writes Nothing, which differs from leaving the argument unbound.
			Dim f = Me.DECEASEDSOURCECODEID
			If (f.Expression IsNot Nothing) Then
				fd.DECEASEDSOURCECODEID = f.Get(context)
			End If
			
		End Sub
	End Class
	
	'''<summary>
	'''This dataform template is used to mark an individual deceased.
	'''</summary>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualMarkDeceasedEditForm2"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Partial Public NotInheritable Class IndividualMarkDeceasedEditForm2
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm2Data)
		
#Region "Activity Field Definitions"
		
		
		
		''' <summary>
		''' These three inputs repeat those of IndividualMarkDeceasedEditForm2AssignValues and must
		''' keep the same types for both paths to accept the same bindings.
		''' </summary>
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		
		
		
		Public Property DECEASEDCONFIRMATIONCODE As InArgument(Of IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES)
		
		
		
		Public Property DECEASEDSOURCECODEID As InArgument(Of Global.System.Guid?)
		
#End Region
		
		''' <summary>
		''' Same per-field copy as IndividualMarkDeceasedEditForm2AssignValues; keep the field set
		''' and the Expression checks identical so both paths behave the same.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As IndividualMarkDeceasedEditForm2Data)
			Dim d = Me.DECEASEDDATE
			If (d.Expression IsNot Nothing) Then
				fd.DECEASEDDATE = d.Get(context)
			End If
			
			Dim e = Me.DECEASEDCONFIRMATIONCODE
			If (e.Expression IsNot Nothing) Then
				fd.DECEASEDCONFIRMATIONCODE = e.Get(context)
			End If
			
			Dim f = Me.DECEASEDSOURCECODEID
			If (f.Expression IsNot Nothing) Then
				fd.DECEASEDSOURCECODEID = f.Get(context)
			End If
			
		End Sub
		
		''' <summary>
		''' Same LoadData call as the separate load activity for this form, returning the typed data
		''' for the record ID.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As IndividualMarkDeceasedEditForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualMarkDeceasedEditForm2.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Individual Mark Deceased Edit Form 2"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to mark an individual deceased."
			End Get
		End Property
		
		''' <summary>
		''' Constituent record type, as on every other activity in this file.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
