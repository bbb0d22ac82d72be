' Copies workflow input values onto an OrganizationRecordToIndividualRelationshipEditDataFormData
' instance, one argument per form field. Each public InArgument property pairs with a same-named
' property on the form data, and the single override reads the argument from the running activity
' context and writes the result into the form data object it is handed. A field is written only
' when its argument has an expression bound to it, so a workflow can set a few fields and leave
' the rest as they already stood in the form data. No state is kept between runs beyond the bound
' arguments.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.Relationship
''' <summary>
''' Declares the class as generated code and gives the workflow toolbox an icon, taken from the
''' named embedded resource, plus the display caption
''' "OrganizationRecordToIndividualRelationshipEditDataForm (Assign Values)". Being NotInheritable,
''' it cannot be extended, so any change to the assignment logic must be made here rather than in a
''' subclass.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
                             "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                             "OrganizationRecordToIndividualRelationshipEditDataForm (Assign Values)")> _
Public NotInheritable Class OrganizationRecordToIndividualRelationshipEditDataFormAssignValues
    Inherits FormDataAssignValues(Of OrganizationRecordToIndividualRelationshipEditDataFormData)

    ''' <summary>
    ''' Relationship arguments, from here through ISMATCHINGGIFTRELATIONSHIP. Value types are
    ''' wrapped as Nullable, so a bound expression can produce Nothing and clear the matching form
    ''' field, which differs from leaving the argument unbound.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of Global.System.DateTime?)
    Public Property RELATIONSHIPENDDATE As InArgument(Of Global.System.DateTime?)
    Public Property ISCONTACT As InArgument(Of Global.System.Boolean?)
    Public Property ISPRIMARYCONTACT As InArgument(Of Global.System.Boolean?)
    Public Property CONTACTTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property POSITION As InArgument(Of Global.System.String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of Global.System.Boolean?)
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Global.System.Boolean?)
    ''' <summary>
    ''' Address arguments run from RELATIONADDRESSID through COMMENTS. Each keeps the same name and
    ''' type as its form data property so that the direct assignment below compiles without
    ''' conversion.
    ''' </summary>
    Public Property RELATIONADDRESSID As InArgument(Of Global.System.Guid?)
    Public Property ADDADDRESS As InArgument(Of Global.System.Boolean?)
    Public Property EDITADDRESS As InArgument(Of Global.System.Boolean?)
    Public Property ADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property ADDRESSBLOCK As InArgument(Of Global.System.String)
    Public Property CITY As InArgument(Of Global.System.String)
    Public Property STATEID As InArgument(Of Global.System.Guid?)
    Public Property POSTCODE As InArgument(Of Global.System.String)
    Public Property COUNTRYID As InArgument(Of Global.System.Guid?)
    Public Property CART As InArgument(Of Global.System.String)
    Public Property DPC As InArgument(Of Global.System.String)
    Public Property LOT As InArgument(Of Global.System.String)
    ''' <summary>
    ''' STARTDATE and ENDDATE use the MonthDay type rather than a nullable DateTime, so they are
    ''' passed through exactly as the bound expression produces them.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of Global.Eltelix.DorveTec.MonthDay)
    Public Property ENDDATE As InArgument(Of Global.Eltelix.DorveTec.MonthDay)
    Public Property PRIMARY As InArgument(Of Global.System.Boolean?)
    Public Property DONOTMAIL As InArgument(Of Global.System.Boolean?)
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Global.System.Boolean?)
    Public Property OMITFROMVALIDATION As InArgument(Of Global.System.Boolean?)
    Public Property COUNTYCODEID As InArgument(Of Global.System.Guid?)
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Global.System.Guid?)
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Global.System.Guid?)
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of Global.System.Guid?)
    Public Property LOCALPRECINCTCODEID As InArgument(Of Global.System.Guid?)
    Public Property INFOSOURCECODEID As InArgument(Of Global.System.Guid?)
    Public Property REGIONCODEID As InArgument(Of Global.System.Guid?)
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Global.System.DateTime?)
    Public Property VALIDATIONMESSAGE As InArgument(Of Global.System.String)
    ''' <summary>
    ''' CERTIFICATIONDATA is the one nullable Int32 argument; like the others, it is copied only
    ''' when bound.
    ''' </summary>
    Public Property CERTIFICATIONDATA As InArgument(Of Global.System.Int32?)
    Public Property UPDATECONTACTS As InArgument(Of Global.System.Boolean?)
    Public Property DONOTMAILREASONCODEID As InArgument(Of Global.System.Guid?)
    Public Property INFOSOURCECOMMENTS As InArgument(Of Global.System.String)
    Public Property COMMENTS As InArgument(Of Global.System.String)
    ''' <summary>
    ''' Phone arguments run from RELATIONPHONEID through PHONEINFOSOURCECOMMENTS. PHONESTARTTIME and
    ''' PHONEENDTIME use the HourMinute type, while PHONESTARTDATE and PHONEENDDATE are nullable
    ''' DateTime values.
    ''' </summary>
    Public Property RELATIONPHONEID As InArgument(Of Global.System.Guid?)
    Public Property ADDPHONE As InArgument(Of Global.System.Boolean?)
    Public Property EDITPHONE As InArgument(Of Global.System.Boolean?)
    Public Property PHONETYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property NUMBER As InArgument(Of Global.System.String)
    Public Property PHONECOUNTRYID As InArgument(Of Global.System.Guid?)
    Public Property PHONESTARTTIME As InArgument(Of Global.Eltelix.DorveTec.HourMinute)
    Public Property PHONEENDTIME As InArgument(Of Global.Eltelix.DorveTec.HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of Global.System.DateTime?)
    Public Property PHONEENDDATE As InArgument(Of Global.System.DateTime?)
    Public Property PHONEPRIMARY As InArgument(Of Global.System.Boolean?)
    Public Property DONOTCALL As InArgument(Of Global.System.Boolean?)
    Public Property DONOTCALLREASONCODEID As InArgument(Of Global.System.Guid?)
    Public Property PHONEISCONFIDENTIAL As InArgument(Of Global.System.Boolean?)
    Public Property PHONEINFOSOURCECODEID As InArgument(Of Global.System.Guid?)
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of Global.System.String)
    ''' <summary>
    ''' Email address arguments run from RELATIONEMAILADDRESSID through
    ''' EMAILADDRESSINFOSOURCECOMMENTS, the last group that AssignValuesToFormData copies.
    ''' </summary>
    Public Property RELATIONEMAILADDRESSID As InArgument(Of Global.System.Guid?)
    Public Property ADDEMAILADDRESS As InArgument(Of Global.System.Boolean?)
    Public Property EDITEMAILADDRESS As InArgument(Of Global.System.Boolean?)
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property EMAILADDRESS As InArgument(Of Global.System.String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of Global.System.Boolean?)
    Public Property DONOTEMAIL As InArgument(Of Global.System.Boolean?)
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Global.System.Guid?)
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of Global.System.String)

    ''' <summary>
    ''' Override called with the activity context and the form data object fd to fill. It runs one
    ''' independent guarded block per argument: it checks whether the argument has an expression,
    ''' evaluates it against the context with Get, and stores the result in the same-named property
    ''' of fd. Blocks share no values, so each field is decided only by its own argument. Every
    ''' property is dereferenced without a test for Nothing, so each InArgument instance must exist
    ''' when this runs.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As OrganizationRecordToIndividualRelationshipEditDataFormData)
        ' The test is on Expression, not on the evaluated value. Unbound means "leave fd as it
        ' is", while bound to an expression yielding Nothing means "write Nothing". For example,
        ' if fd.RECIPROCALTYPECODEID already holds a Guid and this argument is unbound, the Guid
        ' stays. If the argument is bound to Nothing, the field becomes empty.
        If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            ' Get evaluates the bound expression in the current context, so the value reflects
            ' workflow variables at the moment this activity runs, not when it was configured.
            fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        End If
        If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        End If
        If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
            fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
        End If
        If RELATIONSHIPENDDATE.Expression IsNot Nothing Then
            fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
        End If
        ' For Boolean? flags such as ISCONTACT, three outcomes are possible. Bound to True or
        ' False, the flag is set. Bound to Nothing, it is cleared. Unbound, fd keeps its prior
        ' value.
        If ISCONTACT.Expression IsNot Nothing Then
            fd.ISCONTACT = Me.ISCONTACT.Get(context)
        End If
        If ISPRIMARYCONTACT.Expression IsNot Nothing Then
            fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
        End If
        If CONTACTTYPECODEID.Expression IsNot Nothing Then
            fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
        End If
        ' String fields such as POSITION are copied as the expression yields them. An empty string
        ' or Nothing from a bound expression is written as is, replacing any text fd held.
        If POSITION.Expression IsNot Nothing Then
            fd.POSITION = Me.POSITION.Get(context)
        End If
        If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
            fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
        End If
        If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
            fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
        End If
        ' The address block begins here. Each address field, including the ADDADDRESS and
        ' EDITADDRESS flags that follow, is decided by its own binding only, with no check that
        ' related fields were bound together.
        If RELATIONADDRESSID.Expression IsNot Nothing Then
            fd.RELATIONADDRESSID = Me.RELATIONADDRESSID.Get(context)
        End If
        If ADDADDRESS.Expression IsNot Nothing Then
            fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
        End If
        If EDITADDRESS.Expression IsNot Nothing Then
            fd.EDITADDRESS = Me.EDITADDRESS.Get(context)
        End If
        If ADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
        End If
        If ADDRESSBLOCK.Expression IsNot Nothing Then
            fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
        End If
        If CITY.Expression IsNot Nothing Then
            fd.CITY = Me.CITY.Get(context)
        End If
        If STATEID.Expression IsNot Nothing Then
            fd.STATEID = Me.STATEID.Get(context)
        End If
        If POSTCODE.Expression IsNot Nothing Then
            fd.POSTCODE = Me.POSTCODE.Get(context)
        End If
        If COUNTRYID.Expression IsNot Nothing Then
            fd.COUNTRYID = Me.COUNTRYID.Get(context)
        End If
        If CART.Expression IsNot Nothing Then
            fd.CART = Me.CART.Get(context)
        End If
        If DPC.Expression IsNot Nothing Then
            fd.DPC = Me.DPC.Get(context)
        End If
        If LOT.Expression IsNot Nothing Then
            fd.LOT = Me.LOT.Get(context)
        End If
        ' The MonthDay values are assigned straight across with no range check here. Whatever the
        ' bound expression yields becomes fd.STARTDATE.
        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If
        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If
        If PRIMARY.Expression IsNot Nothing Then
            fd.PRIMARY = Me.PRIMARY.Get(context)
        End If
        If DONOTMAIL.Expression IsNot Nothing Then
            fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
        End If
        If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
            fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        End If
        If OMITFROMVALIDATION.Expression IsNot Nothing Then
            fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
        End If
        If COUNTYCODEID.Expression IsNot Nothing Then
            fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
        End If
        If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
            fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
            fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
        End If
        If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
            fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
        End If
        If LOCALPRECINCTCODEID.Expression IsNot Nothing Then
            fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
        End If
        If INFOSOURCECODEID.Expression IsNot Nothing Then
            fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
        End If
        If REGIONCODEID.Expression IsNot Nothing Then
            fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
        End If
        ' LASTVALIDATIONATTEMPTDATE is a nullable DateTime, so it follows the same three-way rule
        ' of set, cleared or kept, depending on binding and value.
        If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
            fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        If VALIDATIONMESSAGE.Expression IsNot Nothing Then
            fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
        End If
        ' CERTIFICATIONDATA carries an Int32? through unchanged. For example, an expression
        ' yielding 3 sets fd.CERTIFICATIONDATA to 3, and one yielding Nothing clears it.
        If CERTIFICATIONDATA.Expression IsNot Nothing Then
            fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
        End If
        If UPDATECONTACTS.Expression IsNot Nothing Then
            fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
        End If
        If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
        End If
        If INFOSOURCECOMMENTS.Expression IsNot Nothing Then
            fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
        End If
        If COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If
        ' The phone block begins here and mirrors the address block: an identifier, ADDPHONE and
        ' EDITPHONE flags, then the detail fields, each copied only when bound.
        If RELATIONPHONEID.Expression IsNot Nothing Then
            fd.RELATIONPHONEID = Me.RELATIONPHONEID.Get(context)
        End If
        If ADDPHONE.Expression IsNot Nothing Then
            fd.ADDPHONE = Me.ADDPHONE.Get(context)
        End If
        If EDITPHONE.Expression IsNot Nothing Then
            fd.EDITPHONE = Me.EDITPHONE.Get(context)
        End If
        If PHONETYPECODEID.Expression IsNot Nothing Then
            fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
        End If
        If NUMBER.Expression IsNot Nothing Then
            fd.NUMBER = Me.NUMBER.Get(context)
        End If
        If PHONECOUNTRYID.Expression IsNot Nothing Then
            fd.PHONECOUNTRYID = Me.PHONECOUNTRYID.Get(context)
        End If
        ' The HourMinute values for PHONESTARTTIME and PHONEENDTIME pass straight through with no
        ' conversion or ordering check against each other.
        If PHONESTARTTIME.Expression IsNot Nothing Then
            fd.PHONESTARTTIME = Me.PHONESTARTTIME.Get(context)
        End If
        If PHONEENDTIME.Expression IsNot Nothing Then
            fd.PHONEENDTIME = Me.PHONEENDTIME.Get(context)
        End If
        If PHONESTARTDATE.Expression IsNot Nothing Then
            fd.PHONESTARTDATE = Me.PHONESTARTDATE.Get(context)
        End If
        If PHONEENDDATE.Expression IsNot Nothing Then
            fd.PHONEENDDATE = Me.PHONEENDDATE.Get(context)
        End If
        If PHONEPRIMARY.Expression IsNot Nothing Then
            fd.PHONEPRIMARY = Me.PHONEPRIMARY.Get(context)
        End If
        ' DONOTCALL and DONOTCALLREASONCODEID are guarded separately. Binding one without the
        ' other writes only that one and leaves the other as fd had it.
        If DONOTCALL.Expression IsNot Nothing Then
            fd.DONOTCALL = Me.DONOTCALL.Get(context)
        End If
        If DONOTCALLREASONCODEID.Expression IsNot Nothing Then
            fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
        End If
        If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then
            fd.PHONEISCONFIDENTIAL = Me.PHONEISCONFIDENTIAL.Get(context)
        End If
        If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then
            fd.PHONEINFOSOURCECODEID = Me.PHONEINFOSOURCECODEID.Get(context)
        End If
        If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then
            fd.PHONEINFOSOURCECOMMENTS = Me.PHONEINFOSOURCECOMMENTS.Get(context)
        End If
        ' The email address block begins here, with the same identifier, add and edit flag pattern
        ' as the address and phone blocks.
        If RELATIONEMAILADDRESSID.Expression IsNot Nothing Then
            fd.RELATIONEMAILADDRESSID = Me.RELATIONEMAILADDRESSID.Get(context)
        End If
        If ADDEMAILADDRESS.Expression IsNot Nothing Then
            fd.ADDEMAILADDRESS = Me.ADDEMAILADDRESS.Get(context)
        End If
        If EDITEMAILADDRESS.Expression IsNot Nothing Then
            fd.EDITEMAILADDRESS = Me.EDITEMAILADDRESS.Get(context)
        End If
        If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
        End If
        If EMAILADDRESS.Expression IsNot Nothing Then
            fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
        End If
        If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then
            fd.EMAILADDRESSPRIMARY = Me.EMAILADDRESSPRIMARY.Get(context)
        End If
        ' DONOTEMAIL, like the other flags, can be set, cleared or kept, independently of
        ' EMAILADDRESSPRIMARY above it.
        If DONOTEMAIL.Expression IsNot Nothing Then
            fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
        End If
        If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then
            fd.EMAILADDRESSINFOSOURCECODEID = Me.EMAILADDRESSINFOSOURCECODEID.Get(context)
        End If
        ' The final guarded copy. Once it returns, fd holds its prior values overlaid with every
        ' bound argument, and any further use of fd is left to the caller.
        If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
            fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
        End If
    End Sub

End Class
End Namespace
