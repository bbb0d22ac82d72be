' Workflow activity that re-adds a deleted address from an audit record. Its load step asks the
' web API client's LoadData for form data tied to the context record, and its assign step copies
' workflow inputs onto that form data. Each of the thirty-four input arguments matches one field
' of ConstituentDataReviewAddressAddDataFormData. Only arguments bound to an expression are
' copied, so unbound fields keep whatever the form data already holds. The four CatalogSpec
' properties return fixed text: the form name, its description, the Address record it adds and the
' Address Audit record it is opened from.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address
Namespace AddForms.Address

'''<summary>
''' Add back a deleted address record, using data from an audit record.
'''</summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewAddressAddDataForm"),
 Designer(GetType(AddFormDesigner)),
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentDataReviewAddressAddDataForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of ConstituentDataReviewAddressAddDataFormData)

    ''' <summary>
    ''' Most inputs are Guid?, Boolean?, DateTime?, Int32? or String. A bound expression that yields
    ''' Nothing therefore writes Nothing into the matching form field rather than leaving that field
    ''' alone.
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
    ''' <summary>
    ''' STARTDATE and ENDDATE take MonthDay values, unlike HISTORICALSTARTDATE and
    ''' LASTVALIDATIONATTEMPTDATE, which take DateTime?.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property PRIMARY As InArgument(Of Boolean?)
    Public Property HISTORICALSTARTDATE As InArgument(Of DateTime?)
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
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of Int32?)
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Boolean?)
    Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    Public Property ISCONFIDENTIAL As InArgument(Of Boolean?)
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Guid?)
    ''' <summary>
    ''' ORIGINCODE is typed with the ORIGINCODEVALUES enum nested in the form data class, so only
    ''' members of that enum can be passed. Because the enum is a non-nullable value type, a bound
    ''' expression always supplies a concrete member.
    ''' </summary>
    Public Property ORIGINCODE As InArgument(Of ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES)

    ''' <summary>
    ''' Copies inputs onto fd field by field. The test is on Expression, not on the value, so an
    ''' argument counts as supplied only when it is bound to an expression. Example: CITY bound to
    ''' an expression giving "Springfield" and POSTCODE left unbound sets fd.CITY to "Springfield"
    ''' and leaves fd.POSTCODE unchanged.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDataReviewAddressAddDataFormData)
        ' Get(context) evaluates the bound expression in the current activity context, so the
        ' value is read when the activity runs, not when the workflow is built.
        If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
        End If
        If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
            fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
        End If
        If Me.CITY.Expression IsNot Nothing Then
            fd.CITY = CITY.Get(context)
        End If
        If Me.STATEID.Expression IsNot Nothing Then
            fd.STATEID = STATEID.Get(context)
        End If
        If Me.POSTCODE.Expression IsNot Nothing Then
            fd.POSTCODE = POSTCODE.Get(context)
        End If
        If Me.COUNTRYID.Expression IsNot Nothing Then
            fd.COUNTRYID = COUNTRYID.Get(context)
        End If
        If Me.DONOTMAIL.Expression IsNot Nothing Then
            fd.DONOTMAIL = DONOTMAIL.Get(context)
        End If
        If Me.CART.Expression IsNot Nothing Then
            fd.CART = CART.Get(context)
        End If
        If Me.LOT.Expression IsNot Nothing Then
            fd.LOT = LOT.Get(context)
        End If
        If Me.DPC.Expression IsNot Nothing Then
            fd.DPC = DPC.Get(context)
        End If
        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If
        If Me.ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If
        If Me.PRIMARY.Expression IsNot Nothing Then
            fd.PRIMARY = PRIMARY.Get(context)
        End If
        If Me.HISTORICALSTARTDATE.Expression IsNot Nothing Then
            fd.HISTORICALSTARTDATE = HISTORICALSTARTDATE.Get(context)
        End If
        If Me.RECENTMOVE.Expression IsNot Nothing Then
            fd.RECENTMOVE = RECENTMOVE.Get(context)
        End If
        If Me.OLDADDRESSID.Expression IsNot Nothing Then
            fd.OLDADDRESSID = OLDADDRESSID.Get(context)
        End If
        ' Flags such as UPDATEMATCHINGSPOUSEADDRESSES are copied like every other field. This
        ' method does not act on them; it only passes them on in fd.
        If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
            fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        End If
        If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
            fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
        End If
        If Me.COUNTYCODEID.Expression IsNot Nothing Then
            fd.COUNTYCODEID = COUNTYCODEID.Get(context)
        End If
        If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
            fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
            fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
        End If
        If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
            fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
        End If
        If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then
            fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
        End If
        If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
            fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
        End If
        If Me.REGIONCODEID.Expression IsNot Nothing Then
            fd.REGIONCODEID = REGIONCODEID.Get(context)
        End If
        If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
            fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
            fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
        End If
        If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
            fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
        End If
        If Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then
            fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
        End If
        If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
        End If
        If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
            fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
        End If
        If Me.ISCONFIDENTIAL.Expression IsNot Nothing Then
            fd.ISCONFIDENTIAL = ISCONFIDENTIAL.Get(context)
        End If
        ' CONSTITUENTDATAREVIEWROLLBACKREASONID and ORIGINCODE are the last fields copied. The
        ' order of these blocks has no effect, since each assignment touches a different field of
        ' fd.
        If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
            fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
        End If
        If Me.ORIGINCODE.Expression IsNot Nothing Then
            fd.ORIGINCODE = ORIGINCODE.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Fetches the initial form data through the web API client, passing the service provider and
    ''' the context record ID unchanged. Per CatalogSpecContextRecordType, that record is an Address
    ''' Audit, whose data is used to add the address back.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewAddressAddDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.ConstituentDataReviewAddressAddDataForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The name and description strings repeat the class summary and are returned unchanged on
    ''' every call.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Data Review Address Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Add back a deleted address record, using data from an audit record."
        End Get
    End Property

    ''' <summary>
    ''' RecordType names the kind of record the form adds (Address). ContextRecordType, below, names
    ''' the record the form is opened from (Address Audit), whose ID arrives as contextRecordId in
    ''' ExecuteDataFormLoad.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Address Audit"
        End Get
    End Property
End Class
End Namespace
