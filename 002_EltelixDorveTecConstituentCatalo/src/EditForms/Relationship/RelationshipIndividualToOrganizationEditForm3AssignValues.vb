' Copies values from workflow input arguments into a
' RelationshipIndividualToOrganizationEditForm3Data instance. Each public property is an
' InArgument that a workflow author may bind to an expression. AssignValuesToFormData receives the
' activity context and the form data object. It evaluates only the arguments that are bound and
' writes each result to the form data property of the same name. Arguments left unbound never
' touch their form data property, so whatever value fd already holds survives. The checks are
' independent of each other, so the copy is one flat pass in declaration order whose only shared
' state is fd and the context.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship
''' <summary>
''' GeneratedCode marks the class as tool output. ActivityToolboxInfo supplies an embedded image
''' resource name and the caption shown for the activity. NotInheritable means no subclass can
''' extend it, so each new field needs both a property here and a matching line in
''' AssignValuesToFormData.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "RelationshipIndividualToOrganizationEditForm3 (Assign Values)")> _
Public NotInheritable Class RelationshipIndividualToOrganizationEditForm3AssignValues
    Inherits FormDataAssignValues(Of RelationshipIndividualToOrganizationEditForm3Data)

    ''' <summary>
    ''' Relationship fields map one-to-one onto fd properties with the same names. The Nullable
    ''' Guid, DateTime and Boolean types let a bound expression yield Nothing, and that Nothing is
    ''' written through, clearing the form value. Leaving the argument unbound is the only way to
    ''' keep fd's existing value.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property RELATIONSHIPENDDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property ISCONTACT As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property ISPRIMARYCONTACT As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property CONTACTTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' POSITION is a String, so it has no Nullable wrapper. A bound expression may still return
    ''' Nothing, and that Nothing is assigned to fd.POSITION like any other result.
    ''' </summary>
    Public Property POSITION As InArgument(Of Global.System.String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    ''' <summary>
    ''' Address fields follow. RELATIONADDRESSID, ADDADDRESS and EDITADDRESS are copied as
    ''' independent values. This class never checks that the two flags agree with each other or with
    ''' the id, so any such rule has to hold before or after this activity runs.
    ''' </summary>
    Public Property RELATIONADDRESSID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property ADDADDRESS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property EDITADDRESS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property ADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property ADDRESSBLOCK As InArgument(Of Global.System.String)
    Public Property CITY As InArgument(Of Global.System.String)
    ''' <summary>
    ''' The square brackets only escape the identifier. The property is still named STATEID, and
    ''' AssignValuesToFormData refers to it without brackets.
    ''' </summary>
    Public Property [STATEID] As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property POSTCODE As InArgument(Of Global.System.String)
    Public Property COUNTRYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property CART As InArgument(Of Global.System.String)
    Public Property DPC As InArgument(Of Global.System.String)
    Public Property LOT As InArgument(Of Global.System.String)
    ''' <summary>
    ''' STARTDATE and ENDDATE use the MonthDay type rather than a Nullable wrapper. Whatever the
    ''' bound expression returns is copied unchanged.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of Global.Eltelix.DorveTec.MonthDay)
    Public Property ENDDATE As InArgument(Of Global.Eltelix.DorveTec.MonthDay)
    ''' <summary>
    ''' Brackets here escape the identifier as with STATEID. The method reads it as PRIMARY.
    ''' </summary>
    Public Property [PRIMARY] As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property DONOTMAIL As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property OMITFROMVALIDATION As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property COUNTYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property LOCALPRECINCTCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property INFOSOURCECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property REGIONCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property VALIDATIONMESSAGE As InArgument(Of Global.System.String)
    ''' <summary>
    ''' CERTIFICATIONDATA is a nullable Int32. It is copied as returned, with no range check here.
    ''' </summary>
    Public Property CERTIFICATIONDATA As InArgument(Of Global.System.Nullable(Of Global.System.Int32))
    Public Property UPDATECONTACTS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property DONOTMAILREASONCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property INFOSOURCECOMMENTS As InArgument(Of Global.System.String)
    Public Property COMMENTS As InArgument(Of Global.System.String)
    ''' <summary>
    ''' Phone fields mirror the address group: an id, add and edit flags, then the detail values.
    ''' PHONESTARTTIME and PHONEENDTIME use HourMinute. Nothing here compares start against end
    ''' times or dates.
    ''' </summary>
    Public Property RELATIONPHONEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property ADDPHONE As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property EDITPHONE As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property PHONETYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' The escaped identifier NUMBER is read without brackets in AssignValuesToFormData.
    ''' </summary>
    Public Property [NUMBER] As InArgument(Of Global.System.String)
    Public Property PHONECOUNTRYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property PHONESTARTTIME As InArgument(Of Global.Eltelix.DorveTec.HourMinute)
    Public Property PHONEENDTIME As InArgument(Of Global.Eltelix.DorveTec.HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property PHONEENDDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property PHONEPRIMARY As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property DONOTCALL As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property DONOTCALLREASONCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property PHONEISCONFIDENTIAL As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property PHONEINFOSOURCECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of Global.System.String)
    ''' <summary>
    ''' Email fields follow the same id, add-flag, edit-flag and detail layout as the address and
    ''' phone groups.
    ''' </summary>
    Public Property RELATIONEMAILADDRESSID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property ADDEMAILADDRESS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property EDITEMAILADDRESS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property EMAILADDRESS As InArgument(Of Global.System.String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property DONOTEMAIL As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of Global.System.String)
    ''' <summary>
    ''' Soft credit and recognition fields. The existence flags are nullable, but both match factors
    ''' are plain Decimal, so a bound expression always supplies a number and this activity can
    ''' never set them to Nothing.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' Evaluates each bound argument with Get in the supplied context and assigns the result to fd.
    ''' The Expression test separates unbound arguments from bound ones. Example: if only CITY is
    ''' bound to an expression returning "Springfield" and ISCONTACT to one returning Nothing,
    ''' fd.CITY becomes "Springfield", fd.ISCONTACT becomes Nothing, and every other fd property
    ''' keeps its prior value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipIndividualToOrganizationEditForm3Data)
        ' Every line uses the same guard-then-assign pattern. Without the Expression test, unbound
        ' arguments would also be read and written, so fd values meant to be kept could be
        ' replaced.
        If (RECIPROCALTYPECODEID.Expression IsNot Nothing) Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
        If (RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
        If (RELATIONSHIPSTARTDATE.Expression IsNot Nothing) Then fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
        If (RELATIONSHIPENDDATE.Expression IsNot Nothing) Then fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
        If (ISCONTACT.Expression IsNot Nothing) Then fd.ISCONTACT = ISCONTACT.Get(context)
        If (ISPRIMARYCONTACT.Expression IsNot Nothing) Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
        If (CONTACTTYPECODEID.Expression IsNot Nothing) Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
        If (POSITION.Expression IsNot Nothing) Then fd.POSITION = POSITION.Get(context)
        If (ISPRIMARYBUSINESS.Expression IsNot Nothing) Then fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
        If (ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing) Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
        ' The address block starts here. The id and the add and edit flags are assigned one by
        ' one, with no cross-checks, in the same order as the property declarations.
        If (RELATIONADDRESSID.Expression IsNot Nothing) Then fd.RELATIONADDRESSID = RELATIONADDRESSID.Get(context)
        If (ADDADDRESS.Expression IsNot Nothing) Then fd.ADDADDRESS = ADDADDRESS.Get(context)
        If (EDITADDRESS.Expression IsNot Nothing) Then fd.EDITADDRESS = EDITADDRESS.Get(context)
        If (ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
        If (ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
        If (CITY.Expression IsNot Nothing) Then fd.CITY = CITY.Get(context)
        ' STATEID is read through its unbracketed name. A bound expression returning Nothing
        ' clears fd.STATEID just like the other nullable Guids.
        If (STATEID.Expression IsNot Nothing) Then fd.STATEID = STATEID.Get(context)
        If (POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = POSTCODE.Get(context)
        If (COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = COUNTRYID.Get(context)
        If (CART.Expression IsNot Nothing) Then fd.CART = CART.Get(context)
        If (DPC.Expression IsNot Nothing) Then fd.DPC = DPC.Get(context)
        If (LOT.Expression IsNot Nothing) Then fd.LOT = LOT.Get(context)
        ' MonthDay values pass straight through. An unbound STARTDATE or ENDDATE leaves fd's
        ' existing value in place.
        If (STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = STARTDATE.Get(context)
        If (ENDDATE.Expression IsNot Nothing) Then fd.ENDDATE = ENDDATE.Get(context)
        If (PRIMARY.Expression IsNot Nothing) Then fd.PRIMARY = PRIMARY.Get(context)
        If (DONOTMAIL.Expression IsNot Nothing) Then fd.DONOTMAIL = DONOTMAIL.Get(context)
        If (UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        If (OMITFROMVALIDATION.Expression IsNot Nothing) Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
        If (COUNTYCODEID.Expression IsNot Nothing) Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
        If (CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
        If (STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
        If (STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
        If (LOCALPRECINCTCODEID.Expression IsNot Nothing) Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
        If (INFOSOURCECODEID.Expression IsNot Nothing) Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
        If (REGIONCODEID.Expression IsNot Nothing) Then fd.REGIONCODEID = REGIONCODEID.Get(context)
        If (LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
        If (VALIDATIONMESSAGE.Expression IsNot Nothing) Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
        ' CERTIFICATIONDATA is copied as returned. A bound expression yielding Nothing sets
        ' fd.CERTIFICATIONDATA to Nothing, while an unbound one leaves it untouched.
        If (CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
        If (UPDATECONTACTS.Expression IsNot Nothing) Then fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
        If (DONOTMAILREASONCODEID.Expression IsNot Nothing) Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
        If (INFOSOURCECOMMENTS.Expression IsNot Nothing) Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
        If (COMMENTS.Expression IsNot Nothing) Then fd.COMMENTS = COMMENTS.Get(context)
        ' The phone block starts here and follows the address block's pattern. The id and the two
        ' flags are copied without checking each other.
        If (RELATIONPHONEID.Expression IsNot Nothing) Then fd.RELATIONPHONEID = RELATIONPHONEID.Get(context)
        If (ADDPHONE.Expression IsNot Nothing) Then fd.ADDPHONE = ADDPHONE.Get(context)
        If (EDITPHONE.Expression IsNot Nothing) Then fd.EDITPHONE = EDITPHONE.Get(context)
        If (PHONETYPECODEID.Expression IsNot Nothing) Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
        If (NUMBER.Expression IsNot Nothing) Then fd.NUMBER = NUMBER.Get(context)
        If (PHONECOUNTRYID.Expression IsNot Nothing) Then fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
        ' HourMinute start and end values are copied as given, with no ordering check against each
        ' other.
        If (PHONESTARTTIME.Expression IsNot Nothing) Then fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
        If (PHONEENDTIME.Expression IsNot Nothing) Then fd.PHONEENDTIME = PHONEENDTIME.Get(context)
        If (PHONESTARTDATE.Expression IsNot Nothing) Then fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
        If (PHONEENDDATE.Expression IsNot Nothing) Then fd.PHONEENDDATE = PHONEENDDATE.Get(context)
        If (PHONEPRIMARY.Expression IsNot Nothing) Then fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
        If (DONOTCALL.Expression IsNot Nothing) Then fd.DONOTCALL = DONOTCALL.Get(context)
        If (DONOTCALLREASONCODEID.Expression IsNot Nothing) Then fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
        If (PHONEISCONFIDENTIAL.Expression IsNot Nothing) Then fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
        If (PHONEINFOSOURCECODEID.Expression IsNot Nothing) Then fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
        If (PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing) Then fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
        ' The email block starts here. It is an id, add and edit flags, then type, address,
        ' primary, do-not-email and source details, each guarded separately.
        If (RELATIONEMAILADDRESSID.Expression IsNot Nothing) Then fd.RELATIONEMAILADDRESSID = RELATIONEMAILADDRESSID.Get(context)
        If (ADDEMAILADDRESS.Expression IsNot Nothing) Then fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
        If (EDITEMAILADDRESS.Expression IsNot Nothing) Then fd.EDITEMAILADDRESS = EDITEMAILADDRESS.Get(context)
        If (EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
        If (EMAILADDRESS.Expression IsNot Nothing) Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
        If (EMAILADDRESSPRIMARY.Expression IsNot Nothing) Then fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
        If (DONOTEMAIL.Expression IsNot Nothing) Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
        If (EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing) Then fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
        If (EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing) Then fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
        ' Soft credit existence flags are nullable, so a bound Nothing clears them.
        If (PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        ' The match factor is a non-nullable Decimal. A bound expression returning 0.5 sets
        ' fd.PRIMARYSOFTCREDITMATCHFACTOR to 0.5, and there is no Nothing case to pass through.
        If (PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        If (RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        ' The reciprocal match factor behaves the same way as the primary one: it always gets a
        ' Decimal when bound and is untouched when unbound.
        If (RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        If (PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
        ' This is the last mapped field. A property declared above without a matching line here
        ' would be accepted by the designer but ignored at run time, so new arguments need both
        ' parts.
        If (RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
    End Sub
End Class
End Namespace
