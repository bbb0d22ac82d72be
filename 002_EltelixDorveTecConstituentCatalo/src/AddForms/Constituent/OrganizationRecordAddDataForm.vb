' Wraps the organization add data form as a workflow activity. Each public InArgument mirrors one
' field of OrganizationRecordAddDataFormData, and the overrides below say how that data object is
' loaded and filled. ExecuteDataFormLoad gets a data object from the web API client through the
' service provider. AssignValuesToFormData writes into a data object only the fields whose
' arguments are bound in the workflow. The catalog spec properties return fixed strings that name
' and describe the form and its record type.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent
	''' <summary>
	''' Organization Record Add Data Form
	'''  This dataform template is used to add organizations, including biographical, constituency and contact information.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	System.ComponentModel.Designer(GetType(AddFormDesigner)), _
	ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
	"OrganizationRecordAddDataForm")> _
	Public NotInheritable Class OrganizationRecordAddDataForm
		Inherits AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationRecordAddDataFormData)

		''' <summary>
		'''  Name
		''' </summary>
		Public Property [NAME] As InArgument(Of String)

		''' <summary>
		'''  WebAddress
		''' </summary>
		Public Property [WEBADDRESS] As InArgument(Of String)

		''' <summary>
		'''  Picture
		''' </summary>
		Public Property [PICTURE] As InArgument(Of Byte())

		''' <summary>
		'''  PictureThumbnail
		''' </summary>
		Public Property [PICTURETHUMBNAIL] As InArgument(Of Byte())

		''' <summary>
		'''  IndustryCodeId
		''' </summary>
		Public Property [INDUSTRYCODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  NumEmployees
		''' </summary>
		Public Property [NUMEMPLOYEES] As InArgument(Of Global.System.Nullable(Of Integer))

		''' <summary>
		'''  NumSubsidiaries
		''' </summary>
		Public Property [NUMSUBSIDIARIES] As InArgument(Of Global.System.Nullable(Of Integer))

		''' <summary>
		'''  ParentCorpId
		''' </summary>
		Public Property [PARENTCORPID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  AddressTypeCodeId
		''' </summary>
		Public Property [ADDRESS_ADDRESSTYPECODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  AddressBlock
		''' </summary>
		Public Property [ADDRESS_ADDRESSBLOCK] As InArgument(Of String)

		''' <summary>
		'''  City
		''' </summary>
		Public Property [ADDRESS_CITY] As InArgument(Of String)

		''' <summary>
		'''  State
		''' </summary>
		Public Property [ADDRESS_STATEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  PostCode
		''' </summary>
		Public Property [ADDRESS_POSTCODE] As InArgument(Of String)

		''' <summary>
		'''  CountryId
		''' </summary>
		Public Property [ADDRESS_COUNTRYID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  DoNotMail
		''' </summary>
		Public Property [ADDRESS_DONOTMAIL] As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		'''  DoNotMailReasonCodeId
		''' </summary>
		Public Property [ADDRESS_DONOTMAILREASONCODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  PhoneTypeCodeId
		''' </summary>
		Public Property [PHONE_PHONETYPECODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  Number
		''' </summary>
		Public Property [PHONE_NUMBER] As InArgument(Of String)

		''' <summary>
		'''  EmailAddressTypeCodeId
		''' </summary>
		Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  EmailAddress
		''' </summary>
		Public Property [EMAILADDRESS_EMAILADDRESS] As InArgument(Of String)

		''' <summary>
		'''  SkipAddingSecurityGroups
		''' </summary>
		Public Property [SKIP_ADDING_SECURITYGROUPS] As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		'''  OmitFromValidation
		''' </summary>
		Public Property [OMITFROMVALIDATION] As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		'''  DPC
		''' </summary>
		Public Property [DPC] As InArgument(Of String)

		''' <summary>
		'''  CART
		''' </summary>
		Public Property [CART] As InArgument(Of String)

		''' <summary>
		'''  LOT
		''' </summary>
		Public Property [LOT] As InArgument(Of String)

		''' <summary>
		'''  CountyCodeId
		''' </summary>
		Public Property [COUNTYCODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  CongressionalDistrictCodeId
		''' </summary>
		Public Property [CONGRESSIONALDISTRICTCODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		'''  LastValidationAttemptDate
		''' </summary>
		Public Property [LASTVALIDATIONATTEMPTDATE] As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

		''' <summary>
		'''  ValidationMessage
		''' </summary>
		Public Property [VALIDATIONMESSAGE] As InArgument(Of String)

		''' <summary>
		'''  CertificationData
		''' </summary>
		Public Property [CERTIFICATIONDATA] As InArgument(Of Global.System.Nullable(Of Integer))

		''' <summary>
		'''  IsPrimary
		''' </summary>
		Public Property [ISPRIMARY] As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		'''  SkipAddingSites
		''' </summary>
		Public Property [SKIP_ADDING_SITES] As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		'''  InfoSourceCodeId
		''' </summary>
		Public Property [INFOSOURCECODEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))


		''' <summary>
		''' Copies workflow argument values into fd with one guarded block per property, and all 33
		''' blocks follow the same pattern. The guard tests whether an expression is bound, not the
		''' value it yields. An unbound argument leaves fd's field untouched, but a bound expression
		''' that evaluates to Nothing does overwrite the field with Nothing. For example, with only
		''' NAME and ADDRESS_CITY bound, those two fields are set from the context and the other 31
		''' keep whatever fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationRecordAddDataFormData)

			' Get(context) is reached only after the Expression check, so an argument the workflow
			' never set cannot replace the value fd already has.
			If Not Me.[NAME].Expression Is Nothing Then
				fd.[NAME] = Me.[NAME].Get(context)
			End If

			If Not Me.[WEBADDRESS].Expression Is Nothing Then
				fd.[WEBADDRESS] = Me.[WEBADDRESS].Get(context)
			End If

			If Not Me.[PICTURE].Expression Is Nothing Then
				fd.[PICTURE] = Me.[PICTURE].Get(context)
			End If

			' The thumbnail is set independently of the picture, so binding one neither fills nor
			' clears the other.
			If Not Me.[PICTURETHUMBNAIL].Expression Is Nothing Then
				fd.[PICTURETHUMBNAIL] = Me.[PICTURETHUMBNAIL].Get(context)
			End If

			' For nullable Guid fields like this one, a bound expression that returns Nothing sets
			' the field to no value, while leaving the argument unbound keeps the existing value.
			If Not Me.[INDUSTRYCODEID].Expression Is Nothing Then
				fd.[INDUSTRYCODEID] = Me.[INDUSTRYCODEID].Get(context)
			End If

			' No range check is made on the employee or subsidiary counts here; any Integer or
			' Nothing the expression yields is stored as is.
			If Not Me.[NUMEMPLOYEES].Expression Is Nothing Then
				fd.[NUMEMPLOYEES] = Me.[NUMEMPLOYEES].Get(context)
			End If

			If Not Me.[NUMSUBSIDIARIES].Expression Is Nothing Then
				fd.[NUMSUBSIDIARIES] = Me.[NUMSUBSIDIARIES].Get(context)
			End If

			If Not Me.[PARENTCORPID].Expression Is Nothing Then
				fd.[PARENTCORPID] = Me.[PARENTCORPID].Get(context)
			End If

			' Each address field from here through ADDRESS_DONOTMAILREASONCODEID has its own
			' guard, so binding the city alone neither requires nor clears the state, post code or
			' country.
			If Not Me.[ADDRESS_ADDRESSTYPECODEID].Expression Is Nothing Then
				fd.[ADDRESS_ADDRESSTYPECODEID] = Me.[ADDRESS_ADDRESSTYPECODEID].Get(context)
			End If

			If Not Me.[ADDRESS_ADDRESSBLOCK].Expression Is Nothing Then
				fd.[ADDRESS_ADDRESSBLOCK] = Me.[ADDRESS_ADDRESSBLOCK].Get(context)
			End If

			If Not Me.[ADDRESS_CITY].Expression Is Nothing Then
				fd.[ADDRESS_CITY] = Me.[ADDRESS_CITY].Get(context)
			End If

			If Not Me.[ADDRESS_STATEID].Expression Is Nothing Then
				fd.[ADDRESS_STATEID] = Me.[ADDRESS_STATEID].Get(context)
			End If

			If Not Me.[ADDRESS_POSTCODE].Expression Is Nothing Then
				fd.[ADDRESS_POSTCODE] = Me.[ADDRESS_POSTCODE].Get(context)
			End If

			If Not Me.[ADDRESS_COUNTRYID].Expression Is Nothing Then
				fd.[ADDRESS_COUNTRYID] = Me.[ADDRESS_COUNTRYID].Get(context)
			End If

			' The do-not-mail flag and its reason code are separate blocks, and nothing here ties
			' setting one to setting the other.
			If Not Me.[ADDRESS_DONOTMAIL].Expression Is Nothing Then
				fd.[ADDRESS_DONOTMAIL] = Me.[ADDRESS_DONOTMAIL].Get(context)
			End If

			If Not Me.[ADDRESS_DONOTMAILREASONCODEID].Expression Is Nothing Then
				fd.[ADDRESS_DONOTMAILREASONCODEID] = Me.[ADDRESS_DONOTMAILREASONCODEID].Get(context)
			End If

			' The phone type and number are likewise independent, so a number can be written
			' without a type and the reverse.
			If Not Me.[PHONE_PHONETYPECODEID].Expression Is Nothing Then
				fd.[PHONE_PHONETYPECODEID] = Me.[PHONE_PHONETYPECODEID].Get(context)
			End If

			If Not Me.[PHONE_NUMBER].Expression Is Nothing Then
				fd.[PHONE_NUMBER] = Me.[PHONE_NUMBER].Get(context)
			End If

			If Not Me.[EMAILADDRESS_EMAILADDRESSTYPECODEID].Expression Is Nothing Then
				fd.[EMAILADDRESS_EMAILADDRESSTYPECODEID] = Me.[EMAILADDRESS_EMAILADDRESSTYPECODEID].Get(context)
			End If

			If Not Me.[EMAILADDRESS_EMAILADDRESS].Expression Is Nothing Then
				fd.[EMAILADDRESS_EMAILADDRESS] = Me.[EMAILADDRESS_EMAILADDRESS].Get(context)
			End If

			' The skip and omit flags are nullable Booleans, so an unbound argument leaves them as
			' fd holds them rather than forcing False.
			If Not Me.[SKIP_ADDING_SECURITYGROUPS].Expression Is Nothing Then
				fd.[SKIP_ADDING_SECURITYGROUPS] = Me.[SKIP_ADDING_SECURITYGROUPS].Get(context)
			End If

			If Not Me.[OMITFROMVALIDATION].Expression Is Nothing Then
				fd.[OMITFROMVALIDATION] = Me.[OMITFROMVALIDATION].Get(context)
			End If

			' DPC, CART and LOT are plain strings, passed through without any formatting or
			' trimming in this method.
			If Not Me.[DPC].Expression Is Nothing Then
				fd.[DPC] = Me.[DPC].Get(context)
			End If

			If Not Me.[CART].Expression Is Nothing Then
				fd.[CART] = Me.[CART].Get(context)
			End If

			If Not Me.[LOT].Expression Is Nothing Then
				fd.[LOT] = Me.[LOT].Get(context)
			End If

			If Not Me.[COUNTYCODEID].Expression Is Nothing Then
				fd.[COUNTYCODEID] = Me.[COUNTYCODEID].Get(context)
			End If

			If Not Me.[CONGRESSIONALDISTRICTCODEID].Expression Is Nothing Then
				fd.[CONGRESSIONALDISTRICTCODEID] = Me.[CONGRESSIONALDISTRICTCODEID].Get(context)
			End If

			' The nullable DateTime is assigned as given, with no conversion to or from local time
			' in this method.
			If Not Me.[LASTVALIDATIONATTEMPTDATE].Expression Is Nothing Then
				fd.[LASTVALIDATIONATTEMPTDATE] = Me.[LASTVALIDATIONATTEMPTDATE].Get(context)
			End If

			If Not Me.[VALIDATIONMESSAGE].Expression Is Nothing Then
				fd.[VALIDATIONMESSAGE] = Me.[VALIDATIONMESSAGE].Get(context)
			End If

			If Not Me.[CERTIFICATIONDATA].Expression Is Nothing Then
				fd.[CERTIFICATIONDATA] = Me.[CERTIFICATIONDATA].Get(context)
			End If

			If Not Me.[ISPRIMARY].Expression Is Nothing Then
				fd.[ISPRIMARY] = Me.[ISPRIMARY].Get(context)
			End If

			If Not Me.[SKIP_ADDING_SITES].Expression Is Nothing Then
				fd.[SKIP_ADDING_SITES] = Me.[SKIP_ADDING_SITES].Get(context)
			End If

			' This is the last block. A new argument property needs a matching block in this
			' method, or its bound value is never written to fd.
			If Not Me.[INFOSOURCECODEID].Expression Is Nothing Then
				fd.[INFOSOURCECODEID] = Me.[INFOSOURCECODEID].Get(context)
			End If

		End Sub

		''' <summary>
		''' Builds the initial data object by calling the client's LoadData with only the provider.
		''' contextRecordId is accepted to satisfy the override but is not used, unlike the batch
		''' row load form, which forwards it.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad( _
		context As CodeActivityContext, _
		provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		contextRecordId As String) _
		As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationRecordAddDataFormData
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationRecordAddDataForm.LoadData(provider)
		End Function

		''' <summary>
		''' The concatenation yields "Organization Record Add Data Form".
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Organization Record " & "Add Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add organizations, including biographical, constituency and contact information."
			End Get
		End Property

		''' <summary>
		''' Constituent is the record type the catalog description says this form adds.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class
End Namespace
