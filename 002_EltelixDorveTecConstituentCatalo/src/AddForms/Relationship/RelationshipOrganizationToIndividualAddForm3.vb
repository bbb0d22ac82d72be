Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports System.Activities

Namespace AddForms.Relationship

  ''' <summary>
  ''' Workflow activity for the organization-to-individual relationship add form. Each InArgument
  ''' below is copied to the form data property of the same name in AssignValuesToFormData, so a new
  ''' field needs both a property here and a line there.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.ComponentModel.Designer(GetType(AddFormDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualAddForm3")> _
  Public NotInheritable Class RelationshipOrganizationToIndividualAddForm3
    Inherits AddForm(Of RelationshipOrganizationToIndividualAddForm3Data)

    '''<summary>
    ''''The ID of the constituent to whom the Relationship applies.'
    '''</summary>
    Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''The code to describe the relationship between the Constituent you are adding a relationship for, and the new constituent.'
    '''</summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''The code to describe the relationship between the Constituent you are adding a relationship for, and the new constituent.'
    '''</summary>
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Indicates if the constituent you are adding a relationship for can directly contact the new constituent.'
    '''</summary>
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Indicates if the new constituent is a primary contact for the constituent you are adding a relationship for.'
    '''</summary>
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Describes the kind of contact (address type) on the reciprocal record.'
    '''</summary>
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''The date that the relationship record begins.'
    '''</summary>
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    '''<summary>
    ''''The date that the relationship record ends.'
    '''</summary>
    Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    '''<summary>
    ''''The position associated to this relationship.'
    '''</summary>
    Public Property POSITION As InArgument(Of String)

    '''<summary>
    ''''Indicates if this constituent is the primary business for the individual and that this constituent is the primary or recipient organization and that the individual is the related constituent.'
    '''</summary>
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Indicates if sending a donation from the constituent in this relationship to the gift's recipient organization results in a matching gift.'
    '''</summary>
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Indicates if this form is to add an address.'
    '''</summary>
    Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Describes the use for which the address is associated to the constituent. Examples include Home, Seasonal, Payment, Gift Shipment, Confidential, Other, and Former (all user-defined). By default, the system includes primary, address change, and no mail type codes.'
    '''</summary>
    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Describes the main address text. Depending on your settings, this may include information such as street number, street name, and apartment number, or just PO box information.'
    '''</summary>
    Public Property ADDRESSBLOCK As InArgument(Of String)

    '''<summary>
    ''''The primary city or local post office where the address resides.'
    '''</summary>
    Public Property CITY As InArgument(Of String)

    '''<summary>
    ''''Identifies the state where the address resides. Sage provides the FIPS standard postal codes by default to represent states and territories (an organization can choose to use its own codes).For addresses in the United States, this field is the state code. For APO/FPO addresses, this field is AA, AE or AP. For Canadian addresses, this is the province abbreviation. The length and value is dependent on which country is associated to the address.'
    '''</summary>
    Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''For USA addresses, this is the five- or nine-digit ZIP Code or nine-digit ZIP+4 code; Canada uses six- or nine-digit postal codes. The length and value is dependent on which country is associated to the address.'
    '''</summary>
    Public Property POSTCODE As InArgument(Of String)

    '''<summary>
    ''''Represents the African, Asian, European, North American, or South American territory. This does not refer to political territories. By default, the system includes a long list of country codes, but users can modify the list. For APO/FPO addresses, the name of the post officey appears here.'
    '''</summary>
    Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Indicates that the constituent does not want to receive mail at this address.'
    '''</summary>
    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Carrier route information for U.S postal addresses.'
    '''</summary>
    Public Property CART As InArgument(Of String)

    '''<summary>
    ''''Line of Travel information for USPS addresses.'
    '''</summary>
    Public Property LOT As InArgument(Of String)

    '''<summary>
    ''''Delivery point code for USPS addresses.Very similar to the DPBC but it represents (as a number) the exact stopping point for delivery of mail.'
    '''</summary>
    Public Property DPC As InArgument(Of String)

    '''<summary>
    ''''Represents the month and day on which this address becomes effective.'
    '''</summary>
    Public Property STARTDATE As InArgument(Of MonthDay)

    '''<summary>
    ''''Represents the month and day on which this address expires.'
    '''</summary>
    Public Property ENDDATE As InArgument(Of MonthDay)

    '''<summary>
    ''''ndicates if this is the constituent's primary address.'
    '''</summary>
    Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Indicates if the address changes should be applied to all constituents at the same address, or spouse records.'
    '''</summary>
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Indicates if this address was not validated when entered in the system. For USPS addresses, this is actually a SmartyStreets API flag.'
    '''</summary>
    Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Identifies the county in which the electoral precinct is located.'
    '''</summary>
    Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Identifies the congressional district in which the electoral precinct is located.'
    '''</summary>
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Identifies the state house in which the electoral precinct is located.'
    '''</summary>
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Identifies the state senate in which the electoral precinct is located.'
    '''</summary>
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Identifies a local/nongovernmental district within the electoral precinct.'
    '''</summary>
    Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''To organize selection and acquisition data, source codes identify the vehicles, campaigns, and events through which constituents can be asked to join, donate, or write in to a cause.For example, a constituent's response to a healthcare initiative can be tracked by an event source code for the public rally and a mail campaign code for the direct mailing.'
    '''</summary>
    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Identifies the region in which the address resides.'
    '''</summary>
    Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Represents the last validation attempt date.'
    '''</summary>
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    '''<summary>
    ''''Represents the validation message relate to the last validation attempt.'
    '''</summary>
    Public Property VALIDATIONMESSAGE As InArgument(Of String)

    '''<summary>
    ''''Represents the certification data provided by the validation service.'
    '''</summary>
    Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

    '''<summary>
    ''''Describes the code associated to the do not mail indication.'
    '''</summary>
    Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Represents the key, searchable name for the constituent. Eltelix CRM creates this value, so modifying it through the user interface is not possible. Depending on some system settings, it represents the last name for individuals, and business name for organizations. The full name provides additional information, such as the first name, and middle name initial.'
    '''</summary>
    Public Property KEYNAME As InArgument(Of String)

    ''' <summary>
    ''' Copied like the other arguments. An unbound FIRSTNAME leaves the form data's own value in
    ''' place.
    ''' </summary>
    Public Property FIRSTNAME As InArgument(Of String)

    '''<summary>
    ''''Represents the information to skip adding security groups.'
    '''</summary>
    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''Represents the information to skip adding sites.'
    '''</summary>
    Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Copied only when bound. Unbound, the form data keeps its existing value for this code.
    ''' </summary>
    Public Property JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Copied only when bound. Unbound, the form data keeps its existing value for this code.
    ''' </summary>
    Public Property CAREERLEVELCODEID As InArgument(Of System.Nullable(Of System.Guid))

    '''<summary>
    ''''Indicates whether to replace the relationship.'
    '''</summary>
    Public Property REPLACERELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))

    '''<summary>
    ''''If REPLACERELATIONSHIP is true, the ID of the relationship to replace.'
    '''</summary>
    Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Copies each argument that has an expression bound to it. An unbound argument is skipped, so
    ''' fd keeps whatever value it already held for that field. A bound expression that evaluates to
    ''' Nothing is still copied and overwrites that value with Nothing. Leaving an argument unbound
    ''' therefore differs from binding it to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualAddForm3Data)
      If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
      If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
      If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
      If Me.ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
      If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
      If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
      If Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
      If Me.RELATIONSHIPENDDATE.Expression IsNot Nothing Then fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
      ' A bound string is passed as it evaluates, Nothing or empty included. Nothing here trims or
      ' checks it.
      If Me.POSITION.Expression IsNot Nothing Then fd.POSITION = Me.POSITION.Get(context)
      If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
      If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
      ' ADDADDRESS is copied like any other value. It does not decide whether the address
      ' arguments below are copied; each of those depends only on its own binding.
      If Me.ADDADDRESS.Expression IsNot Nothing Then fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
      If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
      If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
      If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
      If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
      If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
      If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
      If Me.DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
      If Me.CART.Expression IsNot Nothing Then fd.CART = Me.CART.Get(context)
      If Me.LOT.Expression IsNot Nothing Then fd.LOT = Me.LOT.Get(context)
      If Me.DPC.Expression IsNot Nothing Then fd.DPC = Me.DPC.Get(context)
      ' STARTDATE and ENDDATE are MonthDay values for the address. They are separate from
      ' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE, which are full dates for the relationship.
      If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
      If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
      If Me.PRIMARY.Expression IsNot Nothing Then fd.PRIMARY = Me.PRIMARY.Get(context)
      If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
      If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
      If Me.COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
      If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
      If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
      If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
      If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
      If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
      If Me.REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
      ' Validation values are passed through unchanged. This activity does not set them from any
      ' validation it performs itself.
      If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
      If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
      If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
      If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
      If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
      If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
      If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
      If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
      If Me.JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
      If Me.CAREERLEVELCODEID.Expression IsNot Nothing Then fd.CAREERLEVELCODEID = Me.CAREERLEVELCODEID.Get(context)
      ' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are copied independently. Nothing here
      ' checks that an ID is supplied when the flag is True.
      If Me.REPLACERELATIONSHIP.Expression IsNot Nothing Then fd.REPLACERELATIONSHIP = Me.REPLACERELATIONSHIP.Get(context)
      If Me.REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then fd.REPLACEMENTRELATIONSHIPID = Me.REPLACEMENTRELATIONSHIPID.Get(context)
    End Sub

    ''' <summary>
    ''' Loads the form's defaults for the record in context. Per CatalogSpecContextRecordType,
    ''' contextRecordId identifies a constituent and is passed on as the string received.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipOrganizationToIndividualAddForm3Data
      ' The name must stay fully qualified. The web API client class has the same name as this
      ' activity, and inside this class the short name would resolve to the activity itself.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm3.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' Name under which the activity is listed in the catalog.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Organization to Individual Add Form 3"
      End Get
    End Property

    ''' <summary>
    ''' Catalog description shown for the activity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to add an organization to individual relationship record."
      End Get
    End Property

    ''' <summary>
    ''' Record type the form adds; here a relationship record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

    ''' <summary>
    ''' The context record is a constituent, which is why ExecuteDataFormLoad receives a
    ''' constituent's ID.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property

  End Class

End Namespace
