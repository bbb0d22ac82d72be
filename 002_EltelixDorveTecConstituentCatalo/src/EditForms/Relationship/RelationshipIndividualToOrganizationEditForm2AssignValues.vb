' Workflow activity that writes caller-supplied values into an individual-to-organization
' relationship edit form data object. Each public property is a workflow input argument matching
' one field of that data object, covering the relationship itself, contact flags, and an attached
' address with its validation and district codes. The base class passes the data object and the
' activity context to AssignValuesToFormData. That method copies across only the arguments that
' have an expression bound and leaves every other field as it was.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports System.Activities

Namespace EditForms.Relationship
	''' <summary>
	''' Places the activity in the designer toolbox under the shown label, reusing the assign icon
	''' resource named from the CatalogActivities namespace.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToOrganizationEditForm2 (Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class RelationshipIndividualToOrganizationEditForm2AssignValues
		Inherits FormDataAssignValues(Of RelationshipIndividualToOrganizationEditForm2Data)

    	''' <summary>
    	''' Every property below is an InArgument. Leaving one without an expression means "do not
    	''' touch this field", not "set it to Nothing", because AssignValuesToFormData skips unbound
    	''' arguments.
    	''' </summary>
    	Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    	Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    	Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))

    	Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))

    	Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    	''' <summary>
    	''' String arguments follow the same rule. A bound expression that yields Nothing or an
    	''' empty string is copied as is, so binding is the only way a caller can clear the
    	''' position.
    	''' </summary>
    	Public Property POSITION As InArgument(Of String)

    	Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))

    	Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))

    	Public Property RELATIONADDRESSID As InArgument(Of System.Nullable(Of System.Guid))

    	''' <summary>
    	''' ADDADDRESS and EDITADDRESS are plain values here. This class copies them and applies no
    	''' rule between them or to the address fields that follow.
    	''' </summary>
    	Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))

    	Public Property EDITADDRESS As InArgument(Of System.Nullable(Of Boolean))

    	Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property ADDRESSBLOCK As InArgument(Of String)

    	Public Property CITY As InArgument(Of String)

    	Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property POSTCODE As InArgument(Of String)

    	Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property CART As InArgument(Of String)

    	Public Property DPC As InArgument(Of String)

    	Public Property LOT As InArgument(Of String)

    	''' <summary>
    	''' STARTDATE and ENDDATE use MonthDay instead of a Nullable wrapper, but they are still
    	''' copied only when an expression is bound.
    	''' </summary>
    	Public Property STARTDATE As InArgument(Of MonthDay)

    	Public Property ENDDATE As InArgument(Of MonthDay)

    	Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))

    	Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

    	Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))

    	Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

    	Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))

    	Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    	Public Property VALIDATIONMESSAGE As InArgument(Of String)

    	''' <summary>
    	''' CERTIFICATIONDATA is a nullable Integer copied verbatim, and this class gives its number
    	''' no meaning.
    	''' </summary>
    	Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

    	Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Copies each bound argument into the matching field of fd, evaluating it through context.
		''' The Expression check separates three cases: an unbound argument keeps fd's current
		''' value, a bound value overwrites it, and a bound expression yielding Nothing clears a
		''' nullable field. For example, binding ISCONTACT to True and ISPRIMARYCONTACT to Nothing
		''' sets the first to True and the second to Nothing, while all other fields keep the values
		''' fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToOrganizationEditForm2Data)
			' Get(context) evaluates the bound expression only at this point, so it sees workflow
			' variables as they are when the activity runs, not as they were when it was
			' configured.
			If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
			If RELATIONSHIPENDDATE.Expression IsNot Nothing Then fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
			If ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
			If ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
			If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
			If POSITION.Expression IsNot Nothing Then fd.POSITION = POSITION.Get(context)
			If ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
			If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
			' Each line reads only its own argument and writes only its own field. Adding a form
			' field therefore takes both a property above and one matching line here.
			If RELATIONADDRESSID.Expression IsNot Nothing Then fd.RELATIONADDRESSID = RELATIONADDRESSID.Get(context)
			If ADDADDRESS.Expression IsNot Nothing Then fd.ADDADDRESS = ADDADDRESS.Get(context)
			If EDITADDRESS.Expression IsNot Nothing Then fd.EDITADDRESS = EDITADDRESS.Get(context)
			If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
			If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
			If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
			If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
			If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
			If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
			If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
			If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
			If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
			If PRIMARY.Expression IsNot Nothing Then fd.PRIMARY = PRIMARY.Get(context)
			If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
			If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
			If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
			If LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
			If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
			If REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = REGIONCODEID.Get(context)
			If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			' A property declared above but left out of this list would be accepted by the
			' designer yet never reach fd.
			If UPDATECONTACTS.Expression IsNot Nothing Then fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
		End Sub
    End Class
End Namespace
