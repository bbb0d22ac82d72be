' Wraps one catalog add form, which adds a relationship from an individual record to an
' organization, as a Windows Workflow Foundation activity. Workflow authors bind any subset of the
' 62 InArgument properties. The class overrides two hooks of the generic AddForm base.
' ExecuteDataFormLoad gets a form data object from the web API client for the context record.
' AssignValuesToFormData copies only the bound arguments onto a form data object. The base class
' decides when each hook runs and what happens to the data afterwards, and four read-only
' properties give it the catalog metadata.
#Region "Option Strict"
Option Strict On
Option Explicit On

#End Region

#Region "Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Relationship

    ''' <summary>
    ''' The toolbox attribute names an embedded image resource and the display name for the workflow
    ''' designer toolbox. The Designer attribute attaches the shared add form designer, so this
    ''' activity is edited like the other add forms. The class is NotInheritable, so it has no
    ''' subclasses and these overrides are final.
    ''' </summary>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
        "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
        "IndividualRecordToOrganizationRelationshipAddDataForm")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormDesigner))>
    Public NotInheritable Class IndividualRecordToOrganizationRelationshipAddDataForm
        Inherits AddForm(Of IndividualRecordToOrganizationRelationshipAddDataFormData)

        ''' <summary>
        ''' Each property mirrors a field of the same name on the form data type and has that
        ''' field's type. Nullable wrappers let a bound expression hand over Nothing, which is
        ''' different from leaving the argument unbound. These first properties describe the
        ''' relationship itself: the reciprocal constituent, the type codes, the contact flags, the
        ''' dates and the position.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)
        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        Public Property ISCONTACT As InArgument(Of Boolean?)
        Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)
        Public Property CONTACTTYPECODEID As InArgument(Of Guid?)
        Public Property RELATIONSHIPSTARTDATE As InArgument(Of Date?)
        Public Property RELATIONSHIPENDDATE As InArgument(Of Date?)
        Public Property POSITION As InArgument(Of String)
        Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)
        ''' <summary>
        ''' From here to JOBCATEGORYCODEID the properties carry the optional address block: address
        ''' lines, geography, postal sort fields, validation results and do-not-mail settings. No
        ''' check in this class ties them to ADDADDRESS. Each one is copied on its own whenever it
        ''' is bound.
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
        ''' STARTDATE and ENDDATE use MonthDay rather than a Nullable wrapper. When they are
        ''' unbound, the form data keeps whatever value it already held for them.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)
        Public Property ENDDATE As InArgument(Of MonthDay)
        Public Property PRIMARY As InArgument(Of Boolean?)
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
        Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)
        Public Property REPLACERELATIONSHIP As InArgument(Of Boolean?)
        Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of Guid?)
        Public Property INFOSOURCECOMMENTS As InArgument(Of String)
        Public Property COMMENTS As InArgument(Of String)
        ''' <summary>
        ''' ADDPHONE and the properties up to PHONEINFOSOURCECOMMENTS carry the optional phone
        ''' section. ADDEMAILADDRESS and the rest carry the email section.
        ''' </summary>
        Public Property ADDPHONE As InArgument(Of Boolean?)
        Public Property PHONETYPECODEID As InArgument(Of Guid?)
        Public Property NUMBER As InArgument(Of String)
        Public Property PHONECOUNTRYID As InArgument(Of Guid?)
        ''' <summary>
        ''' The phone time window uses HourMinute values instead of Nullable wrappers, the same way
        ''' the address dates use MonthDay.
        ''' </summary>
        Public Property PHONESTARTTIME As InArgument(Of HourMinute)
        Public Property PHONEENDTIME As InArgument(Of HourMinute)
        Public Property PHONESTARTDATE As InArgument(Of Date?)
        Public Property PHONEPRIMARY As InArgument(Of Boolean?)
        Public Property DONOTCALL As InArgument(Of Boolean?)
        Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)
        Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)
        Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)
        Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
        Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)
        Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property EMAILADDRESS As InArgument(Of String)
        Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)
        Public Property DONOTEMAIL As InArgument(Of Boolean?)
        Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)
        Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

        ''' <summary>
        ''' Copies every argument that has a bound expression onto fd and leaves the other fields of
        ''' fd as they were on entry. Each line reads one argument and writes only the field of the
        ''' same name. For example, if CITY is bound to an expression that yields a town name and
        ''' POSTCODE is unbound, fd.CITY takes that name and fd.POSTCODE keeps its prior value. Each
        ''' property must hold an InArgument object, even an empty one, because the code reads
        ''' .Expression on it directly.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As IndividualRecordToOrganizationRelationshipAddDataFormData)
            ' The Expression test is what separates an unbound argument from one bound to an
            ' expression that yields Nothing. An unbound argument skips the assignment. A bound
            ' one always assigns, so a Nothing result clears the field on fd.
            If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
            If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            If Me.ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
            If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
            If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
            If Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
            If Me.RELATIONSHIPENDDATE.Expression IsNot Nothing Then fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
            If Me.POSITION.Expression IsNot Nothing Then fd.POSITION = Me.POSITION.Get(context)
            If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
            ' ADDADDRESS is copied like any other flag. Any address fields bound after it are
            ' assigned whatever its value, and the flag is kept only for the form data to carry.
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
            If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
            If Me.PRIMARY.Expression IsNot Nothing Then fd.PRIMARY = Me.PRIMARY.Get(context)
            If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            ' OMITFROMVALIDATION, LASTVALIDATIONATTEMPTDATE and VALIDATIONMESSAGE pass through
            ' unchanged. This method runs no validation of its own.
            If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
            If Me.COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
            If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
            If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
            If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
            If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
            If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            If Me.REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
            If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
            If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
            If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
            If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
            If Me.JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = Me.JOBCATEGORYCODEID.Get(context)
            ' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are copied separately. Binding one
            ' does not bind or clear the other.
            If Me.REPLACERELATIONSHIP.Expression IsNot Nothing Then fd.REPLACERELATIONSHIP = Me.REPLACERELATIONSHIP.Get(context)
            If Me.REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then fd.REPLACEMENTRELATIONSHIPID = Me.REPLACEMENTRELATIONSHIPID.Get(context)
            If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
            If Me.COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
            ' The phone block follows the address block. A bound ADDPHONE of False still lets any
            ' bound phone fields be written to fd.
            If Me.ADDPHONE.Expression IsNot Nothing Then fd.ADDPHONE = Me.ADDPHONE.Get(context)
            If Me.PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
            If Me.NUMBER.Expression IsNot Nothing Then fd.NUMBER = Me.NUMBER.Get(context)
            If Me.PHONECOUNTRYID.Expression IsNot Nothing Then fd.PHONECOUNTRYID = Me.PHONECOUNTRYID.Get(context)
            If Me.PHONESTARTTIME.Expression IsNot Nothing Then fd.PHONESTARTTIME = Me.PHONESTARTTIME.Get(context)
            If Me.PHONEENDTIME.Expression IsNot Nothing Then fd.PHONEENDTIME = Me.PHONEENDTIME.Get(context)
            If Me.PHONESTARTDATE.Expression IsNot Nothing Then fd.PHONESTARTDATE = Me.PHONESTARTDATE.Get(context)
            If Me.PHONEPRIMARY.Expression IsNot Nothing Then fd.PHONEPRIMARY = Me.PHONEPRIMARY.Get(context)
            If Me.DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = Me.DONOTCALL.Get(context)
            If Me.DONOTCALLREASONCODEID.Expression IsNot Nothing Then fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
            If Me.PHONEISCONFIDENTIAL.Expression IsNot Nothing Then fd.PHONEISCONFIDENTIAL = Me.PHONEISCONFIDENTIAL.Get(context)
            If Me.PHONEINFOSOURCECODEID.Expression IsNot Nothing Then fd.PHONEINFOSOURCECODEID = Me.PHONEINFOSOURCECODEID.Get(context)
            If Me.PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.PHONEINFOSOURCECOMMENTS = Me.PHONEINFOSOURCECOMMENTS.Get(context)
            ' The email block is the last group. As with address and phone, each field is assigned
            ' on its own binding alone.
            If Me.ADDEMAILADDRESS.Expression IsNot Nothing Then fd.ADDEMAILADDRESS = Me.ADDEMAILADDRESS.Get(context)
            If Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
            If Me.EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            If Me.EMAILADDRESSPRIMARY.Expression IsNot Nothing Then fd.EMAILADDRESSPRIMARY = Me.EMAILADDRESSPRIMARY.Get(context)
            If Me.DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            If Me.EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECODEID = Me.EMAILADDRESSINFOSOURCECODEID.Get(context)
            If Me.EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
        End Sub

        ''' <summary>
        ''' Gets the form data the service returns for contextRecordId by calling the shared
        ''' LoadData of the web API client's form class, and returns it without changes. The name is
        ''' fully qualified with Global because that client class has the same name as this activity
        ''' and a namespace path ending in AddForms.Relationship. Without the qualification the name
        ''' would resolve to this activity class instead.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(
            context As CodeActivityContext,
            provider As WebAPI.DorveTecWebServiceProvider,
            contextRecordId As String
        ) As IndividualRecordToOrganizationRelationshipAddDataFormData
            Dim fd As IndividualRecordToOrganizationRelationshipAddDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.IndividualRecordToOrganizationRelationshipAddDataForm.LoadData(provider, contextRecordId)
            Return fd
        End Function

        ''' <summary>
        ''' Gives the catalog specification name that the base class can use to identify this form.
        ''' The value must match the catalog's name exactly, so change it only together with the
        ''' catalog entry.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Record To Organization Relationship Add Data Form"
            End Get
        End Property

        ''' <summary>
        ''' A free-text description of the form for display. No logic depends on its wording.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add a individual/faculty to organization relationship."
            End Get
        End Property

        ''' <summary>
        ''' The record type the form produces. Each successful add yields a Relationship record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' The record type the form is opened against. Together with ExecuteDataFormLoad, this
        ''' suggests that contextRecordId holds the identifier of a constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
