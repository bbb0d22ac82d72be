' Workflow Foundation activities that let a workflow load, fill in and save the organization data
' edit forms through the web API client. The load activities fetch a form data object for a record
' id, and the assign-values activities copy workflow arguments onto such an object. Only arguments
' that are bound to an expression are copied, so unbound fields keep whatever the object already
' held, such as values from an earlier load. The Catalog properties return fixed strings that name
' the form spec and its record type.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent

	''' <summary>
	'''     This dataform template is used to organization data.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationDataEditForm (Assign Values)")> _
	Public NotInheritable Class OrganizationDataEditFormAssignValues
		Inherits FormDataAssignValues(Of OrganizationDataEditFormData)

		''' <summary>
		''' Each property is an optional workflow input for the matching form data field. Leaving it
		''' unbound in the designer means the field is not touched at all, which differs from
		''' binding it to an expression that yields Nothing.
		''' </summary>
		Public Property [ORGANIZATIONNAME] As InArgument(Of String)
		Public Property [INDUSTRYCODEID] As InArgument(Of Nullable(Of Guid))
		Public Property [NUMEMPLOYEES] As InArgument(Of Nullable(Of Integer))
		Public Property [NUMSUBSIDIARIES] As InArgument(Of Nullable(Of Integer))
		Public Property [PARENTCORPID] As InArgument(Of Nullable(Of Guid))
		Public Property [PICTURE] As InArgument(Of Byte())
		Public Property [PICTURETHUMBNAIL] As InArgument(Of Byte())
		''' <summary>
		''' PICTURECHANGED is a nullable flag set separately from PICTURE and PICTURETHUMBNAIL, so a
		''' workflow that binds a new picture must bind this flag itself if it wants it to change.
		''' </summary>
		Public Property [PICTURECHANGED] As InArgument(Of Nullable(Of Boolean))
		Public Property [WEBADDRESS] As InArgument(Of String)

		''' <summary>
		''' Copies each bound argument onto fd field by field. For example, if only NUMEMPLOYEES is
		''' bound and evaluates to 250, fd.NUMEMPLOYEES becomes 250 and the other eight fields keep
		''' their prior values.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditFormData)
			' The Expression check separates an unbound argument from a bound one. A bound
			' expression that returns Nothing still overwrites the field with Nothing.
			If Me.ORGANIZATIONNAME.Expression IsNot Nothing Then fd.ORGANIZATIONNAME = Me.ORGANIZATIONNAME.Get(context)
			If Me.INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			If Me.NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			If Me.PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			' The two picture arrays are assigned independently. Binding only PICTURE leaves
			' PICTURETHUMBNAIL as it was, so the two can disagree unless both are bound.
			If Me.PICTURE.Expression IsNot Nothing Then fd.PICTURE = Me.PICTURE.Get(context)
			If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
			If Me.PICTURECHANGED.Expression IsNot Nothing Then fd.PICTURECHANGED = Me.PICTURECHANGED.Get(context)
			If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
		End Sub

	End Class

	''' <summary>
	'''     This dataform template is used to organization data.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationDataEditForm")> _
	Public NotInheritable Class OrganizationDataEditForm
		Inherits EditForm(Of OrganizationDataEditFormData)

		''' <summary>
		''' Carries the same nine arguments as OrganizationDataEditFormAssignValues. This activity
		''' adds loading and the catalog identity on top of them.
		''' </summary>
		Public Property [ORGANIZATIONNAME] As InArgument(Of String)
		Public Property [INDUSTRYCODEID] As InArgument(Of Nullable(Of Guid))
		Public Property [NUMEMPLOYEES] As InArgument(Of Nullable(Of Integer))
		Public Property [NUMSUBSIDIARIES] As InArgument(Of Nullable(Of Integer))
		Public Property [PARENTCORPID] As InArgument(Of Nullable(Of Guid))
		Public Property [PICTURE] As InArgument(Of Byte())
		Public Property [PICTURETHUMBNAIL] As InArgument(Of Byte())
		Public Property [PICTURECHANGED] As InArgument(Of Nullable(Of Boolean))
		Public Property [WEBADDRESS] As InArgument(Of String)

		''' <summary>
		''' Equals(x, Nothing) = False here calls the shared Object.Equals, which is True only when
		''' both sides are Nothing, so the test matches the IsNot Nothing check used in the
		''' assign-values class.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditFormData)
			If Equals(Me.ORGANIZATIONNAME.Expression, Nothing) = False Then fd.ORGANIZATIONNAME = Me.ORGANIZATIONNAME.Get(context)
			If Equals(Me.INDUSTRYCODEID.Expression, Nothing) = False Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			If Equals(Me.NUMEMPLOYEES.Expression, Nothing) = False Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			If Equals(Me.NUMSUBSIDIARIES.Expression, Nothing) = False Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			If Equals(Me.PARENTCORPID.Expression, Nothing) = False Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			If Equals(Me.PICTURE.Expression, Nothing) = False Then fd.PICTURE = Me.PICTURE.Get(context)
			If Equals(Me.PICTURETHUMBNAIL.Expression, Nothing) = False Then fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
			If Equals(Me.PICTURECHANGED.Expression, Nothing) = False Then fd.PICTURECHANGED = Me.PICTURECHANGED.Get(context)
			If Equals(Me.WEBADDRESS.Expression, Nothing) = False Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
		End Sub

		''' <summary>
		''' Hands the provider and record id straight to the web API client's LoadData and returns
		''' its result unchanged. The activity context is not used here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext,
			ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
			ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditFormData
			' The Global prefix makes the name resolve to the client's OrganizationDataEditForm
			' type. Inside this class, the bare name OrganizationDataEditForm would refer to this
			' activity class.
			Dim data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditForm.LoadData(provider, recordId)
			Return data
		End Function

		''' <summary>
		''' Fixed name of the form spec. OrganizationDataEditForm2Save and
		''' OrganizationDataEditForm2Load return their own shared name for the second form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Data Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to organization data."
			End Get
		End Property

		''' <summary>
		''' All three activities with this property return "Constituent" as the record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

	''' <summary>
	'''     This dataform template is used to organization data.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormSaveDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationDataEditForm2 (Save)")>
	Public NotInheritable Class OrganizationDataEditForm2Save
		Inherits EditFormSave(Of OrganizationDataEditForm2Data)

		''' <summary>
		''' Declares only catalog identity. Its strings are identical to those of
		''' OrganizationDataEditForm2Load, so the save and load activities for form 2 describe the
		''' same spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Data Edit Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to organization data."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

	''' <summary>
	'''     This dataform template is used to organization data.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "OrganizationDataEditForm2 (Load)")>
	<Designer(GetType(EditFormLoadDesigner))>
	Public NotInheritable Class OrganizationDataEditForm2Load
		Inherits EditFormLoad(Of OrganizationDataEditForm2Data)

		''' <summary>
		''' Works like the OrganizationDataEditForm load, but calls
		''' OrganizationDataEditForm2.LoadData and returns OrganizationDataEditForm2Data, which the
		''' form 2 assign-values and save activities take.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext,
			ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
			ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditForm2Data
			' Returns whatever LoadData produces for recordId, with nothing checked or changed in
			' between.
			Dim data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditForm2.LoadData(provider, recordId)
			Return data
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Data Edit Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to organization data."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

	''' <summary>
	'''     This dataform template is used to organization data.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationDataEditForm2 (Assign Values)")>
	Public NotInheritable Class OrganizationDataEditForm2AssignValues
		Inherits FormDataAssignValues(Of OrganizationDataEditForm2Data)

		''' <summary>
		''' Same argument set as the first form, plus ISPRIMARY, which only the form 2 data type
		''' has.
		''' </summary>
		Public Property [ORGANIZATIONNAME] As InArgument(Of String)
		Public Property [INDUSTRYCODEID] As InArgument(Of Nullable(Of Guid))
		Public Property [NUMEMPLOYEES] As InArgument(Of Nullable(Of Integer))
		Public Property [NUMSUBSIDIARIES] As InArgument(Of Nullable(Of Integer))
		Public Property [PARENTCORPID] As InArgument(Of Nullable(Of Guid))
		Public Property [PICTURE] As InArgument(Of Byte())
		Public Property [PICTURETHUMBNAIL] As InArgument(Of Byte())
		Public Property [PICTURECHANGED] As InArgument(Of Nullable(Of Boolean))
		Public Property [WEBADDRESS] As InArgument(Of String)
		''' <summary>
		''' ISPRIMARY is a nullable Boolean. When it is unbound, the loaded primary flag is kept.
		''' </summary>
		Public Property [ISPRIMARY] As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' Each line writes a distinct field, so the order of the ten assignments has no effect. A
		''' new field needs both a property above and a matching guarded line here.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditForm2Data)
			If Equals(Me.ORGANIZATIONNAME.Expression, Nothing) = False Then fd.ORGANIZATIONNAME = Me.ORGANIZATIONNAME.Get(context)
			If Equals(Me.INDUSTRYCODEID.Expression, Nothing) = False Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			If Equals(Me.NUMEMPLOYEES.Expression, Nothing) = False Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			If Equals(Me.NUMSUBSIDIARIES.Expression, Nothing) = False Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			If Equals(Me.PARENTCORPID.Expression, Nothing) = False Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			If Equals(Me.PICTURE.Expression, Nothing) = False Then fd.PICTURE = Me.PICTURE.Get(context)
			If Equals(Me.PICTURETHUMBNAIL.Expression, Nothing) = False Then fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
			If Equals(Me.PICTURECHANGED.Expression, Nothing) = False Then fd.PICTURECHANGED = Me.PICTURECHANGED.Get(context)
			If Equals(Me.WEBADDRESS.Expression, Nothing) = False Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			' With ISPRIMARY bound to True and nothing else bound, only fd.ISPRIMARY changes, and
			' the nine organization fields stay as loaded.
			If Equals(Me.ISPRIMARY.Expression, Nothing) = False Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
		End Sub

	End Class

End Namespace
