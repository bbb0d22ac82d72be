' Copies values bound in a workflow into the data object for an add form that relates an
' organization to an individual, one property per form field. Each public property is a
' System.Activities input argument that a workflow author may bind to an expression. The single
' override, AssignValuesToFormData, receives a CodeActivityContext and the form data object fd.
' For every argument with a bound expression, it evaluates that expression in the context and
' writes the result to the member of fd with the same name. Unbound arguments are skipped, so fd
' keeps whatever value it already held for those members.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	''' <summary>
	''' The toolbox attribute pairs an embedded icon resource name with the label that a workflow
	''' designer shows for this activity, and GeneratedCode records the tool that emitted the class.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
			 "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
			 "RelationshipOrganizationToIndividualAddForm3 (Assign Values)")> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualAddForm3AssignValues
		Inherits FormDataAssignValues(Of WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm3Data)
		''' <summary>
		''' Every property below must hold an InArgument instance, even one with no expression,
		''' because AssignValuesToFormData reads its Expression member without first checking the
		''' property itself for Nothing.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ISCONTACT As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property ISPRIMARYCONTACT As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property CONTACTTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Nullable wrappers let a bound expression yield Nothing. When that happens, the matching
		''' member of fd is set to Nothing rather than left alone, which differs from leaving the
		''' argument unbound.
		''' </summary>
		Public Property RELATIONSHIPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
		Public Property RELATIONSHIPENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
		''' <summary>
		''' String arguments need no Nullable wrapper since String already accepts Nothing. A bound
		''' expression returning Nothing or an empty string is written to fd as is, with no trimming
		''' or checks here.
		''' </summary>
		Public Property POSITION As System.Activities.InArgument(Of System.String)
		Public Property ISPRIMARYBUSINESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property ISMATCHINGGIFTRELATIONSHIP As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESSBLOCK As System.Activities.InArgument(Of System.String)
		Public Property CITY As System.Activities.InArgument(Of System.String)
		Public Property STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property POSTCODE As System.Activities.InArgument(Of System.String)
		Public Property COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property CART As System.Activities.InArgument(Of System.String)
		Public Property LOT As System.Activities.InArgument(Of System.String)
		Public Property DPC As System.Activities.InArgument(Of System.String)
		''' <summary>
		''' STARTDATE and ENDDATE use the MonthDay type, unlike the DateTime relationship dates
		''' above, and their values are copied to fd without any conversion.
		''' </summary>
		Public Property STARTDATE As System.Activities.InArgument(Of MonthDay)
		Public Property ENDDATE As System.Activities.InArgument(Of MonthDay)
		''' <summary>
		''' The brackets only escape the identifier in this declaration; the method refers to it
		''' plainly as Me.PRIMARY and fd.PRIMARY.
		''' </summary>
		Public Property [PRIMARY] As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
		Public Property VALIDATIONMESSAGE As System.Activities.InArgument(Of System.String)
		Public Property CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))
		Public Property DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property KEYNAME As System.Activities.InArgument(Of System.String)
		Public Property FIRSTNAME As System.Activities.InArgument(Of System.String)
		Public Property SKIP_ADDING_SECURITYGROUPS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property SKIP_ADDING_SITES As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property JOBCATEGORYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property CAREERLEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are assigned independently, and
		''' nothing here requires one to be bound when the other is.
		''' </summary>
		Public Property REPLACERELATIONSHIP As System.Activities.InArgument(Of System.Nullable(Of Boolean))
		Public Property REPLACEMENTRELATIONSHIPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Every field follows the same pattern: test Expression, then call Get(context) and store
		''' the result into fd. For example, suppose only CITY is bound to an expression returning a
		''' city name and ISCONTACT is bound to one returning Nothing. Then fd.CITY gets that name,
		''' fd.ISCONTACT becomes Nothing, and every other member of fd is untouched. fd is changed
		''' in place and nothing is returned.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm3Data)
			' The test looks at the Expression, not at the evaluated value. An unbound argument
			' therefore leaves fd alone, while a bound one always writes, even when it evaluates
			' to Nothing.
			If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
				fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
			End If
			If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
			End If
			If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Me.ISCONTACT.Expression IsNot Nothing Then
				fd.ISCONTACT = Me.ISCONTACT.Get(context)
			End If
			If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then
				fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
			End If
			If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then
				fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
			End If
			If Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
			End If
			If Me.RELATIONSHIPENDDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
			End If
			If Me.POSITION.Expression IsNot Nothing Then
				fd.POSITION = Me.POSITION.Get(context)
			End If
			If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then
				fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
			End If
			If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
				fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If
			' ADDADDRESS is copied like any other field. None of the address members that follow
			' are skipped or cleared based on its value, so they are assigned whether it is True,
			' False or unbound.
			If Me.ADDADDRESS.Expression IsNot Nothing Then
				fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
			End If
			If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
			End If
			If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			End If
			If Me.CITY.Expression IsNot Nothing Then
				fd.CITY = Me.CITY.Get(context)
			End If
			If Me.STATEID.Expression IsNot Nothing Then
				fd.STATEID = Me.STATEID.Get(context)
			End If
			If Me.POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = Me.POSTCODE.Get(context)
			End If
			If Me.COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = Me.COUNTRYID.Get(context)
			End If
			If Me.DONOTMAIL.Expression IsNot Nothing Then
				fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
			End If
			If Me.CART.Expression IsNot Nothing Then
				fd.CART = Me.CART.Get(context)
			End If
			If Me.LOT.Expression IsNot Nothing Then
				fd.LOT = Me.LOT.Get(context)
			End If
			If Me.DPC.Expression IsNot Nothing Then
				fd.DPC = Me.DPC.Get(context)
			End If
			' Each block reads one argument and writes one member of fd, so the blocks do not
			' depend on one another's order. Adding a form field takes a new property above and a
			' new block of this shape.
			If Me.STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If
			If Me.ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = Me.ENDDATE.Get(context)
			End If
			If Me.PRIMARY.Expression IsNot Nothing Then
				fd.PRIMARY = Me.PRIMARY.Get(context)
			End If
			If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If
			If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
			End If
			If Me.COUNTYCODEID.Expression IsNot Nothing Then
				fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
			End If
			If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
			End If
			If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
			End If
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
			If Me.REGIONCODEID.Expression IsNot Nothing Then
				fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
			End If
			If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
			End If
			' CERTIFICATIONDATA is the only Integer argument, and a bound value is stored without
			' any range check.
			If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
			End If
			If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
			End If
			If Me.KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
			If Me.FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			' The two skip flags are passed through like the rest; this method does not act on
			' either of them itself.
			If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
				fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
			End If
			If Me.JOBCATEGORYCODEID.Expression IsNot Nothing Then
				fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
			End If
			If Me.CAREERLEVELCODEID.Expression IsNot Nothing Then
				fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
			End If
			If Me.REPLACERELATIONSHIP.Expression IsNot Nothing Then
				fd.REPLACERELATIONSHIP = Me.REPLACERELATIONSHIP.Get(context)
			End If
			' After this final block, fd holds its earlier values merged with every bound
			' argument, and control returns to the caller with fd changed in place.
			If Me.REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then
				fd.REPLACEMENTRELATIONSHIPID = Me.REPLACEMENTRELATIONSHIPID.Get(context)
			End If
		End Sub
	End Class
End Namespace
