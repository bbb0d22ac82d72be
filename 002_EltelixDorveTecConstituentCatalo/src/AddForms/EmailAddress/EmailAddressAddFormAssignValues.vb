' Supplies a workflow step that sets fields on an EmailAddressAddFormData object from bound
' workflow arguments and declares no load or save step of its own. It carries the same eleven
' arguments as the data review add form. Because it targets the plain email address add form data
' type, its ORIGINCODE uses that type's own enumeration.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.EmailAddress
	''' <summary>
	''' Unlike the other activities here, this one has no Designer attribute, and its toolbox entry
	''' uses the assign icon resource.
	''' </summary>
	<ActivityToolboxInfo(
		GetType(ActivityToolboxInfoAttribute),
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
		"EmailAddressAddForm (Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class EmailAddressAddFormAssignValues
		Inherits FormDataAssignValues(Of EmailAddressAddFormData)

		''' <summary>
		''' Arguments mirror the form data fields by name, and the nullable types let a bound
		''' expression pass Nothing through to the field.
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

		''' <summary>
		''' ORIGINCODE takes EmailAddressAddFormData.ORIGINCODEVALUES rather than the data review
		''' form's enumeration of the same name, so the two types cannot be used in place of each
		''' other.
		''' </summary>
		Public Property ORIGINCODE As InArgument(Of EmailAddressAddFormData.ORIGINCODEVALUES)

		Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))

		''' <summary>
		''' Only bound arguments are written: a Nothing Expression means the argument is unbound,
		''' and that field of fd is left as it was. For example, if only PRIMARY is bound to True
		''' and the rest are unbound, fd.PRIMARY becomes True and every other field keeps its prior
		''' value.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EmailAddressAddFormData)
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

	End Class
End Namespace
