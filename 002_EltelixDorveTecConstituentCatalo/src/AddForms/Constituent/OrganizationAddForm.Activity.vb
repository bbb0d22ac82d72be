Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent
    ''' <summary>
    ''' Workflow activity that sets the organization add form fields from bound arguments. Each
    ''' argument below maps to the form data field of the same name.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationAddForm")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class OrganizationAddForm
        Inherits AddForm(Of OrganizationAddFormData)

        ''' <summary>
        ''' Leaving an argument unbound keeps the form data's current value for that field. Binding
        ''' it to an expression that yields Nothing overwrites the field with Nothing.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        ''' <summary>
        ''' Like NAME, each argument below is copied to the fd field of the same name by its own
        ''' line in AssignValuesToFormData, which stores the value Get returns in the current
        ''' context.
        ''' </summary>
        Public Property WEBADDRESS As InArgument(Of String)
        ''' <summary>
        ''' PICTURE and PICTURETHUMBNAIL are separate byte array arguments copied on separate lines,
        ''' so binding one leaves the other field as fd already held it.
        ''' </summary>
        Public Property PICTURE As InArgument(Of Byte())
        Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
        ''' <summary>
        ''' The value types here are nullable (Guid?, Integer?, Boolean?, Date?), which lets a bound
        ''' expression yield Nothing; with plain Guid or Integer that case could not be expressed.
        ''' </summary>
        Public Property INDUSTRYCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' NUMEMPLOYEES and NUMSUBSIDIARIES are read separately: binding NUMEMPLOYEES to an
        ''' expression yielding 250 and leaving NUMSUBSIDIARIES unbound sets fd.NUMEMPLOYEES to 250
        ''' and leaves fd.NUMSUBSIDIARIES unchanged.
        ''' </summary>
        Public Property NUMEMPLOYEES As InArgument(Of Integer?)
        Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
        Public Property PARENTCORPID As InArgument(Of Guid?)
        ''' <summary>
        ''' The ADDRESS_ arguments are not treated as a unit: binding only ADDRESS_CITY updates just
        ''' that field, and the other ADDRESS_ fields keep the values fd held.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property ADDRESS_CITY As InArgument(Of String)
        Public Property ADDRESS_STATEID As InArgument(Of Guid?)
        Public Property ADDRESS_POSTCODE As InArgument(Of String)
        Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
        ''' <summary>
        ''' ADDRESS_DONOTMAIL is Boolean?, so it carries three states into fd: True, False, or
        ''' Nothing when bound to an expression that yields Nothing.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' The PHONE_ and EMAILADDRESS_ pairs are also copied field by field, so a type code can be
        ''' set without its number or address, or the other way round.
        ''' </summary>
        Public Property PHONE_PHONETYPECODEID As InArgument(Of Guid?)
        Public Property PHONE_NUMBER As InArgument(Of String)
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        ''' <summary>
        ''' SKIP_ADDING_SECURITYGROUPS and SKIP_ADDING_SITES are Boolean?; leaving them unbound
        ''' keeps fd's current value rather than setting False.
        ''' </summary>
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
        Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
        Public Property DPC As InArgument(Of String)
        Public Property CART As InArgument(Of String)
        Public Property LOT As InArgument(Of String)
        Public Property COUNTYCODEID As InArgument(Of Guid?)
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
        Public Property VALIDATIONMESSAGE As InArgument(Of String)
        Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
        Public Property ISPRIMARY As InArgument(Of Boolean?)
        Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)
        Public Property INFOSOURCECODEID As InArgument(Of Guid?)

        ''' <summary>
        ''' Copies only arguments that have an expression. An unbound argument's Expression is
        ''' Nothing, so its field in fd is left as it was. Any new argument needs its own line here,
        ''' or it is never sent.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As OrganizationAddFormData)
            ' Each line evaluates only its own argument with Get(context) and writes one field, so
            ' no line depends on another's result; an argument with an Expression is evaluated and
            ' written every run, even when its result equals the field's current value.
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
            If PICTURE.Expression IsNot Nothing Then fd.PICTURE = PICTURE.Get(context)
            If PICTURETHUMBNAIL.Expression IsNot Nothing Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
            If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
            If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
            If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
            If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
            If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
            If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
            If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
            If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
            If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
            If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
            If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
            If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
            If PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
            If PHONE_NUMBER.Expression IsNot Nothing Then fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
            If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
            If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
            ' OMITFROMVALIDATION and the validation fields after it, DPC through
            ' CERTIFICATIONDATA, are plain copies as well; nothing here checks them or derives one
            ' from another.
            If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
            If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
            If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
            If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
            If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
            If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
            If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
            If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
            If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
            If ISPRIMARY.Expression IsNot Nothing Then fd.ISPRIMARY = ISPRIMARY.Get(context)
            If SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
            ' INFOSOURCECODEID is the last field written; after this, fd holds its prior values
            ' overlaid with every bound argument.
            If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
        End Sub

        ''' <summary>
        ''' contextRecordId is not passed on, because this form has no context record; see
        ''' CatalogSpecContextRecordType.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As OrganizationAddFormData
            ' Fully qualified because, inside this class, the bare name OrganizationAddForm means
            ' this activity, not the web API client class of the same name.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationAddForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' CatalogSpecName, CatalogSpecDescription, CatalogSpecRecordType and
        ''' CatalogSpecContextRecordType override AddForm(Of OrganizationAddFormData), and each
        ''' returns a fixed string, the same on every call.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add organizations, including biographical, constituency and contact information."
            End Get
        End Property

        ''' <summary>
        ''' Record type and context record type are set independently: this form's record type is
        ''' Constituent while its context record type is empty.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Empty string: the organization is added on its own, not under an existing record. This
        ''' is unlike the merger form, which uses "Constituent".
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
