' Workflow activity that builds the data for adding an organization constituent.
' ExecuteDataFormLoad fetches an EducationOrganizationAddFormData object through the web API
' client's LoadData. AssignValuesToFormData then overwrites that object's fields with whatever
' input arguments the workflow author bound. Each InArgument pairs with the field of the same name
' on the data object, and an argument left unbound leaves its field as it already was. The four
' CatalogSpec properties return constant strings that label the form for the catalog.
#Region "Imports"

Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.Constituent

  ''' <summary>
  ''' Class attributes supply the designer toolbox entry, which is an embedded resource image name
  ''' plus the label EducationOrganizationAddForm, and attach AddFormDesigner as the designer used
  ''' to edit the activity in a workflow.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
    "EducationOrganizationAddForm")>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <System.ComponentModel.DesignerAttribute(GetType(AddFormDesigner))>
  Public NotInheritable Class EducationOrganizationAddForm
    Inherits AddForm(Of EducationOrganizationAddFormData)


    ''' <summary>
    ''' Each input argument carries the value for the field of the same name on
    ''' EducationOrganizationAddFormData. The value types are nullable (Guid?, Boolean?, DateTime?,
    ''' Integer?), so a bound expression can yield Nothing, and that Nothing is written to the field
    ''' as it is. Code-table values such as INDUSTRYCODEID are passed as Guid identifiers, and
    ''' images as raw byte arrays.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property PICTURE As InArgument(Of Byte())
    Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
    Public Property INDUSTRYCODEID As InArgument(Of Guid?)
    Public Property WEBADDRESS As InArgument(Of String)
    ''' <summary>
    ''' Arguments prefixed ADDRESS_, PHONE_ and EMAILADDRESS_ map one to one onto the fields with
    ''' the same prefixes, grouping the address, phone and e-mail entries.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property ADDRESS_CITY As InArgument(Of String)
    Public Property ADDRESS_STATEID As InArgument(Of Guid?)
    Public Property ADDRESS_POSTCODE As InArgument(Of String)
    Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
    Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
    Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
    Public Property PHONE_PHONETYPECODEID As InArgument(Of Guid?)
    Public Property PHONE_NUMBER As InArgument(Of String)
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
    Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
    Public Property DPC As InArgument(Of String)
    Public Property CART As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property COUNTYCODEID As InArgument(Of Guid?)
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
    Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)


    ''' <summary>
    ''' Copies argument values into fd, reading each argument only when its Expression is set, that
    ''' is, when something was bound to it. Without that test, Get on an unbound argument returns
    ''' the default of its type and would blank out the field. With the test, unbound arguments keep
    ''' the value fd already holds.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext,
      fd As EducationOrganizationAddFormData)

      ' Example: with NAME bound to "Example College" and PICTURE left unbound, fd.NAME becomes
      ' "Example College" and fd.PICTURE keeps the byte array it held before the call. If NAME
      ' were bound to an expression that yields Nothing, fd.NAME would be set to Nothing instead.
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
      If PICTURE.Expression IsNot Nothing Then
        fd.PICTURE = PICTURE.Get(context)
      End If
      If PICTURETHUMBNAIL.Expression IsNot Nothing Then
        fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
      End If
      If INDUSTRYCODEID.Expression IsNot Nothing Then
        fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
      End If
      If WEBADDRESS.Expression IsNot Nothing Then
        fd.WEBADDRESS = WEBADDRESS.Get(context)
      End If
      If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
      End If
      If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
        fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
      End If
      If ADDRESS_CITY.Expression IsNot Nothing Then
        fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
      End If
      If ADDRESS_STATEID.Expression IsNot Nothing Then
        fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
      End If
      If ADDRESS_POSTCODE.Expression IsNot Nothing Then
        fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
      End If
      If ADDRESS_COUNTRYID.Expression IsNot Nothing Then
        fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
      End If
      If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
        fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
      End If
      If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
      End If
      If PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
        fd.PHONE_PHONETYPECODEID = PHONE_PHONETYPECODEID.Get(context)
      End If
      If PHONE_NUMBER.Expression IsNot Nothing Then
        fd.PHONE_NUMBER = PHONE_NUMBER.Get(context)
      End If
      If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      End If
      If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
        fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
      End If
      If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
        fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
      End If
      If OMITFROMVALIDATION.Expression IsNot Nothing Then
        fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
      End If
      If DPC.Expression IsNot Nothing Then
        fd.DPC = DPC.Get(context)
      End If
      If CART.Expression IsNot Nothing Then
        fd.CART = CART.Get(context)
      End If
      If LOT.Expression IsNot Nothing Then
        fd.LOT = LOT.Get(context)
      End If
      If COUNTYCODEID.Expression IsNot Nothing Then
        fd.COUNTYCODEID = COUNTYCODEID.Get(context)
      End If
      If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
        fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
      End If
      If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
        fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
      End If
      If VALIDATIONMESSAGE.Expression IsNot Nothing Then
        fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
      End If
      If CERTIFICATIONDATA.Expression IsNot Nothing Then
        fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
      End If
      If SKIP_ADDING_SITES.Expression IsNot Nothing Then
        fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
      End If

    End Sub

    ''' <summary>
    ''' Produces the form data by calling the web API client's shared LoadData with the supplied
    ''' service provider, which performs the actual request.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext,
      provider As DorveTecWebServiceProvider, contextRecordId As String) As EducationOrganizationAddFormData
      ' The Global-qualified name is needed because this class is itself named
      ' EducationOrganizationAddForm. An unqualified reference inside it would resolve to this
      ' activity rather than to the web API client type of the same name.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.EducationOrganizationAddForm.LoadData(provider)
    End Function

    ''' <summary>
    ''' The CatalogSpec properties return fixed strings that name the catalog spec, describe it and
    ''' give its record type as Constituent. They are read-only and hold no state.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Education Organization Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add organizations, including biographical and contact information."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property

    ''' <summary>
    ''' Returns an empty string for the context record type, the same value the two
    ''' IndividualAddForm activities return.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
