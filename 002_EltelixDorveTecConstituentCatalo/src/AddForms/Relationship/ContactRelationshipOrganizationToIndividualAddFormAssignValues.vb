' Copies workflow inputs into the data object for an add form that relates an organization contact
' to an individual. The class declares one InArgument for each field it can fill, and every
' argument's name matches a field of ContactRelationshipOrganizationToIndividualAddFormData.
' AssignValuesToFormData receives the activity context and the form data object. For each argument
' with a bound expression, it evaluates that expression in the context and writes the result into
' the field of the same name. Arguments left unbound leave their fields untouched, so one activity
' can set just a few fields and keep the rest.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

  ''' <summary>
  ''' The attribute gives the workflow toolbox an embedded icon resource and the display name shown
  ''' for this activity, and NotInheritable below stops anyone from subclassing it.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ContactRelationshipOrganizationToIndividualAddForm (Assign Values)")> _
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ContactRelationshipOrganizationToIndividualAddFormAssignValues
    Inherits FormDataAssignValues(Of ContactRelationshipOrganizationToIndividualAddFormData)

    ''' <summary>
    ''' Each InArgument is an input that a workflow author binds to an expression; only whether an
    ''' expression is bound, not its value, decides if the matching field is written.
    ''' </summary>
    Public Property KEYNAME As InArgument(Of String)
    Public Property FIRSTNAME As InArgument(Of String)
    ''' <summary>
    ''' Guid? arguments can evaluate to Nothing; a bound expression yielding Nothing writes Nothing
    ''' into the field, which differs from leaving the argument unbound.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)
    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    Public Property CONTACTTYPECODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' ADDADDRESS is only copied like every other flag; nothing here uses it to decide whether the
    ''' address arguments that follow are copied.
    ''' </summary>
    Public Property ADDADDRESS As InArgument(Of Boolean?)
    Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of Guid?)
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of Guid?)
    Public Property DONOTMAIL As InArgument(Of Boolean?)
    Public Property CART As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    ''' <summary>
    ''' MonthDay and HourMinute values are passed through as evaluated, with no range or ordering
    ''' check between start and end values.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    ''' The square brackets only escape the identifier, so the property is still named PRIMARY and
    ''' maps to fd.PRIMARY.
    ''' </summary>
    Public Property [PRIMARY] As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
    Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
    Public Property COUNTYCODEID As InArgument(Of Guid?)
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)
    Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)
    Public Property INFOSOURCECODEID As InArgument(Of Guid?)
    Public Property REGIONCODEID As InArgument(Of Guid?)
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
    Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)
    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
    Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)
    ''' <summary>
    ''' Phone inputs follow the same pattern as the address block; ADDPHONE does not gate the phone
    ''' fields in this class.
    ''' </summary>
    Public Property ADDPHONE As InArgument(Of Boolean?)
    Public Property PHONETYPECODEID As InArgument(Of Guid?)
    Public Property [NUMBER] As InArgument(Of String)
    Public Property PHONECOUNTRYID As InArgument(Of Guid?)
    Public Property PHONESTARTTIME As InArgument(Of HourMinute)
    Public Property PHONEENDTIME As InArgument(Of HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of Date?)
    Public Property PHONEPRIMARY As InArgument(Of Boolean?)
    Public Property DONOTCALL As InArgument(Of Boolean?)
    Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)
    Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)
    Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
    ''' <summary>
    ''' Email inputs likewise copy independently of ADDEMAILADDRESS.
    ''' </summary>
    Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)
    Public Property DONOTEMAIL As InArgument(Of Boolean?)
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

    ''' <summary>
    ''' Overrides the base class hook and mutates the passed form data in place rather than
    ''' returning a new object, so earlier values in fd survive wherever an argument is unbound.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ContactRelationshipOrganizationToIndividualAddFormData)

      ' Testing Expression rather than the value separates "not bound" from "bound to an empty
      ' result". For example, with KEYNAME unbound, fd.KEYNAME keeps whatever it held. With
      ' KEYNAME bound to an expression returning Nothing, fd.KEYNAME becomes Nothing.
      If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
      If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
      If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
      If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
      If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
      ' The checks are independent one-liners, so a false or unbound ADDADDRESS still lets bound
      ' address arguments such as CITY or POSTCODE write their fields.
      If ADDADDRESS.Expression IsNot Nothing Then fd.ADDADDRESS = ADDADDRESS.Get(context)
      If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
      If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
      If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
      If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
      If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
      If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
      If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
      If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
      If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
      If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
      If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
      ' Escaped name again; the brackets change nothing at run time.
      If [PRIMARY].Expression IsNot Nothing Then fd.PRIMARY = [PRIMARY].Get(context)
      If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
      If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
      If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
      If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
      If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
      If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
      If LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
      If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
      If REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = REGIONCODEID.Get(context)
      ' LASTVALIDATIONATTEMPTDATE is a Date? copied as evaluated; an expression producing Nothing
      ' clears the field.
      If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
      If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
      ' CERTIFICATIONDATA is an Integer? passed straight through, with no range check applied
      ' here.
      If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
      If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
      If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
      If SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
      ' Same rule as ADDADDRESS: the flag is written, but each phone argument below is still
      ' checked and copied on its own.
      If ADDPHONE.Expression IsNot Nothing Then fd.ADDPHONE = ADDPHONE.Get(context)
      If PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
      ' [NUMBER] is escaped on both sides, and the bracketed fd.[NUMBER] refers to the same field
      ' as an unbracketed name would.
      If [NUMBER].Expression IsNot Nothing Then fd.[NUMBER] = [NUMBER].Get(context)
      If PHONECOUNTRYID.Expression IsNot Nothing Then fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
      If PHONESTARTTIME.Expression IsNot Nothing Then fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
      If PHONEENDTIME.Expression IsNot Nothing Then fd.PHONEENDTIME = PHONEENDTIME.Get(context)
      If PHONESTARTDATE.Expression IsNot Nothing Then fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
      If PHONEPRIMARY.Expression IsNot Nothing Then fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
      If DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = DONOTCALL.Get(context)
      If DONOTCALLREASONCODEID.Expression IsNot Nothing Then fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
      If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
      If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
      If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
      ' Same rule for the email group: ADDEMAILADDRESS is written like any other field and does
      ' not control the next assignments.
      If ADDEMAILADDRESS.Expression IsNot Nothing Then fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
      If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
      If EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
      If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
      If DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
      If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
      ' Each statement writes a different field and reads only its own argument, so the order of
      ' the assignments has no effect on the result.
      If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
    End Sub
  End Class

End Namespace
