Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

    ''' <summary>
    ''' This form is used for editing an individual to organization relationship record.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(EditFormDesigner)), _
     System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualEditForm2")> _
    Public NotInheritable Class RelationshipOrganizationToIndividualEditForm2
        Inherits EditForm(Of RelationshipOrganizationToIndividualEditForm2Data)

#Region "Arguments"

        ''' <summary>
        ''' This is the codetable ID of the reciprocal relationship type that is created when adding this relationship. It is also used to query for existing reciprocal relationship records to update when editing an existing relationship.  Bind this argument to Nothing if you want the system to copy the reciprocal relationship type setup in CODETABLES.  Bind this argument to a reciprocal relationship type code table ID to use a reciprocal relationship type other than the system copy. [Tag: Code Table,RECPROCALRELATIONSHIPTYPECODE,RECIPROCALTYPECODEID]
        ''' </summary>
        Public Property RECIPROCALTYPECODEID As InArgument(Of System.Guid?)
        ''' <summary>
        ''' This is the codetable ID of the relationship type that is created when adding this relationship. It is also used to query for existing relationship records to update when editing an existing relationship.   [Tag: Code Table,RELATIONSHIPTYPECODE,RELATIONSHIPTYPECODEID]
        ''' </summary>
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Guid?)
        ''' <summary>
        ''' The start date of the relationship.  [Tag: Date/Time]
        ''' </summary>
        Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of Date))
        ''' <summary>
        ''' The end date of this relationship.  [Tag: Date/Time]
        ''' </summary>
        Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of Date))
        ''' <summary>
        ''' This flag indicates whether the individual related to the organization is a contact of the organization.  [Tag: Boolean]
        ''' </summary>
        Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This flag indicates whether the individual related to the organization is a primary contact of the organization.  [Tag: Boolean]
        ''' </summary>
        Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The type of constituents that are shown in the contacts tab dropdown lists.  [Tag: Code Table: CONTACTTYPES,CONTACTTYPECODE]
        ''' </summary>
        Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The position of the relationship.  [Tag: String]
        ''' </summary>
        Public Property POSITION As InArgument(Of String)
        ''' <summary>
        ''' This flag indicates that the relationship is the organization's primary business.   [Tag: Boolean]
        ''' </summary>
        Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' Indicates if relationship should be considered primary matching gift relationship.   [Tag: Boolean]
        ''' </summary>
        Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The unique ID for the recently selected relationship address.  [Tag: ID]
        ''' </summary>
        Public Property RELATIONADDRESSID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' Tells the system whether to add a new address record for the relationship. [Tag: Boolean: ]
        ''' </summary>
        Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' Tells the system whether to edit an existing address record for the relationship. [Tag: Boolean: ]
        ''' </summary>
        Public Property EDITADDRESS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The address type of the related address. e.g. work, home, facility.  This is relevant for other relationships that have addresses as it could relate to another person that is not part of the convergence database.  [Tag: Code Table: ADDRESSTYPES,ADDRESSTYPECODE..Code Table: ADDRESSTYPES,ADDRESSTYPECODE...]
        ''' </summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The address block of this relationship.  This is where the street address of this relationship is recorded. If the constituent address informaiton doesn't fit in the ADDRESSBLOCK it should go in the CITY.  Note that there is no STREET field on the address because this could result in a loss of data if we are not handling the STREET portion parsing properly.   [Tag: String]
        ''' </summary>
        Public Property ADDRESSBLOCK As InArgument(Of System.String)
        ''' <summary>
        ''' The city, state zip line for this relationship.  Or if necessary any information from the ADDRESSBLOCK.  Note that there is no STREET field on the address because this could result in a loss of data if we are not handling the STREET portion parsing properly.   [Tag: String]
        ''' </summary>
        Public Property CITY As InArgument(Of System.String)
        ''' <summary>
        ''' The associated state ID for this relationship's address.  [Tag: Code Table: STATES,STATECODE]
        ''' </summary>
        Public Property STATEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' This is the postal code of the relationship's address.  [Tag: String]
        ''' </summary>
        Public Property POSTCODE As InArgument(Of System.String)
        ''' <summary>
        ''' This is the codetable ID of the country.   [Tag: Code Table: Countries]
        ''' </summary>
        Public Property COUNTRYID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' This is the Carrier Route.  [Tag: String]
        ''' </summary>
        Public Property CART As InArgument(Of System.String)
        ''' <summary>
        ''' This is the Delivery Point Code.  [Tag: String]
        ''' </summary>
        Public Property DPC As InArgument(Of System.String)
        ''' <summary>
        ''' This is the Line of Travel.  [Tag: String]
        ''' </summary>
        Public Property LOT As InArgument(Of System.String)
        ''' <summary>
        ''' The start month and day of the relationship's address.  [Tag: MonthDay]
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' The end month and day of the relationship's address.  [Tag: MonthDay]
        ''' </summary>
        Public Property ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' This indicating if the primary address for this relationship or not.  [Tag: Boolean]
        ''' </summary>
        Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This indicates whether the relationship's address is marked as do not mail.  [Tag: Boolean]
        ''' </summary>
        Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This indicates whether changes to the relationship's address should be applied to the constituent's spouse's matching relationship to this constituent.  [Tag: Boolean]
        ''' </summary>
        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This indicates when the constituent installation option is set (done by customer services only) whether install address be omitted from validation processing.  [Tag: Boolean]
        ''' </summary>
        Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This is the county identifier.  [Tag: Code Table (User-specific): COUNTIES,COUNTYCODE]
        ''' </summary>
        Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' This is the congressional district identifier.  [Tag: Code Table (User-specific): CONGRESSIONALDISTRICTS,CONGRESSIONALDISTRICTCODE]
        ''' </summary>
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' This is the state house district identifier.  [Tag: Code Table (User-specific): STATEHOUSEDISTRICTS,STATEHOUSEDISTRICTCODE]
        ''' </summary>
        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' This is the state senate district identifier.  [Tag: Code Table (User-specific): STATESENATEDISTRICTS,STATESENATEDISTRICTCODE]
        ''' </summary>
        Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' This is the local precinct identifier.  [Tag: Code Table (User-specific): LOCALPRECINCTS,LOCALPRECINCTCODE]
        ''' </summary>
        Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The information source for determinations of this datatype.  [Tag: Code Table: INFOSOURCES,INFOSOURCECODE]
        ''' </summary>
        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The Region associated with Address [Tag: Code Table: REGIONS,REGIONCODEID]
        ''' </summary>
        Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The last date on which the validation service attempted to validate this address. [Tag: DATETIME]
        ''' </summary>
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
        ''' <summary>
        ''' Validation message returned by validation service. [Tag: String]
        ''' </summary>
        Public Property VALIDATIONMESSAGE As InArgument(Of System.String)
        ''' <summary>
        ''' Gets or sets certification data [Tag: Integer]
        ''' </summary>
        Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' Indicates if the updated information should be applied to a matching individual-organization relationship [Tag: Updates the other half of paired individual-organization records with the same changes and adds them to the results record table.,WORKARGUMENTS.UPDATECONTACTS.DESCRIPTION]
        ''' </summary>
        Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))

