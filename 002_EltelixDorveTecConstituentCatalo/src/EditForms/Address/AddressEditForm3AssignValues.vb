' Copies values from workflow input arguments onto an address edit form data object inside a
' Windows Workflow Foundation activity. Each public InArgument property mirrors one field of
' AddressEditForm3Data. The overridden AssignValuesToFormData reads the bound arguments from the
' activity context and writes them into the form data instance it receives. Fields whose argument
' has no expression are left as they were, so a workflow can change a few fields without restating
' the rest. No state is kept between runs apart from the form data object passed in.
#Region " Imports "
Imports Eltelix.DorveTec.Constituent
Imports System.Activities

#End Region

Namespace EditForms.Address

	''' <summary>
	''' The toolbox attribute names an embedded image resource and the label this activity shows in
	''' the designer toolbox.
	''' </summary>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressEditForm3 (Assign Values)")> _
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class AddressEditForm3AssignValues
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data)

		''' <summary>
		''' AssignValuesToFormData reads each argument property's Expression directly, so every
		''' property must hold an InArgument instance, not Nothing, when the activity runs. The
		''' nullable types let a bound expression supply Nothing on purpose.
		''' </summary>
		Public Property ADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)

		Public Property ADDRESSBLOCK As InArgument(Of String)

		Public Property CITY As InArgument(Of String)

		Public Property STATEID As InArgument(Of Global.System.Guid?)

		Public Property POSTCODE As InArgument(Of String)

		Public Property COUNTRYID As InArgument(Of Global.System.Guid?)

		Public Property CART As InArgument(Of String)

		Public Property DPC As InArgument(Of String)

		Public Property LOT As InArgument(Of String)

		Public Property STARTDATE As InArgument(Of MonthDay)

		Public Property ENDDATE As InArgument(Of MonthDay)

		Public Property [PRIMARY] As InArgument(Of [Boolean]?)

		Public Property DONOTMAIL As InArgument(Of [Boolean]?)

		Public Property OMITFROMVALIDATION As InArgument(Of [Boolean]?)

		Public Property COUNTYCODEID As InArgument(Of Global.System.Guid?)

		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Global.System.Guid?)

		Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Global.System.Guid?)

		Public Property STATESENATEDISTRICTCODEID As InArgument(Of Global.System.Guid?)

		Public Property LOCALPRECINCTCODEID As InArgument(Of Global.System.Guid?)

		Public Property INFOSOURCECODEID As InArgument(Of Global.System.Guid?)

		Public Property REGIONCODEID As InArgument(Of Global.System.Guid?)

		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Global.System.DateTime?)

		Public Property VALIDATIONMESSAGE As InArgument(Of String)

		Public Property CERTIFICATIONDATA As InArgument(Of Global.System.Int32?)

		Public Property UPDATECONTACTS As InArgument(Of [Boolean]?)

		Public Property DONOTMAILREASONCODEID As InArgument(Of Global.System.Guid?)

		Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of [Boolean]?)

		''' <summary>
		''' fd is changed in place and nothing is returned. Each check touches a different field, so
		''' their order does not matter. For example, with only CITY and POSTCODE bound, exactly
		''' fd.CITY and fd.POSTCODE change and the other 25 fields keep their earlier values.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data)

			' The Expression check tells an unbound argument apart from one bound to an expression
			' that yields Nothing. An unbound argument skips the assignment, while a bound one
			' writes whatever it yields, Nothing included, into the field.
			If ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			End If
			If ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If
			If CITY.Expression IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If
			If STATEID.Expression IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If
			If POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If
			If COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If
			If CART.Expression IsNot Nothing Then
				fd.CART = CART.Get(context)
			End If
			If DPC.Expression IsNot Nothing Then
				fd.DPC = DPC.Get(context)
			End If
			If LOT.Expression IsNot Nothing Then
				fd.LOT = LOT.Get(context)
			End If
			' STARTDATE and ENDDATE are copied independently of each other, with no comparison
			' between them in this method.
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			If [PRIMARY].Expression IsNot Nothing Then
				fd.[PRIMARY] = [PRIMARY].Get(context)
			End If
			If DONOTMAIL.Expression IsNot Nothing Then
				fd.DONOTMAIL = DONOTMAIL.Get(context)
			End If
			If OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			End If
			If COUNTYCODEID.Expression IsNot Nothing Then
				fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			End If
			If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
			End If
			If LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
			End If
			If INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
			End If
			If REGIONCODEID.Expression IsNot Nothing Then
				fd.REGIONCODEID = REGIONCODEID.Get(context)
			End If
			' Get(context) evaluates the bound expression at this point, so a time-based
			' expression takes its value when this activity executes.
			If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			End If
			If CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If
			If UPDATECONTACTS.Expression IsNot Nothing Then
				fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
			End If
			If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
			End If
			' The last field follows the same rule as the rest. A new form field needs a matching
			' argument property above and its own guarded assignment here, or its value is never
			' copied.
			If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
			End If

		End Sub

	End Class

End Namespace
