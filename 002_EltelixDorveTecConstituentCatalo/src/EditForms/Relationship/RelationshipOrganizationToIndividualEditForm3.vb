' Defines a workflow activity that edits an existing relationship record through a web API client.
' The typed data for the record is loaded by `ExecuteDataFormLoad` through the client class of the
' same name, keyed by `recordId`. `AssignValuesToFormData` then copies each activity argument that
' the workflow author has bound onto that data object, leaving every unbound field as it was. So
' the result is the stored record with only the bound fields changed, provided `fd` already holds
' the loaded values when the copy runs. The argument properties and the data class's fields
' correspond one to one by name, and that name matching is the only link between them.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.XmlTypes
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Runtime.CompilerServices

Namespace EditForms.Relationship

  ''' <summary>
  ''' The designer and toolbox attributes tell the workflow designer how to show and offer this
  ''' activity. `GeneratedCode` marks the class as produced by a generator tool rather than written
  ''' by hand.
  ''' </summary>
  <Designer(GetType(EditFormDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualEditForm3")>
  Public NotInheritable Class RelationshipOrganizationToIndividualEditForm3
    Inherits EditForm(Of RelationshipOrganizationToIndividualEditForm3Data)

    ''' <summary>
    ''' Returns a fixed catalog name for the form spec, the same on every call. It does not depend
    ''' on instance state, so it can be read before any argument is bound.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Individual Edit Form 3"
      End Get
    End Property

    ''' <summary>
    ''' A fixed descriptive text for the catalog entry. Nothing in this class reads it, so changing
    ''' the wording does not affect loading or assignment.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    ''' <summary>
    ''' Names the record type this form edits as a constant string. Like the other two catalog
    ''' properties, its value never varies per instance or per run.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property

    ''' <summary>
    ''' Each `InArgument` below must share its exact name with a field of
    ''' `RelationshipOrganizationToIndividualEditForm3Data`, because `AssignValuesToFormData` pairs
    ''' them by name. Nullable value types let a bound expression deliberately produce Nothing, for
    ''' example to clear a code ID, rather than being forced to supply a value.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of Date))
    Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property POSITION As InArgument(Of String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' This group covers the address on the relation. It mixes an existing address ID, add and edit
    ''' flags, address text fields and lookup code IDs. Each field is copied independently, so
    ''' binding only `CITY` changes only the city.
    ''' </summary>
    Public Property RELATIONADDRESSID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property EDITADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of System.Nullable(Of Guid))
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of System.Nullable(Of Guid))
    Public Property CART As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    ''' <summary>
    ''' `STARTDATE` and `ENDDATE` use the `MonthDay` type from the XmlTypes namespace rather than
    ''' `Date`. Their values are passed through to the form data unchanged.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    ''' The square brackets make VB treat `PRIMARY` purely as an identifier. The same bracketed form
    ''' must be used wherever the member is referenced, as in the assignment below.
    ''' </summary>
    Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
    Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
    Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
    Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    Public Property COMMENTS As InArgument(Of String)
    ''' <summary>
    ''' This group covers the phone on the relation, following the same pattern as the address
    ''' group. It has an existing phone ID, add and edit flags, then the number and its attributes;
    ''' `PHONESTARTTIME` and `PHONEENDTIME` use the `HourMinute` type.
    ''' </summary>
    Public Property RELATIONPHONEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDPHONE As InArgument(Of System.Nullable(Of Boolean))
    Public Property EDITPHONE As InArgument(Of System.Nullable(Of Boolean))
    Public Property PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property NUMBER As InArgument(Of String)
    Public Property PHONECOUNTRYID As InArgument(Of System.Nullable(Of Guid))
    Public Property PHONESTARTTIME As InArgument(Of HourMinute)
    Public Property PHONEENDTIME As InArgument(Of HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of System.Nullable(Of Date))
    Public Property PHONEENDDATE As InArgument(Of System.Nullable(Of Date))
    Public Property PHONEPRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTCALL As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTCALLREASONCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PHONEISCONFIDENTIAL As InArgument(Of System.Nullable(Of Boolean))
    Public Property PHONEINFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
    ''' <summary>
    ''' This group covers the email address on the relation, with an existing ID, add and edit
    ''' flags, then the address value and its type, primary, do-not-email and info source fields.
    ''' </summary>
    Public Property RELATIONEMAILADDRESSID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property EDITEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)
    ''' <summary>
    ''' The two match factors are plain `Decimal` rather than nullable. A bound expression for them
    ''' therefore always writes a concrete number such as 0 or 0.5, never Nothing, while the
    ''' matching exists flags can still be written as Nothing.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' Overlays bound arguments onto `fd` one field at a time, in declaration order. An argument
    ''' whose `Expression` is Nothing was never bound in the workflow, so its field is skipped and
    ''' keeps the value it already had. A bound expression is always evaluated and written, even
    ''' when it yields Nothing. For example, `CITY` unbound leaves `fd.CITY` as loaded, while `CITY`
    ''' bound to an expression yielding Nothing sets `fd.CITY` to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualEditForm3Data)

      ' Checking `Expression` rather than the value distinguishes "not set" from "set to null".
      ' Without this check, every unbound field would overwrite loaded data with Nothing or a
      ' default value.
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
      ' `MonthDay` values are assigned as the argument returns them, with no conversion or
      ' validation here. Any range checking on the month or day is left to the data object or to
      ' the service that receives it.
      If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
      ' Both sides use the bracketed name, matching the property declaration and the data class
      ' member.
      If [PRIMARY].Expression IsNot Nothing Then fd.[PRIMARY] = [PRIMARY].Get(context)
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
      If UPDATECONTACTS.Expression IsNot Nothing Then fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
      If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
      If INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
      If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
      ' The phone block starts here and mirrors the address block. Each flag and value is copied
      ' only when its own argument is bound, so `ADDPHONE` can be written without `NUMBER`;
      ' whether such a combination is accepted is not checked in this method.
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
      ' The email block starts here and is copied under the same bound-only rule. There is no
      ' check across fields, such as requiring `EMAILADDRESS` when `ADDEMAILADDRESS` is set.
      If RELATIONEMAILADDRESSID.Expression IsNot Nothing Then fd.RELATIONEMAILADDRESSID = RELATIONEMAILADDRESSID.Get(context)
      If ADDEMAILADDRESS.Expression IsNot Nothing Then fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
      If EDITEMAILADDRESS.Expression IsNot Nothing Then fd.EDITEMAILADDRESS = EDITEMAILADDRESS.Get(context)
      If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
      If EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
      If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
      If DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
      If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
      If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
      If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      ' The match factor is a non-nullable `Decimal`, so a bound expression always puts a number
      ' into `fd`. Leaving it unbound is the only way to keep the loaded value.
      If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
      ' This is the last field copied. Adding a field to the data class needs a matching
      ' `InArgument` property and a line here; otherwise that field is never set from the workflow
      ' and simply keeps its loaded value.
      If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
    End Sub

    ''' <summary>
    ''' Supplies the form data for the record identified by `recordId`, using the `provider` given
    ''' by the caller. The result is whatever the client's `LoadData` returns; this method adds no
    ''' checks and no handling of its own. An empty or unknown `recordId`, or a failing service
    ''' call, is left entirely to `LoadData`.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipOrganizationToIndividualEditForm3Data
      ' The `Global`-qualified name is needed because the client class has the same simple name as
      ' this activity and lives under a namespace ending in `EditForms.Relationship`. An
      ' unqualified reference would resolve to this activity class instead of the client class.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm3.LoadData(provider, recordId)
    End Function
  End Class
End Namespace
