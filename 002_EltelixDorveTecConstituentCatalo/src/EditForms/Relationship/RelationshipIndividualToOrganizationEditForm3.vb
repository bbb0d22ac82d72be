' Defines a workflow activity that edits an individual-to-organization relationship record through
' the generated web API client form. Each editable field of the form data is exposed as an
' optional input argument. ExecuteDataFormLoad fetches the record's current form data by record id
' through the service provider. AssignValuesToFormData copies into that data only the arguments
' that have an expression bound, so unbound fields keep whatever value the form data already
' holds. The three catalog properties return fixed strings that identify the form: its name,
' description and record type.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec

Namespace EditForms.Relationship

  ''' <summary>
  ''' The attributes tie the activity to the shared EditFormDesigner and give it a toolbox entry
  ''' named after the class, using an embedded icon resource. The class is NotInheritable, so the
  ''' argument set and the copy logic below can only be changed here. The GeneratedCode attribute
  ''' marks it as tool output, and its member list mirrors the fields of
  ''' RelationshipIndividualToOrganizationEditForm3Data.
  ''' </summary>
  <Designer(GetType(EditFormDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationEditForm3")>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditForm3
      Inherits EditForm(Of RelationshipIndividualToOrganizationEditForm3Data)

#Region "Arguments"

      ''' <summary>
      ''' Every argument is an InArgument, and most use a nullable value type or String. A bound
      ''' expression may therefore evaluate to Nothing, and AssignValuesToFormData copies that
      ''' Nothing into the form data like any other value, overwriting the loaded value.
      ''' </summary>
      Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

      Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

      Public Property RELATIONSHIPSTARTDATE As InArgument(Of Date?)

      Public Property RELATIONSHIPENDDATE As InArgument(Of Date?)

      Public Property ISCONTACT As InArgument(Of Boolean?)

      Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)

      Public Property CONTACTTYPECODEID As InArgument(Of Guid?)

      Public Property POSITION As InArgument(Of String)

      Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)

      Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)

      Public Property RELATIONADDRESSID As InArgument(Of Guid?)

      ''' <summary>
      ''' ADDADDRESS, EDITADDRESS and RELATIONADDRESSID are copied independently of each other.
      ''' Nothing in this class checks them against each other, so any combination passes to the
      ''' form data exactly as the workflow supplies it.
      ''' </summary>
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
      ''' STARTDATE and ENDDATE use MonthDay rather than Date?, unlike RELATIONSHIPSTARTDATE and
      ''' PHONESTARTDATE. The value is handed to the form data as is, with no conversion in this
      ''' class.
      ''' </summary>
      Public Property STARTDATE As InArgument(Of MonthDay)

      Public Property ENDDATE As InArgument(Of MonthDay)

      Public Property PRIMARY As InArgument(Of Boolean?)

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

      ''' <summary>
      ''' CERTIFICATIONDATA is an Integer? and is copied without any range check here.
      ''' </summary>
      Public Property CERTIFICATIONDATA As InArgument(Of Integer?)

      Public Property UPDATECONTACTS As InArgument(Of Boolean?)

      Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)

      Public Property INFOSOURCECOMMENTS As InArgument(Of String)

      Public Property COMMENTS As InArgument(Of String)

      Public Property RELATIONPHONEID As InArgument(Of Guid?)

      ''' <summary>
      ''' ADDPHONE, EDITPHONE and RELATIONPHONEID follow the same independent copy rule as the
      ''' address flags, and so do the email flags further down.
      ''' </summary>
      Public Property ADDPHONE As InArgument(Of Boolean?)

      Public Property EDITPHONE As InArgument(Of Boolean?)

      Public Property PHONETYPECODEID As InArgument(Of Guid?)

      Public Property NUMBER As InArgument(Of String)

      Public Property PHONECOUNTRYID As InArgument(Of Guid?)

      ''' <summary>
      ''' PHONESTARTTIME and PHONEENDTIME use HourMinute, which is a separate type from the Date?
      ''' phone start and end dates declared after them.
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

      Public Property RELATIONEMAILADDRESSID As InArgument(Of Guid?)

      Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)

      Public Property EDITEMAILADDRESS As InArgument(Of Boolean?)

      Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)

      Public Property EMAILADDRESS As InArgument(Of String)

      Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)

      Public Property DONOTEMAIL As InArgument(Of Boolean?)

      Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)

      Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

      Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

      ''' <summary>
      ''' PRIMARYSOFTCREDITMATCHFACTOR is Decimal, not Decimal?, so a bound expression always yields
      ''' a number. This field can be set through the argument but never cleared to Nothing.
      ''' RECIPROCALSOFTCREDITMATCHFACTOR below behaves the same way.
      ''' </summary>
      Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

      Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)

      Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

      Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)

      Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)

