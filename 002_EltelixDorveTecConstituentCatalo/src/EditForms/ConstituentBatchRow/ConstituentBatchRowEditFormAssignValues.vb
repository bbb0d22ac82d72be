' Copies values from a workflow's bound input arguments onto a ConstituentBatchRowEditFormData
' instance, as a designer toolbox step that assigns values to that form. Each public InArgument
' property matches one form-data field of the same name and type. AssignValuesToFormData receives
' the activity context and the form data object. It writes a field only when the matching argument
' has an expression bound, so a partial set of bindings updates just those fields and leaves the
' rest as they arrived.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' Sealed activity whose toolbox entry uses the shared assign icon resource and a label naming
	''' the form. The property set must stay in step with the form data class, because each property
	''' here is assigned to a field of the same name on it.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm (Assign Values)")>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowEditFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentBatchRowEditFormData)

		''' <summary>
		''' Typed with the form data's own nested enumeration, so a bound expression must yield that
		''' enumeration type.
		''' </summary>
		Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES)

		Public Property KEYNAME As InArgument(Of String)

		Public Property FIRSTNAME As InArgument(Of String)

		Public Property MIDDLENAME As InArgument(Of String)

		Public Property MAIDENNAME As InArgument(Of String)

		Public Property NICKNAME As InArgument(Of String)

		''' <summary>
		''' Code-table fields like this one are nullable Guids. Binding an expression that evaluates
		''' to Nothing writes Nothing into the field, which is not the same as leaving the argument
		''' unbound.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property SUFFIXCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property BIRTHDATE As InArgument(Of FuzzyDate)

		Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditFormData.GENDERCODEVALUES)

		Public Property WEBADDRESS As InArgument(Of String)

		Public Property INDUSTRYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property PARENTCORPID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		''' <summary>
		''' Nullable Integer, so a bound expression can clear the employee count as well as set it.
		''' </summary>
		Public Property NUMEMPLOYEES As InArgument(Of Global.System.Nullable(Of Integer))

		Public Property NUMSUBSIDIARIES As InArgument(Of Global.System.Nullable(Of Integer))

		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property ADDRESS_COUNTRYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

		Public Property ADDRESS_CITY As InArgument(Of String)

		Public Property ADDRESS_STATEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property ADDRESS_POSTCODE As InArgument(Of String)

		''' <summary>
		''' Nullable Boolean lets a binding express "not specified" as distinct from False.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of Global.System.Nullable(Of Boolean))

		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

		Public Property CUSTOMIDENTIFIER As InArgument(Of String)

		Public Property SEQUENCE As InArgument(Of Global.System.Nullable(Of Integer))

		''' <summary>
		''' Each argument is checked independently. For example, with only KEYNAME bound to "Smith"
		''' and SEQUENCE bound to 3, only those two fields change, and FIRSTNAME, the address fields
		''' and all others keep the values fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchRowEditFormData)
			' Expression is Nothing when no expression was bound to the argument in the workflow.
			' That is what separates "leave this field alone" from "set it". Reading every
			' argument without this guard would write values into fields the workflow never
			' mentioned.
			If ISORGANIZATION.Expression IsNot Nothing Then
				fd.ISORGANIZATION = ISORGANIZATION.Get(context)
			End If
			If KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = MIDDLENAME.Get(context)
			End If
			If MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = MAIDENNAME.Get(context)
			End If
			If NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = NICKNAME.Get(context)
			End If
			If TITLECODEID.Expression IsNot Nothing Then
				fd.TITLECODEID = TITLECODEID.Get(context)
			End If
			If SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			End If
			If BIRTHDATE.Expression IsNot Nothing Then
				fd.BIRTHDATE = BIRTHDATE.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
			If WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = WEBADDRESS.Get(context)
			End If
			If INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			End If
			If PARENTCORPID.Expression IsNot Nothing Then
				fd.PARENTCORPID = PARENTCORPID.Get(context)
			End If
			If NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
			End If
			If NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
			End If
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			End If
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If ADDRESS_CITY.Expression IsNot Nothing Then
				fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			End If
			If ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			End If
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			End If
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			End If
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If CUSTOMIDENTIFIER.Expression IsNot Nothing Then
				fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
			End If
			If SEQUENCE.Expression IsNot Nothing Then
				' SEQUENCE is the last field handled. A new form-data field needs both a new
				' property above and a matching guarded block here, or this activity never assigns
				' it.
				fd.SEQUENCE = SEQUENCE.Get(context)
			End If
		End Sub
	End Class

End Namespace
