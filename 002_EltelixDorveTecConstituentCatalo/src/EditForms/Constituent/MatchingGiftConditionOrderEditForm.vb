' Wraps the edit form for matching gift condition order as workflow activities: save, load,
' assign-values, and a combined edit activity. Loading calls the web API client's LoadData with a
' provider and record ID to get typed form data. The assign step writes the single ID input into
' that data only when the workflow binds an expression to it. Each class returns the same fixed
' catalog name, description and Constituent record type, which keeps the split activities and the
' combined one labelled as one form.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent
''' <summary>This dataform template is used to edit matching gift conditions order.</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionOrderEditForm (Save)"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
	Partial Public NotInheritable Class MatchingGiftConditionOrderEditFormSave
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.MatchingGiftConditionOrderEditFormData)
		
		
		''' <summary>
		''' The save activity adds nothing but labels; all saving behaviour comes from the
		''' EditFormSave base for this data type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Matching Gift Condition Order Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit matching gift conditions order."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
	
	'''<summary>
	'''This dataform template is used to edit matching gift conditions order.
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "MatchingGiftConditionOrderEditForm (Load)"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
	Partial Public NotInheritable Class MatchingGiftConditionOrderEditFormLoad
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.MatchingGiftConditionOrderEditFormData)
		
		''' <summary>
		''' Returns whatever LoadData produces for this record ID; no checking happens here, so an
		''' empty or unknown ID goes straight to the client call and any failure there surfaces
		''' unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As MatchingGiftConditionOrderEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.MatchingGiftConditionOrderEditForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' These labels match the other three activities in this file.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Matching Gift Condition Order Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit matching gift conditions order."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
	
	'''<summary>
	'''This dataform template is used to edit matching gift conditions order.
	'''</summary>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "MatchingGiftConditionOrderEditForm (Assign Values)"),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Partial Public NotInheritable Class MatchingGiftConditionOrderEditFormAssignValues
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.MatchingGiftConditionOrderEditFormData)
	
#Region "Activity Field Definitions"
		
		
		''' <summary>
		''' Nullable Guid input, so a bound expression can set the form data's ID to Nothing as well
		''' as to a value.
		''' </summary>
		Public Property ID As InArgument(Of Global.System.Guid?)
		
#End Region
		
		''' <summary>
		''' Writes ID only when an expression is bound. With it bound to some Guid g, fd.ID becomes
		''' g; left unbound, fd.ID keeps the value it already had.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As MatchingGiftConditionOrderEditFormData)
			Dim d = Me.ID
			If (d.Expression IsNot Nothing) Then
				fd.ID = d.Get(context)
			End If
			
		End Sub
	End Class
	
	'''<summary>
	'''This dataform template is used to edit matching gift conditions order.
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)),  _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionOrderEditForm")>  _
	Partial Public NotInheritable Class MatchingGiftConditionOrderEditForm
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.MatchingGiftConditionOrderEditFormData)
		
#Region "Activity Field Definitions"
		
		
		
		''' <summary>
		''' Same input as on the assign-values activity, exposed on the combined activity.
		''' </summary>
		Public Property ID As InArgument(Of Global.System.Guid?)
		
#End Region
		
		''' <summary>
		''' Must match the assign-values activity's copy logic so that both paths set ID the same
		''' way under the same bindings.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As MatchingGiftConditionOrderEditFormData)
			Dim d = Me.ID
			If (d.Expression IsNot Nothing) Then
				fd.ID = d.Get(context)
			End If
			
		End Sub
		
		''' <summary>
		''' Same LoadData call as the separate load activity; a change to how this form loads
		''' belongs in both.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As MatchingGiftConditionOrderEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.MatchingGiftConditionOrderEditForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Matching Gift Condition Order Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit matching gift conditions order."
			End Get
		End Property
		
		''' <summary>
		''' Constituent record type, shared by every activity in this file.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
