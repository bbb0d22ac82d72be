' Defines three workflow activities that all work on one add-form data type,
' EducationOrganizationAddFormData. The load activity asks the web API client for a new instance
' through the service provider. The assign-values activity copies workflow arguments onto an
' instance it receives. The save activity supplies only catalog metadata and leaves the save
' itself to its base class. Because all three use the same data type, an instance from the load
' step is the kind the other two take, and the load and save activities report the same catalog
' name, description and record type so they describe one form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports CWSConstituent = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent
	''' <summary>
	''' Load-side activity. The toolbox attribute gives its icon resource and display label, and the
	''' designer attribute chooses how it is shown when a workflow is edited.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
					"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
					"EducationOrganizationAddForm (Load)"), _
	Designer(GetType(AddFormLoadDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0") > _
	Public NotInheritable Class EducationOrganizationAddFormLoad
		Inherits AddFormLoad(Of EducationOrganizationAddFormData)

		''' <summary>
		''' Called by the AddFormLoad base with an activity context and a provider, and the returned
		''' object becomes the activity's form data. The contextRecordId parameter is never used
		''' because LoadData takes only the provider, so the load gives the same kind of result
		''' whatever record the workflow passes in.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As EducationOrganizationAddFormData
			Dim returnValue As EducationOrganizationAddFormData
			returnValue = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.EducationOrganizationAddForm.LoadData(provider)

			Return returnValue
		End Function

		''' <summary>
		''' Holds the same text as the save activity's CatalogSpecName. Change both together so that
		''' load and save still name one spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Education Organization Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add organizations, including biographical and contact information."
			End Get
		End Property
		''' <summary>
		''' Marks the form as adding a Constituent record. The save activity returns the same value.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Save-side activity. It overrides only the catalog properties, so the save is carried out by
	''' AddFormSave typed on EducationOrganizationAddFormData.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationOrganizationAddForm (Save)"), Designer(GetType(AddFormSaveDesigner)), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationOrganizationAddFormSave
		Inherits AddFormSave(Of EducationOrganizationAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Education Organization Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add organizations, including biographical and contact information."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Receives a form data object from the FormDataAssignValues base and overwrites the chosen
	''' fields with values from workflow arguments.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationOrganizationAddForm (Assign Values)"), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationOrganizationAddFormAssignValues
		Inherits FormDataAssignValues(Of CWSConstituent.EducationOrganizationAddFormData)

		''' <summary>
		''' Each argument maps to the form data field with the same name and type. A new field on
		''' EducationOrganizationAddFormData needs a new argument here and a matching block in
		''' AssignValuesToFormData.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		Public Property PICTURE As InArgument(Of Byte())
		Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
		Public Property INDUSTRYCODEID As InArgument(Of Guid?)
		Public Property WEBADDRESS As InArgument(Of String)
		''' <summary>
		''' The ADDRESS_ arguments fill the address fields one by one, so binding only some of them
		''' leaves the other address fields as they were.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of Guid?)
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
		Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
		''' <summary>
		''' The phone and email pairs are also copied separately. Binding a number without its type
		''' code changes only the number field.
		''' </summary>
		Public Property PHONE_PHONETYPECODEID As InArgument(Of Guid?)
		Public Property PHONE_NUMBER As InArgument(Of String)
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' Nullable types let a bound expression yield Nothing, and that Nothing is then written to
		''' the field rather than skipped.
		''' </summary>
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
		Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
		Public Property DPC As InArgument(Of String)
		Public Property CART As InArgument(Of String)
		Public Property LOT As InArgument(Of String)
		Public Property COUNTYCODEID As InArgument(Of Guid?)
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
		Public Property VALIDATIONMESSAGE As InArgument(Of String)
		Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
		Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)

		''' <summary>
		''' The test is on Expression, not on the value. An argument with no expression bound is
		''' skipped and the field keeps what it had, while one bound to an expression that evaluates
		''' to Nothing writes Nothing. For example, binding only NAME and PHONE_NUMBER changes those
		''' two fields and leaves the other 26 untouched.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CWSConstituent.EducationOrganizationAddFormData)
			If Not NAME.Expression Is Nothing Then
				fd.NAME = NAME.Get(context)
			End If
			' PICTURE and PICTURETHUMBNAIL are set independently, so binding one does not fill the
			' other.
			If Not PICTURE.Expression Is Nothing Then
				fd.PICTURE = PICTURE.Get(context)
			End If
			If Not PICTURETHUMBNAIL.Expression Is Nothing Then
				fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
			End If
			If Not INDUSTRYCODEID.Expression Is Nothing Then
				fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			End If
			If Not WEBADDRESS.Expression Is Nothing Then
				fd.WEBADDRESS = WEBADDRESS.Get(context)
			End If
			If Not ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If Not ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Not ADDRESS_CITY.Expression Is Nothing Then
				fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			End If
			If Not ADDRESS_STATEID.Expression Is Nothing Then
				fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			End If
			If Not ADDRESS_POSTCODE.Expression Is Nothing Then
				fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			End If
			If Not ADDRESS_COUNTRYID.Expression Is Nothing Then
				fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			End If
			If Not ADDRESS_DONOTMAIL.Expression Is Nothing Then
				fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			End If
			If Not ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
				fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			If Not PHONE_PHONETYPECODEID.Expression Is Nothing Then
				fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
			End If
			If Not PHONE_NUMBER.Expression Is Nothing Then
				fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
			End If
			If Not EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Not EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Not SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then
				fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If Not OMITFROMVALIDATION.Expression Is Nothing Then
				fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			End If
			If Not DPC.Expression Is Nothing Then
				fd.DPC = DPC.Get(context)
			End If
			If Not CART.Expression Is Nothing Then
				fd.CART = CART.Get(context)
			End If
			If Not LOT.Expression Is Nothing Then
				fd.LOT = LOT.Get(context)
			End If
			If Not COUNTYCODEID.Expression Is Nothing Then
				fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			End If
			If Not CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If Not LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If Not VALIDATIONMESSAGE.Expression Is Nothing Then
				fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			End If
			If Not CERTIFICATIONDATA.Expression Is Nothing Then
				fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If
			' This is the last field. The order of the blocks has no effect because each one
			' writes a different field.
			If Not SKIP_ADDING_SITES.Expression Is Nothing Then
				fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
			End If
		End Sub
	End Class
End Namespace
