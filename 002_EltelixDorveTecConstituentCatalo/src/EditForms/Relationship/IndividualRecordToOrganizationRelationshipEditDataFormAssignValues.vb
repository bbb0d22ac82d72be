' Copies values from workflow arguments onto an
' IndividualRecordToOrganizationRelationshipEditDataFormData instance, as a workflow activity
' built on FormDataAssignValues. Each public property is an InArgument that a workflow author may
' bind to an expression. AssignValuesToFormData receives the form data as fd and changes it in
' place, one field per argument. A field is written only when its argument has an expression
' bound, so unbound arguments leave whatever the form data already held. Fields cover the
' relationship itself, contact flags, and optional address, phone and email details tied to the
' relationship.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

#End Region

Namespace EditForms.Relationship

    '''<summary>
    '''Assign Values to the form data instance before saving it.
    '''</summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordToOrganizationRelationshipEditDataForm (Assign Values)")>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class IndividualRecordToOrganizationRelationshipEditDataFormAssignValues
    Inherits FormDataAssignValues(Of IndividualRecordToOrganizationRelationshipEditDataFormData)

    ''' <summary>
    ''' Each argument shares its name with the fd field it feeds, and that name pairing is the only
    ''' link between them. Renaming one side breaks the matching assignment in
    ''' AssignValuesToFormData.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' Nullable value types let a bound expression produce Nothing. Binding RELATIONSHIPENDDATE to
    ''' an expression that yields Nothing clears the field; leaving it unbound keeps the existing
    ''' end date.
    ''' </summary>
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of Date?)
    Public Property RELATIONSHIPENDDATE As InArgument(Of Date?)
    ''' <summary>
    ''' ISCONTACT, ISPRIMARYCONTACT, CONTACTTYPECODEID and POSITION form the contact group. Each is
    ''' copied independently, with no check that they agree with one another.
    ''' </summary>
    Public Property ISCONTACT As InArgument(Of Boolean?)
    Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)
    Public Property CONTACTTYPECODEID As InArgument(Of Guid?)
    Public Property POSITION As InArgument(Of String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)
    ''' <summary>
    ''' RELATIONADDRESSID and the ADDADDRESS and EDITADDRESS flags start the address group that runs
    ''' through COMMENTS. This activity copies the flags like any other field and does not itself
    ''' add or edit an address from them.
    ''' </summary>
    Public Property RELATIONADDRESSID As InArgument(Of Guid?)
    Public Property ADDADDRESS As InArgument(Of Boolean?)
    Public Property EDITADDRESS As InArgument(Of Boolean?)
    Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of Guid?)
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of Guid?)
    Public Property CART As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    ''' <summary>
    ''' STARTDATE and ENDDATE use MonthDay rather than Date?, so they carry whatever that type holds
    ''' and are copied as is.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    ''' The brackets make this an escaped identifier; the method refers to it as Me.PRIMARY and
    ''' fd.PRIMARY without them.
    ''' </summary>
    Public Property [PRIMARY] As InArgument(Of Boolean?)
    Public Property DONOTMAIL As InArgument(Of Boolean?)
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
    Public Property UPDATECONTACTS As InArgument(Of Boolean?)
    Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    Public Property COMMENTS As InArgument(Of String)
    ''' <summary>
    ''' RELATIONPHONEID, ADDPHONE and EDITPHONE open the phone group through
    ''' PHONEINFOSOURCECOMMENTS, built the same way as the address group.
    ''' </summary>
    Public Property RELATIONPHONEID As InArgument(Of Guid?)
    Public Property ADDPHONE As InArgument(Of Boolean?)
    Public Property EDITPHONE As InArgument(Of Boolean?)
    Public Property PHONETYPECODEID As InArgument(Of Guid?)
    Public Property NUMBER As InArgument(Of String)
    Public Property PHONECOUNTRYID As InArgument(Of Guid?)
    ''' <summary>
    ''' PHONESTARTTIME and PHONEENDTIME use HourMinute, unlike PHONESTARTDATE and PHONEENDDATE,
    ''' which use Date?.
    ''' </summary>
    Public Property PHONESTARTTIME As InArgument(Of HourMinute)
    Public Property PHONEENDTIME As InArgument(Of HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of Date?)
    Public Property PHONEENDDATE As InArgument(Of Date?)
    Public Property PHONEPRIMARY As InArgument(Of Boolean?)
    Public Property DONOTCALL As InArgument(Of Boolean?)
    Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)
    Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)
    Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
    ''' <summary>
    ''' RELATIONEMAILADDRESSID, ADDEMAILADDRESS and EDITEMAILADDRESS open the email group through
    ''' EMAILADDRESSINFOSOURCECOMMENTS.
    ''' </summary>
    Public Property RELATIONEMAILADDRESSID As InArgument(Of Guid?)
    Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)
    Public Property EDITEMAILADDRESS As InArgument(Of Boolean?)
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)
    Public Property DONOTEMAIL As InArgument(Of Boolean?)
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

    ''' <summary>
    ''' Runs only with a live CodeActivityContext, because each Get call evaluates its argument's
    ''' expression within that context. Each block reads one argument and writes only the field of
    ''' the same name. No block depends on another's result, so blocks can be added, removed or
    ''' reordered without changing what the others write.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As IndividualRecordToOrganizationRelationshipEditDataFormData)

      ' Testing Expression rather than the value is what separates "not bound" from "bound to
      ' Nothing". Without this check, an unbound argument would still be read and written to the
      ' field, wiping a value the form data already held.
      If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
        fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
      End If
      If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
        fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
      End If
      If Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
        fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
      End If
      If Me.RELATIONSHIPENDDATE.Expression IsNot Nothing Then
        fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
      End If
      ' For example, with ISCONTACT bound to True and ISPRIMARYCONTACT unbound, fd.ISCONTACT
      ' becomes True and fd.ISPRIMARYCONTACT keeps its earlier value.
      If Me.ISCONTACT.Expression IsNot Nothing Then
        fd.ISCONTACT = Me.ISCONTACT.Get(context)
      End If
      If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then
        fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
      End If
      If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then
        fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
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
      If Me.RELATIONADDRESSID.Expression IsNot Nothing Then
        fd.RELATIONADDRESSID = Me.RELATIONADDRESSID.Get(context)
      End If
      ' The add and edit flags are set here the same way as the detail fields that follow. Nothing
      ' here stops both ADDADDRESS and EDITADDRESS being set to True.
      If Me.ADDADDRESS.Expression IsNot Nothing Then
        fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
      End If
      If Me.EDITADDRESS.Expression IsNot Nothing Then
        fd.EDITADDRESS = Me.EDITADDRESS.Get(context)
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
      If Me.CART.Expression IsNot Nothing Then
        fd.CART = Me.CART.Get(context)
      End If
      If Me.DPC.Expression IsNot Nothing Then
        fd.DPC = Me.DPC.Get(context)
      End If
      If Me.LOT.Expression IsNot Nothing Then
        fd.LOT = Me.LOT.Get(context)
      End If
      ' STARTDATE and ENDDATE are copied separately, so binding only one leaves the other
      ' unchanged.
      If Me.STARTDATE.Expression IsNot Nothing Then
        fd.STARTDATE = Me.STARTDATE.Get(context)
      End If
      If Me.ENDDATE.Expression IsNot Nothing Then
        fd.ENDDATE = Me.ENDDATE.Get(context)
      End If
      If Me.PRIMARY.Expression IsNot Nothing Then
        fd.PRIMARY = Me.PRIMARY.Get(context)
      End If
      If Me.DONOTMAIL.Expression IsNot Nothing Then
        fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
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
      ' CERTIFICATIONDATA is an Integer?, so a bound expression yielding Nothing writes Nothing,
      ' not zero.
      If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
        fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
      End If
      If Me.UPDATECONTACTS.Expression IsNot Nothing Then
        fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
      End If
      If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
      End If
      If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
      End If
      If Me.COMMENTS.Expression IsNot Nothing Then
        fd.COMMENTS = Me.COMMENTS.Get(context)
      End If
      ' The phone group begins here. It follows the same rule: only bound arguments overwrite the
      ' form data.
      If Me.RELATIONPHONEID.Expression IsNot Nothing Then
        fd.RELATIONPHONEID = Me.RELATIONPHONEID.Get(context)
      End If
      If Me.ADDPHONE.Expression IsNot Nothing Then
        fd.ADDPHONE = Me.ADDPHONE.Get(context)
      End If
      If Me.EDITPHONE.Expression IsNot Nothing Then
        fd.EDITPHONE = Me.EDITPHONE.Get(context)
      End If
      If Me.PHONETYPECODEID.Expression IsNot Nothing Then
        fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
      End If
      If Me.NUMBER.Expression IsNot Nothing Then
        fd.NUMBER = Me.NUMBER.Get(context)
      End If
      If Me.PHONECOUNTRYID.Expression IsNot Nothing Then
        fd.PHONECOUNTRYID = Me.PHONECOUNTRYID.Get(context)
      End If
      ' Each time value is copied as an HourMinute without comparing the start time to the end
      ' time.
      If Me.PHONESTARTTIME.Expression IsNot Nothing Then
        fd.PHONESTARTTIME = Me.PHONESTARTTIME.Get(context)
      End If
      If Me.PHONEENDTIME.Expression IsNot Nothing Then
        fd.PHONEENDTIME = Me.PHONEENDTIME.Get(context)
      End If
      If Me.PHONESTARTDATE.Expression IsNot Nothing Then
        fd.PHONESTARTDATE = Me.PHONESTARTDATE.Get(context)
      End If
      If Me.PHONEENDDATE.Expression IsNot Nothing Then
        fd.PHONEENDDATE = Me.PHONEENDDATE.Get(context)
      End If
      If Me.PHONEPRIMARY.Expression IsNot Nothing Then
        fd.PHONEPRIMARY = Me.PHONEPRIMARY.Get(context)
      End If
      If Me.DONOTCALL.Expression IsNot Nothing Then
        fd.DONOTCALL = Me.DONOTCALL.Get(context)
      End If
      If Me.DONOTCALLREASONCODEID.Expression IsNot Nothing Then
        fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
      End If
      If Me.PHONEISCONFIDENTIAL.Expression IsNot Nothing Then
        fd.PHONEISCONFIDENTIAL = Me.PHONEISCONFIDENTIAL.Get(context)
      End If
      If Me.PHONEINFOSOURCECODEID.Expression IsNot Nothing Then
        fd.PHONEINFOSOURCECODEID = Me.PHONEINFOSOURCECODEID.Get(context)
      End If
      If Me.PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.PHONEINFOSOURCECOMMENTS = Me.PHONEINFOSOURCECOMMENTS.Get(context)
      End If
      ' The email group begins here. As with address and phone, the add and edit flags are copied
      ' and not acted on here.
      If Me.RELATIONEMAILADDRESSID.Expression IsNot Nothing Then
        fd.RELATIONEMAILADDRESSID = Me.RELATIONEMAILADDRESSID.Get(context)
      End If
      If Me.ADDEMAILADDRESS.Expression IsNot Nothing Then
        fd.ADDEMAILADDRESS = Me.ADDEMAILADDRESS.Get(context)
      End If
      If Me.EDITEMAILADDRESS.Expression IsNot Nothing Then
        fd.EDITEMAILADDRESS = Me.EDITEMAILADDRESS.Get(context)
      End If
      If Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
      End If
      If Me.EMAILADDRESS.Expression IsNot Nothing Then
        fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
      End If
      If Me.EMAILADDRESSPRIMARY.Expression IsNot Nothing Then
        fd.EMAILADDRESSPRIMARY = Me.EMAILADDRESSPRIMARY.Get(context)
      End If
      If Me.DONOTEMAIL.Expression IsNot Nothing Then
        fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
      End If
      If Me.EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then
        fd.EMAILADDRESSINFOSOURCECODEID = Me.EMAILADDRESSINFOSOURCECODEID.Get(context)
      End If
      ' The last copy. Once the method returns, fd holds its earlier values, overwritten only for
      ' the arguments that had an expression bound.
      If Me.EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
      End If

    End Sub

  End Class

End Namespace
