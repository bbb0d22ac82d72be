' Defines a workflow activity that adds an individual-to-organization relationship record through
' a catalog add form. The base AddForm type receives the form data object from
' ExecuteDataFormLoad, which fetches it through the web API client with the context record id.
' AssignValuesToFormData then copies the activity's bound input arguments onto that object. The
' four CatalogSpec properties give fixed strings that identify the form, its record type and its
' context record type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
  ''' <summary>
  ''' The toolbox attribute names an embedded image resource by its full manifest name, so renaming
  ''' or moving that resource breaks the toolbox icon without any compile error.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationAddForm2")>
  <Designer(GetType(AddFormDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RelationshipIndividualToOrganizationAddForm2
  Inherits AddForm(Of RelationshipIndividualToOrganizationAddForm2Data)
    
    ''' <summary>
    ''' Each property below is a workflow input argument that matches one field of the form data by
    ''' name. Leaving one unbound in the designer means the matching field keeps the value it had
    ''' after loading.
    ''' </summary>
    Public Property [RECIPROCALCONSTITUENTID] As InArgument(Of Guid?)
    
    Public Property [RECIPROCALTYPECODEID] As InArgument(Of Guid?)
    
    Public Property [RELATIONSHIPTYPECODEID] As InArgument(Of Guid?)
    
    ''' <summary>
    ''' The Boolean and Guid arguments are nullable. A bound expression that yields Nothing sends
    ''' Nothing to the form field, unlike an unbound argument, which is skipped.
    ''' </summary>
    Public Property [ISCONTACT] As InArgument(Of Boolean?)
    
    Public Property [ISPRIMARYCONTACT] As InArgument(Of Boolean?)
    
    Public Property [CONTACTTYPECODEID] As InArgument(Of Guid?)
    
    Public Property [RELATIONSHIPSTARTDATE] As InArgument(Of Date?)
    
    Public Property [RELATIONSHIPENDDATE] As InArgument(Of Date?)
    
    Public Property [POSITION] As InArgument(Of String)
    
    Public Property [ISPRIMARYBUSINESS] As InArgument(Of Boolean?)
    
    Public Property [ISMATCHINGGIFTRELATIONSHIP] As InArgument(Of Boolean?)
    
    ''' <summary>
    ''' This flag heads the address-related arguments that follow. Their values are copied whether
    ''' or not the flag is set, because the assignment step looks only at whether each argument is
    ''' bound.
    ''' </summary>
    Public Property [ADDADDRESS] As InArgument(Of Boolean?)
    
    Public Property [ADDRESSTYPECODEID] As InArgument(Of Guid?)
    
    Public Property [ADDRESSBLOCK] As InArgument(Of String)
    
    Public Property [CITY] As InArgument(Of String)
    
    Public Property [STATEID] As InArgument(Of Guid?)
    
    Public Property [POSTCODE] As InArgument(Of String)
    
    Public Property [COUNTRYID] As InArgument(Of Guid?)
    
    Public Property [DONOTMAIL] As InArgument(Of Boolean?)
    
    Public Property [CART] As InArgument(Of String)
    
    Public Property [LOT] As InArgument(Of String)
    
    Public Property [DPC] As InArgument(Of String)
    
    ''' <summary>
    ''' STARTDATE and ENDDATE use the MonthDay type instead of Date?, so they carry a month and day
    ''' without a year. They are separate from RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE above.
    ''' </summary>
    Public Property [STARTDATE] As InArgument(Of MonthDay)
    
    Public Property [ENDDATE] As InArgument(Of MonthDay)
    
    Public Property [PRIMARY] As InArgument(Of Boolean?)
    
    Public Property [UPDATEMATCHINGSPOUSEADDRESSES] As InArgument(Of Boolean?)
    
    Public Property [OMITFROMVALIDATION] As InArgument(Of Boolean?)
    
    Public Property [COUNTYCODEID] As InArgument(Of Guid?)
    
    Public Property [CONGRESSIONALDISTRICTCODEID] As InArgument(Of Guid?)
    
    Public Property [STATEHOUSEDISTRICTCODEID] As InArgument(Of Guid?)
    
    Public Property [STATESENATEDISTRICTCODEID] As InArgument(Of Guid?)
    
    Public Property [LOCALPRECINCTCODEID] As InArgument(Of Guid?)
    
    Public Property [INFOSOURCECODEID] As InArgument(Of Guid?)
    
    Public Property [REGIONCODEID] As InArgument(Of Guid?)
    
    Public Property [LASTVALIDATIONATTEMPTDATE] As InArgument(Of Date?)
    
    Public Property [VALIDATIONMESSAGE] As InArgument(Of String)
    
    Public Property [CERTIFICATIONDATA] As InArgument(Of Integer?)
    
    Public Property [DONOTMAILREASONCODEID] As InArgument(Of Guid?)
    
    Public Property [JOBCATEGORYCODEID] As InArgument(Of Guid?)
    
    Public Property [CAREERLEVELCODEID] As InArgument(Of Guid?)
    
    Public Property [REPLACERELATIONSHIP] As InArgument(Of Boolean?)
    
    Public Property [REPLACEMENTRELATIONSHIPID] As InArgument(Of Guid?)
    
    Public Property [INFOSOURCECOMMENTS] As InArgument(Of String)
    
    Public Property [COMMENTS] As InArgument(Of String)
    
    Public Property [JOBSCHEDULECODEID] As InArgument(Of Guid?)
    
    Public Property [JOBDEPARTMENT] As InArgument(Of String)
    
    Public Property [JOBDIVISION] As InArgument(Of String)
    
    Public Property [JOBRESPONSIBILITY] As InArgument(Of String)
    
    Public Property [ISPRIVATERECORD] As InArgument(Of Boolean?)
    
    ''' <summary>
    ''' This flag starts the phone arguments, which run through PHONEINFOSOURCECOMMENTS. As with the
    ''' address block, the flag does not gate their copying here.
    ''' </summary>
    Public Property [ADDPHONE] As InArgument(Of Boolean?)
    
    Public Property [PHONETYPECODEID] As InArgument(Of Guid?)
    
    Public Property [NUMBER] As InArgument(Of String)
    
    Public Property [PHONECOUNTRYID] As InArgument(Of Guid?)
    
    ''' <summary>
    ''' The phone start and end times use the HourMinute type and have no nullable wrapper, so a
    ''' bound expression assigns whatever HourMinute value it produces.
    ''' </summary>
    Public Property [PHONESTARTTIME] As InArgument(Of HourMinute)
    
    Public Property [PHONEENDTIME] As InArgument(Of HourMinute)
    
    Public Property [PHONESTARTDATE] As InArgument(Of Date?)
    
    Public Property [PHONEPRIMARY] As InArgument(Of Boolean?)
    
    Public Property [DONOTCALL] As InArgument(Of Boolean?)
    
    Public Property [DONOTCALLREASONCODEID] As InArgument(Of Guid?)
    
    Public Property [PHONEISCONFIDENTIAL] As InArgument(Of Boolean?)
    
    Public Property [PHONEINFOSOURCECODEID] As InArgument(Of Guid?)
    
    Public Property [PHONEINFOSOURCECOMMENTS] As InArgument(Of String)
    
    ''' <summary>
    ''' This flag starts the email arguments, which run through EMAILADDRESSINFOSOURCECOMMENTS. They
    ''' are copied independently of it.
    ''' </summary>
    Public Property [ADDEMAILADDRESS] As InArgument(Of Boolean?)
    
    Public Property [EMAILADDRESSTYPECODEID] As InArgument(Of Guid?)
    
    Public Property [EMAILADDRESS] As InArgument(Of String)
    
    Public Property [EMAILADDRESSPRIMARY] As InArgument(Of Boolean?)
    
    Public Property [DONOTEMAIL] As InArgument(Of Boolean?)
    
    Public Property [EMAILADDRESSINFOSOURCECODEID] As InArgument(Of Guid?)
    
    Public Property [EMAILADDRESSINFOSOURCECOMMENTS] As InArgument(Of String)
    
    ''' <summary>
    ''' The soft-credit arguments come in primary and reciprocal pairs: an existence flag and a
    ''' match factor for each side.
    ''' </summary>
    Public Property [PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of Boolean?)
    
    ''' <summary>
    ''' The match factors are plain Decimal, not Decimal?, so when bound they can never pass Nothing
    ''' to the form field. An expression that evaluates to the default gives 0.
    ''' </summary>
    Public Property [PRIMARYSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)
    
    Public Property [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of Boolean?)
    
    Public Property [RECIPROCALSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)
    
    Public Property [PRIMARYRECOGNITIONTYPECODEID] As InArgument(Of Guid?)
    
    Public Property [RECIPROCALRECOGNITIONTYPECODEID] As InArgument(Of Guid?)
    
    ''' <summary>
    ''' Moves each input argument into the form data, but only for arguments that have an expression
    ''' attached. Fields whose argument is unbound are left untouched, so they keep what the object
    ''' held on entry. For example, if only CITY and POSTCODE are bound, just fd.CITY and
    ''' fd.POSTCODE change and every other field keeps its loaded value. The checks are independent,
    ''' so their order does not matter, and every field is visited once.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToOrganizationAddForm2Data)

      ' Testing Expression rather than the evaluated value tells "not bound" apart from "bound to
      ' an expression that returns Nothing". The first case skips the field; the second writes
      ' Nothing over it. Reading Expression needs the property to hold an InArgument object, so a
      ' property left as Nothing throws here instead of being skipped.
      If((RECIPROCALCONSTITUENTID.Expression IsNot Nothing)) Then
        ' Get evaluates the argument in the current activity context. The value is valid only for
        ' this execution and is stored in the form data as a plain value.
        fd.[RECIPROCALCONSTITUENTID] = RECIPROCALCONSTITUENTID.Get(context)
      End If

      If((RECIPROCALTYPECODEID.Expression IsNot Nothing)) Then
        fd.[RECIPROCALTYPECODEID] = RECIPROCALTYPECODEID.Get(context)
      End If

      If((RELATIONSHIPTYPECODEID.Expression IsNot Nothing)) Then
        fd.[RELATIONSHIPTYPECODEID] = RELATIONSHIPTYPECODEID.Get(context)
      End If

      If((ISCONTACT.Expression IsNot Nothing)) Then
        fd.[ISCONTACT] = ISCONTACT.Get(context)
      End If

      If((ISPRIMARYCONTACT.Expression IsNot Nothing)) Then
        fd.[ISPRIMARYCONTACT] = ISPRIMARYCONTACT.Get(context)
      End If

      If((CONTACTTYPECODEID.Expression IsNot Nothing)) Then
        fd.[CONTACTTYPECODEID] = CONTACTTYPECODEID.Get(context)
      End If

      If((RELATIONSHIPSTARTDATE.Expression IsNot Nothing)) Then
        fd.[RELATIONSHIPSTARTDATE] = RELATIONSHIPSTARTDATE.Get(context)
      End If

      If((RELATIONSHIPENDDATE.Expression IsNot Nothing)) Then
        fd.[RELATIONSHIPENDDATE] = RELATIONSHIPENDDATE.Get(context)
      End If

      If((POSITION.Expression IsNot Nothing)) Then
        fd.[POSITION] = POSITION.Get(context)
      End If

      If((ISPRIMARYBUSINESS.Expression IsNot Nothing)) Then
        fd.[ISPRIMARYBUSINESS] = ISPRIMARYBUSINESS.Get(context)
      End If

      If((ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing)) Then
        fd.[ISMATCHINGGIFTRELATIONSHIP] = ISMATCHINGGIFTRELATIONSHIP.Get(context)
      End If

      ' The address flag is copied like any other field. Nothing in this method checks it against
      ' the address fields that follow.
      If((ADDADDRESS.Expression IsNot Nothing)) Then
        fd.[ADDADDRESS] = ADDADDRESS.Get(context)
      End If

      If((ADDRESSTYPECODEID.Expression IsNot Nothing)) Then
        fd.[ADDRESSTYPECODEID] = ADDRESSTYPECODEID.Get(context)
      End If

      If((ADDRESSBLOCK.Expression IsNot Nothing)) Then
        fd.[ADDRESSBLOCK] = ADDRESSBLOCK.Get(context)
      End If

      If((CITY.Expression IsNot Nothing)) Then
        fd.[CITY] = CITY.Get(context)
      End If

      If((STATEID.Expression IsNot Nothing)) Then
        fd.[STATEID] = STATEID.Get(context)
      End If

      If((POSTCODE.Expression IsNot Nothing)) Then
        fd.[POSTCODE] = POSTCODE.Get(context)
      End If

      If((COUNTRYID.Expression IsNot Nothing)) Then
        fd.[COUNTRYID] = COUNTRYID.Get(context)
      End If

      If((DONOTMAIL.Expression IsNot Nothing)) Then
        fd.[DONOTMAIL] = DONOTMAIL.Get(context)
      End If

      If((CART.Expression IsNot Nothing)) Then
        fd.[CART] = CART.Get(context)
      End If

      If((LOT.Expression IsNot Nothing)) Then
        fd.[LOT] = LOT.Get(context)
      End If

      If((DPC.Expression IsNot Nothing)) Then
        fd.[DPC] = DPC.Get(context)
      End If

      ' MonthDay arguments follow the same bound-or-skip rule. Their values are written to the
      ' form data as they are, with no conversion to a full date.
      If((STARTDATE.Expression IsNot Nothing)) Then
        fd.[STARTDATE] = STARTDATE.Get(context)
      End If

      If((ENDDATE.Expression IsNot Nothing)) Then
        fd.[ENDDATE] = ENDDATE.Get(context)
      End If

      ' The brackets on PRIMARY are used both on the property and on the form-data member, so the
      ' name is read as a plain identifier.
      If(([PRIMARY].Expression IsNot Nothing)) Then
        fd.[PRIMARY] = [PRIMARY].Get(context)
      End If

      If((UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing)) Then
        fd.[UPDATEMATCHINGSPOUSEADDRESSES] = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
      End If

      If((OMITFROMVALIDATION.Expression IsNot Nothing)) Then
        fd.[OMITFROMVALIDATION] = OMITFROMVALIDATION.Get(context)
      End If

      If((COUNTYCODEID.Expression IsNot Nothing)) Then
        fd.[COUNTYCODEID] = COUNTYCODEID.Get(context)
      End If

      If((CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing)) Then
        fd.[CONGRESSIONALDISTRICTCODEID] = CONGRESSIONALDISTRICTCODEID.Get(context)
      End If

      If((STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing)) Then
        fd.[STATEHOUSEDISTRICTCODEID] = STATEHOUSEDISTRICTCODEID.Get(context)
      End If

      If((STATESENATEDISTRICTCODEID.Expression IsNot Nothing)) Then
        fd.[STATESENATEDISTRICTCODEID] = STATESENATEDISTRICTCODEID.Get(context)
      End If

      If((LOCALPRECINCTCODEID.Expression IsNot Nothing)) Then
        fd.[LOCALPRECINCTCODEID] = LOCALPRECINCTCODEID.Get(context)
      End If

      If((INFOSOURCECODEID.Expression IsNot Nothing)) Then
        fd.[INFOSOURCECODEID] = INFOSOURCECODEID.Get(context)
      End If

      If((REGIONCODEID.Expression IsNot Nothing)) Then
        fd.[REGIONCODEID] = REGIONCODEID.Get(context)
      End If

      ' The validation date, message and certification value are copied like user input. If bound,
      ' they replace whatever the load returned for those fields.
      If((LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing)) Then
        fd.[LASTVALIDATIONATTEMPTDATE] = LASTVALIDATIONATTEMPTDATE.Get(context)
      End If

      If((VALIDATIONMESSAGE.Expression IsNot Nothing)) Then
        fd.[VALIDATIONMESSAGE] = VALIDATIONMESSAGE.Get(context)
      End If

      If((CERTIFICATIONDATA.Expression IsNot Nothing)) Then
        fd.[CERTIFICATIONDATA] = CERTIFICATIONDATA.Get(context)
      End If

      If((DONOTMAILREASONCODEID.Expression IsNot Nothing)) Then
        fd.[DONOTMAILREASONCODEID] = DONOTMAILREASONCODEID.Get(context)
      End If

      If((JOBCATEGORYCODEID.Expression IsNot Nothing)) Then
        fd.[JOBCATEGORYCODEID] = JOBCATEGORYCODEID.Get(context)
      End If

      If((CAREERLEVELCODEID.Expression IsNot Nothing)) Then
        fd.[CAREERLEVELCODEID] = CAREERLEVELCODEID.Get(context)
      End If

      ' The replacement flag and REPLACEMENTRELATIONSHIPID are assigned separately, so binding one
      ' without the other leaves the second at its loaded value.
      If((REPLACERELATIONSHIP.Expression IsNot Nothing)) Then
        fd.[REPLACERELATIONSHIP] = REPLACERELATIONSHIP.Get(context)
      End If

      If((REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing)) Then
        fd.[REPLACEMENTRELATIONSHIPID] = REPLACEMENTRELATIONSHIPID.Get(context)
      End If

      If((INFOSOURCECOMMENTS.Expression IsNot Nothing)) Then
        fd.[INFOSOURCECOMMENTS] = INFOSOURCECOMMENTS.Get(context)
      End If

      If((COMMENTS.Expression IsNot Nothing)) Then
        fd.[COMMENTS] = COMMENTS.Get(context)
      End If

      If((JOBSCHEDULECODEID.Expression IsNot Nothing)) Then
        fd.[JOBSCHEDULECODEID] = JOBSCHEDULECODEID.Get(context)
      End If

      If((JOBDEPARTMENT.Expression IsNot Nothing)) Then
        fd.[JOBDEPARTMENT] = JOBDEPARTMENT.Get(context)
      End If

      If((JOBDIVISION.Expression IsNot Nothing)) Then
        fd.[JOBDIVISION] = JOBDIVISION.Get(context)
      End If

      If((JOBRESPONSIBILITY.Expression IsNot Nothing)) Then
        fd.[JOBRESPONSIBILITY] = JOBRESPONSIBILITY.Get(context)
      End If

      If((ISPRIVATERECORD.Expression IsNot Nothing)) Then
        fd.[ISPRIVATERECORD] = ISPRIVATERECORD.Get(context)
      End If

      ' The phone flag is copied like any other field and does not decide whether the phone fields
      ' below are assigned.
      If((ADDPHONE.Expression IsNot Nothing)) Then
        fd.[ADDPHONE] = ADDPHONE.Get(context)
      End If

      If((PHONETYPECODEID.Expression IsNot Nothing)) Then
        fd.[PHONETYPECODEID] = PHONETYPECODEID.Get(context)
      End If

      If((NUMBER.Expression IsNot Nothing)) Then
        fd.[NUMBER] = NUMBER.Get(context)
      End If

      If((PHONECOUNTRYID.Expression IsNot Nothing)) Then
        fd.[PHONECOUNTRYID] = PHONECOUNTRYID.Get(context)
      End If

      If((PHONESTARTTIME.Expression IsNot Nothing)) Then
        fd.[PHONESTARTTIME] = PHONESTARTTIME.Get(context)
      End If

      If((PHONEENDTIME.Expression IsNot Nothing)) Then
        fd.[PHONEENDTIME] = PHONEENDTIME.Get(context)
      End If

      If((PHONESTARTDATE.Expression IsNot Nothing)) Then
        fd.[PHONESTARTDATE] = PHONESTARTDATE.Get(context)
      End If

      If((PHONEPRIMARY.Expression IsNot Nothing)) Then
        fd.[PHONEPRIMARY] = PHONEPRIMARY.Get(context)
      End If

      If((DONOTCALL.Expression IsNot Nothing)) Then
        fd.[DONOTCALL] = DONOTCALL.Get(context)
      End If

      If((DONOTCALLREASONCODEID.Expression IsNot Nothing)) Then
        fd.[DONOTCALLREASONCODEID] = DONOTCALLREASONCODEID.Get(context)
      End If

      If((PHONEISCONFIDENTIAL.Expression IsNot Nothing)) Then
        fd.[PHONEISCONFIDENTIAL] = PHONEISCONFIDENTIAL.Get(context)
      End If

      If((PHONEINFOSOURCECODEID.Expression IsNot Nothing)) Then
        fd.[PHONEINFOSOURCECODEID] = PHONEINFOSOURCECODEID.Get(context)
      End If

      If((PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing)) Then
        fd.[PHONEINFOSOURCECOMMENTS] = PHONEINFOSOURCECOMMENTS.Get(context)
      End If

      If((ADDEMAILADDRESS.Expression IsNot Nothing)) Then
        fd.[ADDEMAILADDRESS] = ADDEMAILADDRESS.Get(context)
      End If

      If((EMAILADDRESSTYPECODEID.Expression IsNot Nothing)) Then
        fd.[EMAILADDRESSTYPECODEID] = EMAILADDRESSTYPECODEID.Get(context)
      End If

      If((EMAILADDRESS.Expression IsNot Nothing)) Then
        fd.[EMAILADDRESS] = EMAILADDRESS.Get(context)
      End If

      If((EMAILADDRESSPRIMARY.Expression IsNot Nothing)) Then
        fd.[EMAILADDRESSPRIMARY] = EMAILADDRESSPRIMARY.Get(context)
      End If

      If((DONOTEMAIL.Expression IsNot Nothing)) Then
        fd.[DONOTEMAIL] = DONOTEMAIL.Get(context)
      End If

      If((EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing)) Then
        fd.[EMAILADDRESSINFOSOURCECODEID] = EMAILADDRESSINFOSOURCECODEID.Get(context)
      End If

      If((EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing)) Then
        fd.[EMAILADDRESSINFOSOURCECOMMENTS] = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
      End If

      If((PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing)) Then
        fd.[PRIMARYSOFTCREDITRELATIONSHIPEXISTS] = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      End If

      ' Because the argument type is non-nullable Decimal, a bound factor always puts a concrete
      ' number into the form data.
      If((PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing)) Then
        fd.[PRIMARYSOFTCREDITMATCHFACTOR] = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      End If

      If((RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing)) Then
        fd.[RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      End If

      If((RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing)) Then
        fd.[RECIPROCALSOFTCREDITMATCHFACTOR] = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      End If

      If((PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing)) Then
        fd.[PRIMARYRECOGNITIONTYPECODEID] = PRIMARYRECOGNITIONTYPECODEID.Get(context)
      End If

      If((RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing)) Then
        ' This is the last assignment. After it the form data holds the loaded values overlaid
        ' with every bound argument.
        fd.[RECIPROCALRECOGNITIONTYPECODEID] = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
      End If
      
    End Sub
      
    ''' <summary>
    ''' Supplies the starting form data for the add operation by loading it from the web service for
    ''' the given context record. Its result is the object whose fields AssignValuesToFormData may
    ''' then overwrite.
    ''' </summary>
    Protected Overloads Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As RelationshipIndividualToOrganizationAddForm2Data
      
      ' The client type is named in full from Global because its simple name is the same as this
      ' activity class. An unqualified name would resolve to the activity itself rather than to
      ' the web API client's LoadData. The provider and contextRecordId are passed through
      ' unchanged, and no checks on them are made here.
      Dim fd As RelationshipIndividualToOrganizationAddForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToOrganizationAddForm2.LoadData(provider, contextRecordId)

      
      ' The loaded object is returned without changes, so any defaults it carries stay in place
      ' until argument assignment.
      Return fd
    End Function
      
    ''' <summary>
    ''' Fixed display name for the catalog form. Every instance of this activity reports the same
    ''' value.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Organization Add Form 2"
      End Get
    End Property
      
    ''' <summary>
    ''' Fixed description text that goes with the name above. Like the other catalog strings it is a
    ''' literal, with no lookup or localisation here.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to add an individual to organization relationship record."
      End Get
    End Property
      
    ''' <summary>
    ''' The record type the form adds, reported as a constant string.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property
      
    ''' <summary>
    ''' The type of the context record for this form, reported as a constant string. The id supplied
    ''' to ExecuteDataFormLoad as contextRecordId goes with this context.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
