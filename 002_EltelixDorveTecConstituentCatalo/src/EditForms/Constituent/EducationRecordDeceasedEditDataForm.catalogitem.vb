' Wraps the deceased-date edit form, keyed on EducationRecordDeceasedEditDataFormData, as Save,
' Load, Assign Values and combined workflow activities. Loading passes the provider and record ID
' to the web API client's static EducationRecordDeceasedEditDataForm.LoadData. The form has one
' editable field, DECEASEDDATE, a FuzzyDate. The assign steps copy it into the form data only when
' its argument has an expression bound. The Save, Load and combined classes repeat one catalog
' name, description and record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent

 ''' <summary>
 ''' Holds only catalog metadata; saving is inherited from EditFormSave for this data type.
 ''' </summary>
 <Designer(GetType(EditFormSaveDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationRecordDeceasedEditDataForm (Save)")> _
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationRecordDeceasedEditDataFormSave
	Inherits EditFormSave(Of EducationRecordDeceasedEditDataFormData)
  
	
#Region "Catalog Item Definition"	
  ''' <summary>
  ''' This name, description and record type are repeated in the Load and combined classes and
  ''' should change together with them.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Education Record Deceased Edit Data Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "Used for editing record deceased information"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Constituent"
    End Get
  End Property
#End Region
 End Class

 <Designer(GetType(EditFormLoadDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EducationRecordDeceasedEditDataForm (Load)")> _
 <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  Public NotInheritable Class EducationRecordDeceasedEditDataFormLoad
	Inherits EditFormLoad(Of EducationRecordDeceasedEditDataFormData)

	''' <summary>
	''' Returns whatever the client's LoadData gives for this provider and record ID. The Global
	''' path keeps the call from resolving to the combined activity class of the same name in this
	''' namespace.
	''' </summary>
	Protected Overloads Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EducationRecordDeceasedEditDataFormData
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.EducationRecordDeceasedEditDataForm.LoadData(provider, recordId)
	End Function

#Region "Catalog Item Definition"	
	Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Education Record Deceased Edit Data Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "Used for editing record deceased information"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Constituent"
    End Get
  End Property
#End Region
  End Class
 
 ''' <summary>
 ''' Sets the deceased date on a form data object it is given; it does not load or save.
 ''' </summary>
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationRecordDeceasedEditDataForm (Assign Values)")> _
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class EducationRecordDeceasedEditDataFormAssignValues
  Inherits FormDataAssignValues(Of EducationRecordDeceasedEditDataFormData)
  
	Public Property DECEASEDDATE As InArgument(Of FuzzyDate)	
	''' <summary>
	''' If DECEASEDDATE is unbound, fd keeps its current date. If it is bound, whatever the
	''' expression evaluates to replaces fd.DECEASEDDATE, even an empty value.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationRecordDeceasedEditDataFormData)
		If DECEASEDDATE.Expression IsNot Nothing Then  
	      fd.DECEASEDDATE = DECEASEDDATE.Get(context)
		End If		
	End Sub
End Class

 ''' <summary>
 ''' Merges the Load fetch and the Assign Values rule into one activity, so its argument list and
 ''' LoadData call must match those classes.
 ''' </summary>
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
 <Designer(GetType(EditFormDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationRecordDeceasedEditDataForm")> _
  Public NotInheritable Class EducationRecordDeceasedEditDataForm
	Inherits EditForm(Of EducationRecordDeceasedEditDataFormData)

	
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)	

  ''' <summary>
  ''' Follows the same bound-only rule as the Assign Values class.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationRecordDeceasedEditDataFormData)
    If DECEASEDDATE.Expression IsNot Nothing Then  
      fd.DECEASEDDATE = DECEASEDDATE.Get(context)
    End If	

	End Sub


	''' <summary>
	''' Matches the Load class's fetch exactly.
	''' </summary>
	Protected Overloads Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EducationRecordDeceasedEditDataFormData
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.EducationRecordDeceasedEditDataForm.LoadData(provider, recordId)
	End Function


#Region "Catalog Item Definition"	
	''' <summary>
	''' Keep these strings identical to those on the Save and Load classes.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Education Record Deceased Edit Data Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "Used for editing record deceased information"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Constituent"
    End Get
  End Property
#End Region
end class
End Namespace 
