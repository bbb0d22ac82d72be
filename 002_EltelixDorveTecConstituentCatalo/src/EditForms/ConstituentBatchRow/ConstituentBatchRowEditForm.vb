' A workflow activity for editing a constituent batch row. ExecuteDataFormLoad fetches the
' existing form data for a record id through the web API client. AssignValuesToFormData then
' overlays onto a form data object only those workflow arguments that have an expression bound.
' The three catalog properties return fixed text naming and describing the spec.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.ConstituentBatchRow

	''' <summary>
	''' These attributes give the class a toolbox entry, with an embedded icon resource and a
	''' display name, and make EditFormDesigner its design surface.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm")> _
	<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	Public NotInheritable Class ConstituentBatchRowEditForm
		Inherits EditForm(Of ConstituentBatchRowEditFormData)


		''' <summary>
		''' Each InArgument mirrors the form data field of the same name and type, and
		''' AssignValuesToFormData copies it there. Enum, Guid, number and Boolean values are
		''' wrapped in Nullable or enum types that match those fields.
		''' </summary>
		Public Property ISORGANIZATION As System.Activities.InArgument(Of ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES)
		Public Property KEYNAME As System.Activities.InArgument(Of String)
		Public Property FIRSTNAME As System.Activities.InArgument(Of String)
		Public Property MIDDLENAME As System.Activities.InArgument(Of String)
		Public Property MAIDENNAME As System.Activities.InArgument(Of String)
		Public Property NICKNAME As System.Activities.InArgument(Of String)
		Public Property TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' FuzzyDate is passed through unchanged; this class does no date parsing or checking.
		''' </summary>
		Public Property BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)
		Public Property GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditFormData.GENDERCODEVALUES)
		Public Property WEBADDRESS As System.Activities.InArgument(Of String)
		Public Property INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))
		Public Property NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))
		Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
		Public Property ADDRESS_CITY As System.Activities.InArgument(Of String)
		Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
		Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
		Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)
		Public Property SEQUENCE As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <summary>
		''' Fields whose argument has no expression keep whatever value fd already holds. For
		''' example, if only KEYNAME and FIRSTNAME are bound, just those two fields change and
		''' NUMEMPLOYEES keeps its earlier value. A bound argument that evaluates to Nothing does
		''' overwrite its field, so binding TITLECODEID to Nothing clears it.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentBatchRowEditFormData)
			' The Expression check separates "not bound" from "bound to an empty value". Calling
			' Get unconditionally would replace unbound fields with default values.
			If ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = ISORGANIZATION.Get(context)
			If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
			If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
			If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
			If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
			If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
			If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
			If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
			If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
			If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
			If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
			If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
			If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
			' The copies are independent of each other, so their order has no effect on the
			' result.
			If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)

		End Sub

		''' <summary>
		''' Delegates the load entirely to the web API client, passing the provider and record id as
		''' given. Its result becomes this activity's form data.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditFormData
			' The Global-qualified path is needed because this activity class shares both its
			' simple name and its EditForms.ConstituentBatchRow namespace tail with the client
			' type. An unqualified name would resolve to this class, not the client's LoadData.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Returns a constant literal on every call; the same holds for the description and record
		''' type properties below.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Row Edit Form"
			End Get
		End Property
		''' <summary>
		''' Describes the spec as an edit template for constituent batch records; it is plain text
		''' with no effect on loading or assigning data.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit Dataform template for Constituent batch records."
			End Get
		End Property
		''' <summary>
		''' Names the record type the spec edits; the recordId passed to ExecuteDataFormLoad
		''' identifies a record of this kind.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
	End Class
End Namespace
