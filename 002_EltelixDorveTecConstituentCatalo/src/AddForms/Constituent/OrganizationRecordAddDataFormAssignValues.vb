' Copies workflow input arguments into an organization-record add form's data object, one member
' per argument. The class is a workflow activity whose public InArgument properties are bound in a
' workflow definition. When the activity runs, AssignValuesToFormData reads each bound argument
' from the CodeActivityContext and writes it onto the same-named member of the
' OrganizationRecordAddDataFormData instance it is handed. Arguments left without an expression
' are skipped, so the form data keeps its earlier value for those members.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace AddForms.Constituent

	''' <summary>
	''' Registers the activity for a toolbox with an icon resource and a display label, and
	''' GeneratedCode marks the class as tool output.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", 
		"OrganizationRecordAddDataForm (Assign Values)")> _
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationRecordAddDataFormAssignValues
	Inherits FormDataAssignValues(Of OrganizationRecordAddDataFormData)

		''' <summary>
		''' Each property is an input argument whose type matches the form data member of the same
		''' name, so NAME feeds fd.NAME, WEBADDRESS feeds fd.WEBADDRESS, and so on.
		''' </summary>
		Public Property NAME As InArgument(Of String)

		Public Property WEBADDRESS As InArgument(Of String)

		''' <summary>
		''' Picture arguments carry raw bytes and are passed through with no size or format check in
		''' this class.
		''' </summary>
		Public Property PICTURE As InArgument(Of Byte())

		Public Property PICTURETHUMBNAIL As InArgument(Of Byte())

		''' <summary>
		''' Nullable types let a bound expression clear a member: a result of Nothing is written to
		''' fd as Nothing.
		''' </summary>
		Public Property INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))

		Public Property NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))

		Public Property NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))

		Public Property PARENTCORPID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The ADDRESS_, PHONE_ and EMAILADDRESS_ prefixes group arguments that map onto the
		''' same-named members of fd, and nothing here checks that a group is filled consistently.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

		Public Property ADDRESS_CITY As InArgument(Of String)

		Public Property ADDRESS_STATEID As InArgument(Of Nullable(Of Guid))

		Public Property ADDRESS_POSTCODE As InArgument(Of String)

		Public Property ADDRESS_COUNTRYID As InArgument(Of Nullable(Of Guid))

		Public Property ADDRESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))

		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))

		Public Property PHONE_PHONETYPECODEID As InArgument(Of Nullable(Of Guid))

		Public Property PHONE_NUMBER As InArgument(Of String)

		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))

		Public Property OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))

		Public Property DPC As InArgument(Of String)

		Public Property CART As InArgument(Of String)

		Public Property LOT As InArgument(Of String)

		Public Property COUNTYCODEID As InArgument(Of Nullable(Of Guid))

		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))

		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of Date))

		Public Property VALIDATIONMESSAGE As InArgument(Of String)

		Public Property CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))

		Public Property ISPRIMARY As InArgument(Of Nullable(Of Boolean))

		Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))

		Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' Overrides the hook declared by FormDataAssignValues, reading each argument from context
		''' and writing it to fd. Each block touches a different member, so reordering the blocks
		''' does not change the result. Every argument property must be non-Nothing when this runs,
		''' because its Expression is read directly.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(
			context As CodeActivityContext, 
			fd As OrganizationRecordAddDataFormData)

			' An argument with no Expression was never bound, so the member keeps whatever fd
			' already held. For example, with NAME bound to "North Branch" and WEBADDRESS unbound,
			' fd.NAME becomes "North Branch" while fd.WEBADDRESS is unchanged.
			If Me.NAME.Expression IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If
			If Me.WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			End If
			If Me.PICTURE.Expression IsNot Nothing Then
				fd.PICTURE = Me.PICTURE.Get(context)
			End If
			If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then
				fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
			End If
			If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			End If
			' A bound expression that yields Nothing still passes this test, so fd.NUMEMPLOYEES is
			' overwritten with Nothing rather than kept.
			If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			End If
			If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			End If
			If Me.PARENTCORPID.Expression IsNot Nothing Then
				fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			End If
			If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Me.ADDRESS_CITY.Expression IsNot Nothing Then
				fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
			End If
			If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
			End If
			If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
			End If
			If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
			End If
			' Flag-style arguments are Nullable(Of Boolean), giving three outcomes: unbound keeps
			' fd's value, bound to False sets False, and bound to Nothing clears it.
			If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
			End If
			If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			If Me.PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
			End If
			If Me.PHONE_NUMBER.Expression IsNot Nothing Then
				fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
			End If
			If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
			End If
			If Me.DPC.Expression IsNot Nothing Then
				fd.DPC = Me.DPC.Get(context)
			End If
			If Me.CART.Expression IsNot Nothing Then
				fd.CART = Me.CART.Get(context)
			End If
			If Me.LOT.Expression IsNot Nothing Then
				fd.LOT = Me.LOT.Get(context)
			End If
			If Me.COUNTYCODEID.Expression IsNot Nothing Then
				fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
			End If
			If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			' The date is copied as given, with no range or time-zone handling in this method.
			If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
			End If
			If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
			End If
			If Me.ISPRIMARY.Expression IsNot Nothing Then
				fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
			End If
			If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
			End If
			' This is the last mapping; a new form member needs both a matching property and a
			' block like this one, or this activity never sets it.
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
		End Sub

	End Class
End Namespace
