' Workflow activity that writes workflow argument values into an existing
' ConstituentAddressUpdateBatchRowEditFormData instance without loading or saving it. Each
' property is an optional input. AssignValuesToFormData copies a value only when its argument has
' an expression bound, so a workflow can change a few fields of the row, such as ISPRIMARY or
' SEQUENCE, and leave the rest as they were.
Imports System.Activities
Imports BBM=Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.WebAPI.CatalogActivities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' The toolbox attribute shows this activity as "ConstituentAddressUpdateBatchRowEditForm
	''' (Assign Values)" with the assign icon resource.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAddressUpdateBatchRowEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditFormAssignValues
		Inherits FormDataAssignValues(Of BBM.ConstituentAddressUpdateBatchRowEditFormData)
		''' <summary>
		''' Nullable argument types let a bound expression set a field to Nothing, which is
		''' different from leaving the argument unbound.
		''' </summary>
		Public Property ADDRESSID As InArgument(Of Guid?)
		Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)
		Public Property COUNTRYID As InArgument(Of Guid?)
		Public Property ADDRESSBLOCK As InArgument(Of String)
		Public Property CITY As InArgument(Of String)
		Public Property STATEID As InArgument(Of Guid?)
		Public Property POSTCODE As InArgument(Of String)
		Public Property ISPRIMARY As InArgument(Of Boolean?)
		Public Property DONOTMAIL As InArgument(Of Boolean?)
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
		Public Property SEQUENCE As InArgument(Of Int32?)
		
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BBM.ConstituentAddressUpdateBatchRowEditFormData)
			' Fields are assigned independently in declaration order; none reads another, so the
			' order has no effect on the result. For example, binding only DONOTMAIL to True
			' changes fd.DONOTMAIL and nothing else.
			If Me.ADDRESSID.Expression IsNot Nothing Then fd.ADDRESSID = Me.ADDRESSID.Get(context)
			If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
			If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
			If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
			If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
			If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
			If Me.ISPRIMARY.Expression IsNot Nothing Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
			If Me.DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
			If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
		End Sub 
		
	End Class
End Namespace
