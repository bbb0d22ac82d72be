' Copies workflow argument values onto an organization add-form data object while a workflow runs.
' Each public InArgument property pairs with a field of the same name on the form data. The
' overriding method visits every pair and writes the evaluated value only when that argument has
' an expression bound. Unbound arguments leave the matching form field exactly as it arrived, so a
' workflow can set a subset of fields without wiping the rest.
Imports System.Activities

Namespace AddForms.Constituent
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationAddForm (Assign Values)")>
	Public NotInheritable Class OrganizationAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationAddFormData)

		''' <summary>
		''' Each property's name and type track the form data field it feeds, because the method
		''' assigns straight across; a type changed here must stay assignable to its field.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		Public Property WEBADDRESS As InArgument(Of String)
		Public Property PICTURE As InArgument(Of Byte())
		Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
		''' <summary>
		''' Nullable wrappers let a bound expression yield Nothing, which then clears the form field
		''' instead of leaving it untouched; an INDUSTRYCODEID bound to an expression producing
		''' Nothing sets fd.INDUSTRYCODEID to Nothing.
		''' </summary>
		Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
		Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
		Public Property PARENTCORPID As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' The ADDRESS_, PHONE_ and EMAILADDRESS_ prefixes match the identically prefixed fields on
		''' the form data, so a group is assigned field by field with no combining step.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property PHONE_NUMBER As InArgument(Of String)
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
		Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property DPC As InArgument(Of String)
		Public Property CART As InArgument(Of String)
		Public Property LOT As InArgument(Of String)
		Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
		Public Property VALIDATIONMESSAGE As InArgument(Of String)
		Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
		Public Property ISPRIMARY As InArgument(Of System.Nullable(Of Boolean))
		Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))
		Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Each Get evaluates its bound expression against the supplied context, so values come
		''' from the running workflow instance; fd is changed in place and nothing is returned.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationAddFormData)

			' Expression is Nothing when no value was bound to the argument, which tells a field
			' left unset apart from one bound to an expression that yields Nothing; this guard
			' keeps unset fields from overwriting fd.
			If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
			If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
			If PICTURE.Expression IsNot Nothing Then fd.PICTURE = PICTURE.Get(context)
			If PICTURETHUMBNAIL.Expression IsNot Nothing Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
			If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			' With NUMEMPLOYEES bound to 250 and NUMSUBSIDIARIES unbound, fd.NUMEMPLOYEES becomes
			' 250 and fd.NUMSUBSIDIARIES keeps whatever value fd already carried.
			If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
			If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
			If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			' No line reads another argument or field, so the order of these assignments has no
			' effect on the result.
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
			If PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
			If PHONE_NUMBER.Expression IsNot Nothing Then fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
			If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
			If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
			If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			If ISPRIMARY.Expression IsNot Nothing Then fd.ISPRIMARY = ISPRIMARY.Get(context)
			If SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
			' Every property declared above has one guarded line in this method; a new argument
			' needs its own line here, or its value is never copied into fd.
			If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)

		End Sub

	End Class
End Namespace