#End Region

#Region "Methods"

      ''' <summary>
      ''' Writes the workflow's argument values into the form data, one field at a time. Each of the
      ''' 73 arguments is tested by its Expression, not by its value: an argument with no expression
      ''' is skipped and leaves its field untouched, while a bound expression always writes, even
      ''' when it evaluates to Nothing. For example, if a workflow binds only CITY to "Springfield"
      ''' and POSTCODE to Nothing, just those two fields change. CITY becomes "Springfield",
      ''' POSTCODE becomes Nothing, and the other 71 fields keep their existing values. No
      ''' assignment reads another field, so the order of these lines has no effect on the result.
      ''' </summary>
      Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm3Data)
      ' The pattern that starts here covers every argument. When you add an argument above, it
      ' needs its own line here, or its value is silently ignored.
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
      ' UPDATEMATCHINGSPOUSEADDRESSES and the other flags are passed through as given. Any effect
      ' they have happens after the form data leaves this method, not here.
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
      If UPDATECONTACTS.Expression IsNot Nothing Then fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
      If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
      If INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
      If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
      If RELATIONPHONEID.Expression IsNot Nothing Then fd.RELATIONPHONEID = RELATIONPHONEID.Get(context)
      If ADDPHONE.Expression IsNot Nothing Then fd.ADDPHONE = ADDPHONE.Get(context)
      If EDITPHONE.Expression IsNot Nothing Then fd.EDITPHONE = EDITPHONE.Get(context)
      If PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
      If NUMBER.Expression IsNot Nothing Then fd.NUMBER = NUMBER.Get(context)
      If PHONECOUNTRYID.Expression IsNot Nothing Then fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
      If PHONESTARTTIME.Expression IsNot Nothing Then fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
      If PHONEENDTIME.Expression IsNot Nothing Then fd.PHONEENDTIME = PHONEENDTIME.Get(context)
      If PHONESTARTDATE.Expression IsNot Nothing Then fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
      If PHONEENDDATE.Expression IsNot Nothing Then fd.PHONEENDDATE = PHONEENDDATE.Get(context)
      If PHONEPRIMARY.Expression IsNot Nothing Then fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
      If DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = DONOTCALL.Get(context)
      If DONOTCALLREASONCODEID.Expression IsNot Nothing Then fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
      If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
      If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
      If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
      If RELATIONEMAILADDRESSID.Expression IsNot Nothing Then fd.RELATIONEMAILADDRESSID = RELATIONEMAILADDRESSID.Get(context)
      If ADDEMAILADDRESS.Expression IsNot Nothing Then fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
      If EDITEMAILADDRESS.Expression IsNot Nothing Then fd.EDITEMAILADDRESS = EDITEMAILADDRESS.Get(context)
      If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
      If EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
      If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
      If DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
      If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
      If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
      ' The soft credit and recognition fields come last and are copied with the same Expression
      ' test as everything above. The Decimal match factors are the two cases where the copied
      ' value can never be Nothing.
      If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
      If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
      End Sub

      ''' <summary>
      ''' Gets the starting form data by delegating to the client's shared LoadData with the service
      ''' provider and the record id. The workflow context is not used here. The method adds no
      ''' handling of its own for an empty or unknown recordId, so any failure or result comes from
      ''' LoadData unchanged.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm3Data
      Return WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm3.LoadData(provider, recordId)
      End Function

#End Region

#Region "CatalogSpecName"

      ''' <summary>
      ''' A fixed catalog name for this activity, independent of any record or argument values.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName As String
          Get
              Return "Relationship Individual to Organization Edit Form 3"
          End Get
      End Property

#End Region

#Region "CatalogSpecDescription"

      ''' <summary>
      ''' A fixed description string. It is returned as is and not localized or composed here.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecDescription As String
          Get
              Return "This form is used for editing an individual to organization relationship record."
          End Get
      End Property

#End Region

#Region "CatalogSpecRecordType"

      ''' <summary>
      ''' Reports "Relationship" as the record type. This matches the Relationship namespace that
      ''' both this activity and its form data type live in.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecRecordType As String
          Get
              Return "Relationship"
          End Get
      End Property

#End Region

  End Class

End Namespace