#End Region


        ''' <summary>
        ''' Populate the arguments to the request object.
        ''' </summary>
        ''' <param name="context">The code activity context.</param>
        ''' <param name="fd">The form data instance.</param>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipOrganizationToIndividualEditForm2Data)
            ' Each line below follows one rule. An argument with no bound expression leaves the
            ' matching field of fd untouched, so the field keeps whatever value fd already
            ' carries. A bound expression always overwrites the field, even when it evaluates to
            ' Nothing, so binding an argument to an expression that yields Nothing clears that
            ' field instead of leaving it alone. For this argument, that cleared value is how a
            ' workflow asks for the system copy of the reciprocal type described in the summary
            ' above. Every argument property is dereferenced through .Expression, so each one must
            ' hold an InArgument instance even when unbound. A property left as Nothing throws
            ' here before any value is read. Each line reads only its own argument and writes only
            ' its own field, so lines can be reordered, added or removed without changing what the
            ' others do.
            If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            ' The start and end dates are copied independently. This method does not compare them,
            ' so a pair in either order reaches fd as given.
            If Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
            If Me.RELATIONSHIPENDDATE.Expression IsNot Nothing Then fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
            If Me.ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
            If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
            If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
            If Me.POSITION.Expression IsNot Nothing Then fd.POSITION = Me.POSITION.Get(context)
            If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
            If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
            ' RELATIONADDRESSID, ADDADDRESS and EDITADDRESS are each gated on their own binding.
            ' Binding one of them leaves the other two at the values fd already holds.
            If Me.RELATIONADDRESSID.Expression IsNot Nothing Then fd.RELATIONADDRESSID = Me.RELATIONADDRESSID.Get(context)
            If Me.ADDADDRESS.Expression IsNot Nothing Then fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
            If Me.EDITADDRESS.Expression IsNot Nothing Then fd.EDITADDRESS = Me.EDITADDRESS.Get(context)
            If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
            If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
            If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
            If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
            If Me.CART.Expression IsNot Nothing Then fd.CART = Me.CART.Get(context)
            If Me.DPC.Expression IsNot Nothing Then fd.DPC = Me.DPC.Get(context)
            If Me.LOT.Expression IsNot Nothing Then fd.LOT = Me.LOT.Get(context)
            ' STARTDATE and ENDDATE are MonthDay values, not full dates. They carry only a month
            ' and a day for the address, unlike RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE
            ' above.
            If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
            If Me.[PRIMARY].Expression IsNot Nothing Then fd.[PRIMARY] = Me.[PRIMARY].Get(context)
            If Me.DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
            If Me.COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
            If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
            If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
            If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
            If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
            If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            If Me.REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
            ' The validation date, message and certification data are copied as supplied. This
            ' method does not call any validation service or derive these values itself.
            If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
            If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
            If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
            If Me.UPDATECONTACTS.Expression IsNot Nothing Then fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
        End Sub

        ''' <summary>
        ''' Execute the data form retrieval .
        ''' </summary>
        ''' <param name="context">The code activity context.</param>
        ''' <param name="provider">The DorveTecWebService instance to use to make this API call.</param>
        ''' <param name="recordId">The record ID for which data is being retrieved.</param>
        ''' <returns>The specialized FormData object.</returns>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, _
                                                         provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As RelationshipOrganizationToIndividualEditForm2Data

            ' The name is fully qualified because the web API client class has the same simple
            ' name as this activity class. Written without the qualifier, the name would resolve
            ' to the enclosing activity class, which does not declare LoadData. recordId is passed
            ' through unchanged as a string. Whatever LoadData returns is handed back to the
            ' caller with no further checks.
            Dim value As RelationshipOrganizationToIndividualEditForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm2.LoadData(provider, recordId)
            Return value

        End Function

        ''' <summary>
        ''' The product name for this activity
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The three catalog spec properties return fixed text. They never depend on the
                ' context, the arguments or the loaded record.
                Return "Relationship Organization to Individual Edit Form 2"
            End Get
        End Property

        ''' <summary>
        ''' The description for this activity
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used for editing an individual to organization relationship record."
            End Get
        End Property

        ''' <summary>
        ''' Identifies the type of record associated with this catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

    End Class
End Namespace
