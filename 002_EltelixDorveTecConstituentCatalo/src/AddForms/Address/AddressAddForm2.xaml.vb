' Wraps the "Address Add Form 2" data form as a workflow activity that adds an address in the
' context of a constituent. ExecuteDataFormLoad fetches an AddressAddForm2Data through the web API
' client. AssignValuesToFormData then overlays onto a given data object only the arguments a
' workflow author actually bound. Every other field keeps whatever value the data object already
' held. The four CatalogSpec properties return fixed text naming the form, its record type and its
' context record type.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address

Namespace AddForms.Address
''' <summary>
''' The designer attribute gives the activity the add-form editing surface. The toolbox attribute
''' supplies the save-and-new icon resource and the display name "AddressAddForm2".
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ComponentModel.Designer(GetType(AddFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAddForm2")>
Public NotInheritable Class AddressAddForm2
    Inherits AddForm(Of AddressAddForm2Data)


    ''' <summary>
    ''' Each field of the data form has one optional input argument. Leaving an argument unbound in
    ''' the workflow means the matching form field is not touched during assignment. Binding it to
    ''' an expression that yields Nothing clears the field instead.
    ''' </summary>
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
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property [PRIMARY] As InArgument(Of Boolean?)
    Public Property HISTORICALSTARTDATE As InArgument(Of Date?)
    Public Property RECENTMOVE As InArgument(Of Boolean?)
    Public Property OLDADDRESSID As InArgument(Of Guid?)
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
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Boolean?)
    Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    Public Property ISCONFIDENTIAL As InArgument(Of Boolean?)
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Guid?)
    Public Property ORIGINCODE As InArgument(Of AddressAddForm2Data.ORIGINCODEVALUES)


    ''' <summary>
    ''' Works through the arguments one by one and copies a value only when the argument has an
    ''' expression. For example, if a workflow binds only CITY to "Springfield", then fd.CITY
    ''' becomes "Springfield" and the other 33 fields stay exactly as they were in fd. Adding a new
    ''' form field needs both a property above and a matching line here, or the argument is silently
    ''' ignored.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As AddressAddForm2Data)
        ' Get evaluates the bound expression against the current activity context. A nullable
        ' argument bound to Nothing therefore writes Nothing, which differs from being unbound.
        If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
        If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
        If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
        If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
        If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
        If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
        If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
        If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
        If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
        If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
        If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
        If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
        If [PRIMARY].Expression IsNot Nothing Then fd.PRIMARY = [PRIMARY].Get(context)
        If HISTORICALSTARTDATE.Expression IsNot Nothing Then fd.HISTORICALSTARTDATE = HISTORICALSTARTDATE.Get(context)
        If RECENTMOVE.Expression IsNot Nothing Then fd.RECENTMOVE = RECENTMOVE.Get(context)
        If OLDADDRESSID.Expression IsNot Nothing Then fd.OLDADDRESSID = OLDADDRESSID.Get(context)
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
        If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
        If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
        If INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
        If ISCONFIDENTIAL.Expression IsNot Nothing Then fd.ISCONFIDENTIAL = ISCONFIDENTIAL.Get(context)
        If CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
        ' ORIGINCODE uses the enum nested in the data class rather than a nullable type. A bound
        ' value is always a concrete enum member.
        If ORIGINCODE.Expression IsNot Nothing Then fd.ORIGINCODE = ORIGINCODE.Get(context)
    End Sub

    ''' <summary>
    ''' The provider and context record ID are passed through unchanged. Whatever the client's
    ''' LoadData returns becomes this activity's form data, so defaults come from the server side.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As AddressAddForm2Data
        'use the saved web client.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddForm2.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' Each of these read-only properties returns the same literal on every call. Changing the text
    ''' changes how this activity identifies its catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Add Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add an address."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

    ''' <summary>
    ''' The context record is a constituent, so the address is added to a constituent record, while
    ''' the record type above is the address itself.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
