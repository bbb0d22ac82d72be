' Wraps the web API client's constituent data review email address add form as a workflow
' activity, which its metadata describes as restoring a deleted email address from an audit
' record. ExecuteDataFormLoad fetches the form data for a context record. AssignValuesToFormData
' copies the bound workflow arguments onto a form data object, pairing each argument with the
' field of the same name.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.EmailAddress
	''' <summary>
	''' The toolbox attribute gives an embedded icon resource and a caption for the activity, and
	''' the Designer attribute selects AddFormDesigner for editing it.
	''' </summary>
	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
		"ConstituentDataReviewEmailAddressAddDataForm")>
	<System.ComponentModel.Designer(GetType(AddFormDesigner))>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataForm
		Inherits AddForm(Of ConstituentDataReviewEmailAddressAddDataFormData)

		''' <summary>
		''' Guid, Boolean and Date arguments are nullable, so a bound expression may yield Nothing,
		''' and that Nothing is then written to the matching field.
		''' </summary>
		Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property EMAILADDRESS As InArgument(Of String)

		Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))

		Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

		Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))

		Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property INFOSOURCECOMMENTS As InArgument(Of String)

		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property ORIGINCODE As InArgument(Of ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES)

		Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))

		''' <summary>
		''' An unbound argument has a Nothing Expression and is skipped, so its field keeps whatever
		''' value fd already held. A bound argument is evaluated against context and written even
		''' when it yields Nothing. For example, if EMAILADDRESS is unbound and DONOTEMAIL is bound
		''' to True, only fd.DONOTEMAIL changes.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentDataReviewEmailAddressAddDataFormData)
			If Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
			If Me.EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
			If Me.PRIMARY.Expression IsNot Nothing Then fd.PRIMARY = Me.PRIMARY.Get(context)
			If Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
			If Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
			If Me.DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
			If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
			If Me.ORIGINCODE.Expression IsNot Nothing Then fd.ORIGINCODE = Me.ORIGINCODE.Get(context)
			If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
		End Sub

		''' <summary>
		''' Delegates to the client's shared LoadData with the provider and the context record id;
		''' the metadata below gives that record's type as an email address audit.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentDataReviewEmailAddressAddDataFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataForm.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' The four metadata properties return fixed strings that name the spec, describe it, and
		''' give the type of record added and the type of the context record.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Data Review Email Address Add Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
				Get
					Return "Add back a deleted email address record, using data from an audit record."
				End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Email Address"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Email Address Audit"
			End Get
		End Property

	End Class
End Namespace
