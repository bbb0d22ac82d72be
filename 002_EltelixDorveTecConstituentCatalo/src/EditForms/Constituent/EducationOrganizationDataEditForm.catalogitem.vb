' Wraps one edit form, keyed on EducationOrganizationDataEditFormData, as four workflow
' activities: a Save step, a Load step, an Assign Values step and a combined form step. Loading
' goes through the web API client's static EducationOrganizationDataEditForm.LoadData, which is
' called with the activity's provider and record ID. The assign steps copy workflow arguments into
' a form data object one field at a time. They write only fields whose argument has an expression
' bound, so a workflow can change a few fields and leave the rest as they were. The Save, Load and
' combined classes repeat the same catalog name, description and record type.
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
 ''' Adds nothing but catalog metadata; the save behaviour comes from EditFormSave, specialised on
 ''' this form's data type.
 ''' </summary>
 <Designer(GetType(EditFormSaveDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationOrganizationDataEditForm (Save)")> _
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationOrganizationDataEditFormSave
	Inherits EditFormSave(Of EducationOrganizationDataEditFormData)
  
	
#Region "Catalog Item Definition"	
  ''' <summary>
  ''' The three catalog strings in this region appear word for word in the Load and combined classes
  ''' below, so change them together to keep all three entries describing the same form.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Education Organization Data Edit Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This dataform template is used to organization data."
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
 ''' Supplies only the fetch step and the catalog metadata for loading this form's data.
 ''' </summary>
 <Designer(GetType(EditFormLoadDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EducationOrganizationDataEditForm (Load)")> _
 <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  Public NotInheritable Class EducationOrganizationDataEditFormLoad
	Inherits EditFormLoad(Of EducationOrganizationDataEditFormData)

	''' <summary>
	''' Passes the provider and the record ID string, unchanged, to the client's static LoadData and
	''' returns its result directly; any exception raised there is not caught and reaches the
	''' caller.
	''' </summary>
	Protected Overloads Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EducationOrganizationDataEditFormData
    ' The full Global path is needed because the combined activity class in this namespace has the
    ' same simple name as the client class, and an unqualified name would resolve to the activity.
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.EducationOrganizationDataEditForm.LoadData(provider, recordId)
	End Function

#Region "Catalog Item Definition"	
	Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Education Organization Data Edit Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This dataform template is used to organization data."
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
 ''' Sets chosen fields on a form data object it is given, without loading or saving anything
 ''' itself.
 ''' </summary>
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationOrganizationDataEditForm (Assign Values)")> _
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class EducationOrganizationDataEditFormAssignValues
  Inherits FormDataAssignValues(Of EducationOrganizationDataEditFormData)
  
	''' <summary>
	''' Each argument below matches a form data field of the same name and type. An argument left
	''' unbound means its field is not touched.
	''' </summary>
	Public Property ORGANIZATIONNAME As InArgument(Of String)
	Public Property INDUSTRYCODEID As InArgument(Of Guid?)
	Public Property NUMEMPLOYEES As InArgument(Of Integer?)
	Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
	Public Property PARENTCORPID As InArgument(Of Guid?)
	Public Property PICTURE As InArgument(Of Byte())
	Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
	Public Property PICTURECHANGED As InArgument(Of Boolean?)
	Public Property WEBADDRESS As InArgument(Of String)
	Public Property ISPRIMARY As InArgument(Of Boolean?)	
	''' <summary>
	''' The checks are independent, so their order carries no meaning. A bound expression that
	''' evaluates to Nothing still overwrites its field. For example, NUMEMPLOYEES bound to Nothing
	''' sets fd.NUMEMPLOYEES to Nothing, while an unbound NUMEMPLOYEES leaves an existing value such
	''' as 250 in place.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationOrganizationDataEditFormData)
		If ORGANIZATIONNAME.Expression IsNot Nothing Then  
	      fd.ORGANIZATIONNAME = ORGANIZATIONNAME.Get(context)
		End If
		If INDUSTRYCODEID.Expression IsNot Nothing Then  
	      fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
		End If
		If NUMEMPLOYEES.Expression IsNot Nothing Then  
	      fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
		End If
		If NUMSUBSIDIARIES.Expression IsNot Nothing Then  
	      fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
		End If
		If PARENTCORPID.Expression IsNot Nothing Then  
	      fd.PARENTCORPID = PARENTCORPID.Get(context)
		End If
		' PICTURE, PICTURETHUMBNAIL and PICTURECHANGED are each copied only on their own binding.
		' Binding a picture does not set PICTURECHANGED, which keeps its previous value unless its
		' own argument is bound.
		If PICTURE.Expression IsNot Nothing Then  
	      fd.PICTURE = PICTURE.Get(context)
		End If
		If PICTURETHUMBNAIL.Expression IsNot Nothing Then  
	      fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
		End If
		If PICTURECHANGED.Expression IsNot Nothing Then  
	      fd.PICTURECHANGED = PICTURECHANGED.Get(context)
		End If
		If WEBADDRESS.Expression IsNot Nothing Then  
	      fd.WEBADDRESS = WEBADDRESS.Get(context)
		End If
		If ISPRIMARY.Expression IsNot Nothing Then  
	      fd.ISPRIMARY = ISPRIMARY.Get(context)
		End If		
	End Sub
End Class

 ''' <summary>
 ''' Carries the same ten arguments, the same assign rule and the same LoadData call as the separate
 ''' Assign Values and Load classes. When a field is added or removed, keep both copies in step.
 ''' </summary>
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
 <Designer(GetType(EditFormDesigner))> _
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationOrganizationDataEditForm")> _
  Public NotInheritable Class EducationOrganizationDataEditForm
	Inherits EditForm(Of EducationOrganizationDataEditFormData)

	
    ''' <summary>
    ''' These arguments match those on EducationOrganizationDataEditFormAssignValues one for one in
    ''' name and type.
    ''' </summary>
    Public Property ORGANIZATIONNAME As InArgument(Of String)
    Public Property INDUSTRYCODEID As InArgument(Of Guid?)
    Public Property NUMEMPLOYEES As InArgument(Of Integer?)
    Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
    Public Property PARENTCORPID As InArgument(Of Guid?)
    Public Property PICTURE As InArgument(Of Byte())
    Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
    Public Property PICTURECHANGED As InArgument(Of Boolean?)
    Public Property WEBADDRESS As InArgument(Of String)
    Public Property ISPRIMARY As InArgument(Of Boolean?)	

  ''' <summary>
  ''' Follows the same rule as the Assign Values class: only arguments with a bound expression are
  ''' written into fd, and a bound Nothing still clears the field.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EducationOrganizationDataEditFormData)
    If ORGANIZATIONNAME.Expression IsNot Nothing Then  
      fd.ORGANIZATIONNAME = ORGANIZATIONNAME.Get(context)
    End If

    If INDUSTRYCODEID.Expression IsNot Nothing Then  
      fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
    End If

    If NUMEMPLOYEES.Expression IsNot Nothing Then  
      fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
    End If

    If NUMSUBSIDIARIES.Expression IsNot Nothing Then  
      fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
    End If

    If PARENTCORPID.Expression IsNot Nothing Then  
      fd.PARENTCORPID = PARENTCORPID.Get(context)
    End If

    ' As in the Assign Values class, binding PICTURE or PICTURETHUMBNAIL does not touch
    ' PICTURECHANGED.
    If PICTURE.Expression IsNot Nothing Then  
      fd.PICTURE = PICTURE.Get(context)
    End If

    If PICTURETHUMBNAIL.Expression IsNot Nothing Then  
      fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
    End If

    If PICTURECHANGED.Expression IsNot Nothing Then  
      fd.PICTURECHANGED = PICTURECHANGED.Get(context)
    End If

    If WEBADDRESS.Expression IsNot Nothing Then  
      fd.WEBADDRESS = WEBADDRESS.Get(context)
    End If

    If ISPRIMARY.Expression IsNot Nothing Then  
      fd.ISPRIMARY = ISPRIMARY.Get(context)
    End If	

	End Sub


	''' <summary>
	''' Matches the Load class's fetch, so both activities read a record through the same client
	''' call.
	''' </summary>
	Protected Overloads Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EducationOrganizationDataEditFormData
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.EducationOrganizationDataEditForm.LoadData(provider, recordId)
	End Function


#Region "Catalog Item Definition"	
	''' <summary>
	''' These strings must stay identical to those on the Save and Load classes above.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
    Get
			Return "Education Organization Data Edit Form"
		End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This dataform template is used to organization data."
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
