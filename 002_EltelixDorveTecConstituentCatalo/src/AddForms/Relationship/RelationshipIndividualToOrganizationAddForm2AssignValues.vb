' Copies values from workflow input arguments onto a
' RelationshipIndividualToOrganizationAddForm2Data object handed in through the
' FormDataAssignValues base type. Each form-data field has a matching InArgument property on this
' activity, with the same name and type. When the override runs, each argument that has a bound
' Expression is evaluated against the supplied CodeActivityContext and written to the field of the
' same name. Unbound arguments are skipped, so those fields keep whatever the form data already
' held. The activity keeps no state of its own beyond these argument bindings.
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

    ''' <summary>
    ''' The toolbox attribute takes the attribute type, the name of an embedded image resource and
    ''' the caption shown for this activity. The class is NotInheritable, so the assignment list
    ''' below is the full set of fields it can set.
    ''' </summary>
    <ActivityToolboxInfo( _
        GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "RelationshipIndividualToOrganizationAddForm2 (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToOrganizationAddForm2AssignValues
        Inherits FormDataAssignValues(Of RelationshipIndividualToOrganizationAddForm2Data)

        ''' <summary>
        ''' Every property below is an InArgument, so its value is not fixed on the class but comes
        ''' from an expression bound in the workflow and evaluated on each execution. Most types are
        ''' Nullable, so a bound expression can deliberately write Nothing into a field, and String
        ''' arguments carry Nothing as a plain null reference.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
            Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
            Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of Date))
            Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of Date))
            Public Property POSITION As InArgument(Of String)
            Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
            Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
            ''' <summary>
            ''' ADDADDRESS and the address arguments after it are copied independently of one
            ''' another. Binding ADDADDRESS does not by itself set or clear any of the fields that
            ''' follow, and each of those must be bound separately to change.
            ''' </summary>
            Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))
            Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property ADDRESSBLOCK As InArgument(Of String)
            Public Property CITY As InArgument(Of String)
            Public Property STATEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property POSTCODE As InArgument(Of String)
            Public Property COUNTRYID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
            Public Property CART As InArgument(Of String)
            Public Property LOT As InArgument(Of String)
            Public Property DPC As InArgument(Of String)
            ''' <summary>
            ''' STARTDATE and ENDDATE use the MonthDay type rather than Nullable Date, so whatever
            ''' MonthDay value the bound expression yields is handed to the form data with no
            ''' conversion here.
            ''' </summary>
            Public Property STARTDATE As InArgument(Of MonthDay)
            Public Property ENDDATE As InArgument(Of MonthDay)
            Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))
            Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
            Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
            Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
            Public Property VALIDATIONMESSAGE As InArgument(Of String)
            ''' <summary>
            ''' CERTIFICATIONDATA is a Nullable Integer that passes straight through, with no range
            ''' check applied at this point.
            ''' </summary>
            Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
            Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property CAREERLEVELCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            ''' <summary>
            ''' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are separate arguments, and
            ''' nothing here requires one to be bound when the other is or checks that they agree.
            ''' </summary>
            Public Property REPLACERELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
            Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property INFOSOURCECOMMENTS As InArgument(Of String)
            Public Property COMMENTS As InArgument(Of String)
            Public Property JOBSCHEDULECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property JOBDEPARTMENT As InArgument(Of String)
            Public Property JOBDIVISION As InArgument(Of String)
            Public Property JOBRESPONSIBILITY As InArgument(Of String)
            Public Property ISPRIVATERECORD As InArgument(Of System.Nullable(Of Boolean))
            ''' <summary>
            ''' ADDPHONE and the phone arguments after it follow the same rule as the address group,
            ''' so each phone field changes only if its own argument is bound.
            ''' </summary>
            Public Property ADDPHONE As InArgument(Of System.Nullable(Of Boolean))
            Public Property PHONETYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property NUMBER As InArgument(Of String)
            Public Property PHONECOUNTRYID As InArgument(Of System.Nullable(Of Global.System.Guid))
            ''' <summary>
            ''' PHONESTARTTIME and PHONEENDTIME use the HourMinute type and are copied as the
            ''' expression yields them.
            ''' </summary>
            Public Property PHONESTARTTIME As InArgument(Of Eltelix.DorveTec.HourMinute)
            Public Property PHONEENDTIME As InArgument(Of Eltelix.DorveTec.HourMinute)
            Public Property PHONESTARTDATE As InArgument(Of System.Nullable(Of Date))
            Public Property PHONEPRIMARY As InArgument(Of System.Nullable(Of Boolean))
            Public Property DONOTCALL As InArgument(Of System.Nullable(Of Boolean))
            Public Property DONOTCALLREASONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property PHONEISCONFIDENTIAL As InArgument(Of System.Nullable(Of Boolean))
            Public Property PHONEINFOSOURCECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
            ''' <summary>
            ''' The email arguments, like the address and phone groups, are copied one by one with
            ''' no dependency on ADDEMAILADDRESS.
            ''' </summary>
            Public Property ADDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
            Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property EMAILADDRESS As InArgument(Of String)
            Public Property EMAILADDRESSPRIMARY As InArgument(Of System.Nullable(Of Boolean))
            Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))
            Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)
            Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
            ''' <summary>
            ''' PRIMARYSOFTCREDITMATCHFACTOR and RECIPROCALSOFTCREDITMATCHFACTOR are plain Decimal,
            ''' not Nullable, so a bound expression always writes a number. The only way to keep the
            ''' form's existing factor is to leave the argument unbound.
            ''' </summary>
            Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
            Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
            Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
            Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))
            Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

        ''' <summary>
        ''' Receives the running activity's context and the form-data instance to fill, mutates fd
        ''' in place and returns nothing. For each argument it checks the binding and then evaluates
        ''' with Get(context), which needs that context to still be current, so argument values
        ''' cannot be read outside this call. Each property is read before its Expression is
        ''' checked, so every property is expected to hold an InArgument instance, whether bound or
        ''' not.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToOrganizationAddForm2Data)
            ' Inside the With block each leading-dot name refers to a field of fd, and each bare
            ' name on the right refers to this activity's argument. Keeping both names identical
            ' is what pairs them, so renaming one side without the other breaks the mapping.
            With fd
                ' Every line follows this pattern: an argument with no Expression leaves the field
                ' untouched, while a bound one overwrites it even when it evaluates to Nothing.
                ' For example, with ISCONTACT bound to True and CITY unbound, fd.ISCONTACT becomes
                ' True and fd.CITY keeps its prior value.
                If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then .RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
                If RECIPROCALTYPECODEID.Expression IsNot Nothing Then .RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
                If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then .RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
                If ISCONTACT.Expression IsNot Nothing Then .ISCONTACT = ISCONTACT.Get(context)
                If ISPRIMARYCONTACT.Expression IsNot Nothing Then .ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
                If CONTACTTYPECODEID.Expression IsNot Nothing Then .CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
                If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then .RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
                If RELATIONSHIPENDDATE.Expression IsNot Nothing Then .RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
                If POSITION.Expression IsNot Nothing Then .POSITION = POSITION.Get(context)
                If ISPRIMARYBUSINESS.Expression IsNot Nothing Then .ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
                If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then .ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
                ' ADDADDRESS is assigned here like any other field. Its value does not gate the
                ' address assignments that follow, which run whether it is True, False, Nothing or
                ' unbound.
                If ADDADDRESS.Expression IsNot Nothing Then .ADDADDRESS = ADDADDRESS.Get(context)
                If ADDRESSTYPECODEID.Expression IsNot Nothing Then .ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
                If ADDRESSBLOCK.Expression IsNot Nothing Then .ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
                If CITY.Expression IsNot Nothing Then .CITY = CITY.Get(context)
                If STATEID.Expression IsNot Nothing Then .STATEID = STATEID.Get(context)
                If POSTCODE.Expression IsNot Nothing Then .POSTCODE = POSTCODE.Get(context)
                If COUNTRYID.Expression IsNot Nothing Then .COUNTRYID = COUNTRYID.Get(context)
                If DONOTMAIL.Expression IsNot Nothing Then .DONOTMAIL = DONOTMAIL.Get(context)
                If CART.Expression IsNot Nothing Then .CART = CART.Get(context)
                If LOT.Expression IsNot Nothing Then .LOT = LOT.Get(context)
                If DPC.Expression IsNot Nothing Then .DPC = DPC.Get(context)
                If STARTDATE.Expression IsNot Nothing Then .STARTDATE = STARTDATE.Get(context)
                If ENDDATE.Expression IsNot Nothing Then .ENDDATE = ENDDATE.Get(context)
                ' The square brackets only escape the identifier. [PRIMARY] is the same PRIMARY
                ' argument declared above, and .PRIMARY is the form-data field.
                If [PRIMARY].Expression IsNot Nothing Then .PRIMARY = [PRIMARY].Get(context)
                If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then .UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
                If OMITFROMVALIDATION.Expression IsNot Nothing Then .OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
                If COUNTYCODEID.Expression IsNot Nothing Then .COUNTYCODEID = COUNTYCODEID.Get(context)
                If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then .CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
                If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then .STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
                If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then .STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
                If LOCALPRECINCTCODEID.Expression IsNot Nothing Then .LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
                If INFOSOURCECODEID.Expression IsNot Nothing Then .INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
                If REGIONCODEID.Expression IsNot Nothing Then .REGIONCODEID = REGIONCODEID.Get(context)
                If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then .LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
                If VALIDATIONMESSAGE.Expression IsNot Nothing Then .VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
                If CERTIFICATIONDATA.Expression IsNot Nothing Then .CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
                If DONOTMAILREASONCODEID.Expression IsNot Nothing Then .DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
                If JOBCATEGORYCODEID.Expression IsNot Nothing Then .JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
                If CAREERLEVELCODEID.Expression IsNot Nothing Then .CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
                ' This line and the next are evaluated separately. A workflow that binds only one
                ' of them changes only that field.
                If REPLACERELATIONSHIP.Expression IsNot Nothing Then .REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
                If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then .REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
                If INFOSOURCECOMMENTS.Expression IsNot Nothing Then .INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
                If COMMENTS.Expression IsNot Nothing Then .COMMENTS = COMMENTS.Get(context)
                If JOBSCHEDULECODEID.Expression IsNot Nothing Then .JOBSCHEDULECODEID = JOBSCHEDULECODEID.Get(context)
                If JOBDEPARTMENT.Expression IsNot Nothing Then .JOBDEPARTMENT = JOBDEPARTMENT.Get(context)
                If JOBDIVISION.Expression IsNot Nothing Then .JOBDIVISION = JOBDIVISION.Get(context)
                If JOBRESPONSIBILITY.Expression IsNot Nothing Then .JOBRESPONSIBILITY = JOBRESPONSIBILITY.Get(context)
                If ISPRIVATERECORD.Expression IsNot Nothing Then .ISPRIVATERECORD = ISPRIVATERECORD.Get(context)
                ' ADDPHONE, like ADDADDRESS, is copied without gating the phone fields evaluated
                ' after it.
                If ADDPHONE.Expression IsNot Nothing Then .ADDPHONE = ADDPHONE.Get(context)
                If PHONETYPECODEID.Expression IsNot Nothing Then .PHONETYPECODEID = PHONETYPECODEID.Get(context)
                If NUMBER.Expression IsNot Nothing Then .NUMBER = NUMBER.Get(context)
                If PHONECOUNTRYID.Expression IsNot Nothing Then .PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
                ' HourMinute values are assigned as is, with no check here that the start time
                ' precedes the end time.
                If PHONESTARTTIME.Expression IsNot Nothing Then .PHONESTARTTIME = PHONESTARTTIME.Get(context)
                If PHONEENDTIME.Expression IsNot Nothing Then .PHONEENDTIME = PHONEENDTIME.Get(context)
                If PHONESTARTDATE.Expression IsNot Nothing Then .PHONESTARTDATE = PHONESTARTDATE.Get(context)
                If PHONEPRIMARY.Expression IsNot Nothing Then .PHONEPRIMARY = PHONEPRIMARY.Get(context)
                If DONOTCALL.Expression IsNot Nothing Then .DONOTCALL = DONOTCALL.Get(context)
                If DONOTCALLREASONCODEID.Expression IsNot Nothing Then .DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
                If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then .PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
                If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then .PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
                If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then .PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
                ' ADDEMAILADDRESS is copied without gating the email fields evaluated after it.
                If ADDEMAILADDRESS.Expression IsNot Nothing Then .ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
                If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then .EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
                If EMAILADDRESS.Expression IsNot Nothing Then .EMAILADDRESS = EMAILADDRESS.Get(context)
                If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then .EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
                If DONOTEMAIL.Expression IsNot Nothing Then .DONOTEMAIL = DONOTEMAIL.Get(context)
                If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then .EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
                If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then .EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
                If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then .PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
                ' Because this argument is a non-nullable Decimal, a binding that yields its
                ' default writes 0 into the field instead of leaving it alone.
                If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then .PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
                If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then .RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
                If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then .RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
                If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then .PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
                ' This is the last assignment. Lines run top to bottom, one at a time, and each
                ' reads only its own argument and writes only its own field. Reordering them
                ' changes the result only if bound expressions affect one another through side
                ' effects.
                If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then .RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)

            End With
        End Sub
    End Class
End Namespace
