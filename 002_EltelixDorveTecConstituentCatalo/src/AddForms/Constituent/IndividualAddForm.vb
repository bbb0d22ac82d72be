' Defines a workflow activity for the "Individual Add Form" catalog entry, built on the generic
' AddForm base with IndividualAddFormData as its form data type. Each InArgument property mirrors
' the form data field of the same name and type. AssignValuesToFormData copies only the arguments
' that are bound to an expression into a form data object. ExecuteDataFormLoad obtains that object
' type from the web API client's loader. The CatalogSpec properties return fixed strings that
' describe the form.
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent
  ''' <summary>
  ''' The toolbox attribute names an embedded image resource and the label shown for the activity.
  ''' The Designer attribute attaches AddFormDesigner as its editing surface.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualAddForm")>
  <Designer(GetType(AddFormDesigner))>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class IndividualAddForm
    Inherits AddForm(Of IndividualAddFormData)

    ''' <summary>
    ''' Each property pairs with exactly one assignment in AssignValuesToFormData. Adding a field
    ''' means adding both the property and its guarded copy there, or the new argument is silently
    ''' ignored.
    ''' </summary>
    Public Property LASTNAME As InArgument(Of String)
    Public Property FIRSTNAME As InArgument(Of String)
    Public Property MIDDLENAME As InArgument(Of String)
    Public Property MAIDENNAME As InArgument(Of String)
    Public Property NICKNAME As InArgument(Of String)
    ''' <summary>
    ''' Code and ID arguments are nullable Guids, so a bound expression can deliberately set the
    ''' field to Nothing. That differs from leaving the argument unbound, which leaves the field
    ''' untouched.
    ''' </summary>
    Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Unlike the nullable arguments, the enum type nested in IndividualAddFormData has no Nothing
    ''' state. A bound expression must therefore yield one of its members.
    ''' </summary>
    Public Property GENDERCODE As InArgument(Of IndividualAddFormData.GENDERCODEVALUES)
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The picture and its thumbnail are separate arguments. Nothing in this class derives one from
    ''' the other, so each must be bound on its own to be set.
    ''' </summary>
    Public Property PICTURE As InArgument(Of Byte())
    Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
    Public Property WEBADDRESS As InArgument(Of String)
    Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property ADDRESS_CITY As InArgument(Of String)
    Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_POSTCODE As InArgument(Of String)
    Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PHONE_NUMBER As InArgument(Of String)
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
    Public Property JOBTITLE As InArgument(Of String)
    Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
    Public Property DPC As InArgument(Of String)
    Public Property CART As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
    Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))
    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ORIGINCODE As InArgument(Of IndividualAddFormData.ORIGINCODEVALUES)
    ''' <summary>
    ''' Fills fd field by field. An argument is copied only when its Expression is set, and Get
    ''' evaluates it against the current context. For example, if only LASTNAME and FIRSTNAME are
    ''' bound, just those two fields change and every other field keeps whatever fd already held. An
    ''' expression that is bound but evaluates to Nothing still overwrites the field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As IndividualAddFormData)
      If Me.LASTNAME.Expression IsNot Nothing Then
        fd.LASTNAME = Me.LASTNAME.Get(context)
      End If
      If Me.FIRSTNAME.Expression IsNot Nothing Then
        fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
      End If
      If Me.MIDDLENAME.Expression IsNot Nothing Then
        fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
      End If
      If Me.MAIDENNAME.Expression IsNot Nothing Then
        fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
      End If
      If Me.NICKNAME.Expression IsNot Nothing Then
        fd.NICKNAME = Me.NICKNAME.Get(context)
      End If
      If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
        fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
      End If
      If Me.TITLECODEID.Expression IsNot Nothing Then
        fd.TITLECODEID = Me.TITLECODEID.Get(context)
      End If
      If Me.TITLE2CODEID.Expression IsNot Nothing Then
        fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
      End If
      If Me.SUFFIXCODEID.Expression IsNot Nothing Then
        fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
      End If
      If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
        fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
      End If
      If Me.GENDERCODE.Expression IsNot Nothing Then
        fd.GENDERCODE = Me.GENDERCODE.Get(context)
      End If
      If Me.BIRTHDATE.Expression IsNot Nothing Then
        fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
      End If
      If Me.PICTURE.Expression IsNot Nothing Then
        fd.PICTURE = Me.PICTURE.Get(context)
      End If
      If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then
        fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
      End If
      If Me.WEBADDRESS.Expression IsNot Nothing Then
        fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
      End If
      If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
      End If
      If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
        fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
      End If
      If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
        fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
      End If
      If Me.ADDRESS_CITY.Expression IsNot Nothing Then
        fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
      End If
      If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
        fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
      End If
      If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
        fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
      End If
      ' The do-not-mail flag and its reason code are copied independently. No check here requires
      ' a reason when the flag is true.
      If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
        fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
      End If
      If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
      End If
      If Me.PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
        fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
      End If
      If Me.PHONE_NUMBER.Expression IsNot Nothing Then
        fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
      End If
      If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      End If
      If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
        fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
      End If
      If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
        fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
      End If
      If Me.JOBTITLE.Expression IsNot Nothing Then
        fd.JOBTITLE = Me.JOBTITLE.Get(context)
      End If
      If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
        fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
      End If
      If Me.DPC.Expression IsNot Nothing Then
        fd.DPC = Me.DPC.Get(context)
      End If
      If Me.CART.Expression IsNot Nothing Then
        fd.CART = Me.CART.Get(context)
      End If
      If Me.LOT.Expression IsNot Nothing Then
        fd.LOT = Me.LOT.Get(context)
      End If
      If Me.COUNTYCODEID.Expression IsNot Nothing Then
        fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
      End If
      If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
        fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
      End If
      If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
        fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
      End If
      If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
        fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
      End If
      If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
        fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
      End If
      If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
        fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
      End If
      If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
        fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
      End If
      ' The assignments do not read each other's results, so their order carries no meaning.
      ' ORIGINCODE, like GENDERCODE, is copied as an enum value with no range check.
      If Me.ORIGINCODE.Expression IsNot Nothing Then
        fd.ORIGINCODE = Me.ORIGINCODE.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Ignores both context and contextRecordId and passes only the provider to the client loader.
    ''' The Global-qualified path is required because the client class is also named
    ''' IndividualAddForm. An unqualified name would resolve to this activity, which has no
    ''' LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As IndividualAddFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualAddForm.LoadData(provider)
    End Function

    ''' <summary>
    ''' The CatalogSpec properties return literals that are identical for every instance,
    ''' independent of any argument values.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add individuals, including biographical and contact information."
      End Get
    End Property

    ''' <summary>
    ''' The record type is "Constituent", the kind of record this form adds.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property

    ''' <summary>
    ''' Returns an empty string. ExecuteDataFormLoad likewise never uses the contextRecordId it
    ''' receives.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class
End Namespace
