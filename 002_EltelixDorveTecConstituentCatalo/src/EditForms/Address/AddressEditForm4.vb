Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Namespace EditForms.Address
''' <summary>
''' AddressEditForm4 is a workflow activity over AddressEditForm4Data. Each public property is an
''' InArgument bound in the designer. ExecuteDataFormLoad fetches the record through the web API
''' client, and AssignValuesToFormData overlays the bound inputs onto the form data it is given. The
''' toolbox attribute names the icon resource and the display text "AddressEditForm4", and the
''' DesignerAttribute attaches EditFormDesigner for design-time editing.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm4")> _
<Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
Public NotInheritable Class AddressEditForm4
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of AddressEditForm4Data)

    ''' <summary>
    ''' The Guid, Boolean, Date and Integer inputs are Nullable. A bound expression can therefore
    ''' yield Nothing, and that Nothing is written into the form data.
    ''' </summary>
    Public Property ADDRESSTYPECODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' String inputs have no Nullable wrapper, but a bound expression can still yield Nothing or an
    ''' empty string, and either is copied into fd as it is, with no trimming or checking here.
    ''' </summary>
    Public Property ADDRESSBLOCK(  )As Global.System.Activities.InArgument(Of String)

    Public Property CITY(  )As Global.System.Activities.InArgument(Of String)

    ''' <summary>
    ''' STATEID and COUNTRYID are separate Nullable Guid inputs, so binding only COUNTRYID leaves
    ''' the state field as fd already holds it.
    ''' </summary>
    Public Property STATEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property POSTCODE(  )As Global.System.Activities.InArgument(Of String)

    Public Property COUNTRYID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' CART, DPC and LOT are plain String inputs, each copied on its own, so binding one never
    ''' clears the others.
    ''' </summary>
    Public Property CART(  )As Global.System.Activities.InArgument(Of String)

    Public Property DPC(  )As Global.System.Activities.InArgument(Of String)

    Public Property LOT(  )As Global.System.Activities.InArgument(Of String)

    ''' <summary>
    ''' STARTDATE and ENDDATE are typed MonthDay. HISTORICALSTARTDATE and HISTORICALENDDATE are
    ''' Nullable(Of Date) and are separate fields.
    ''' </summary>
    Public Property STARTDATE(  )As Global.System.Activities.InArgument(Of MonthDay)

    Public Property ENDDATE(  )As Global.System.Activities.InArgument(Of MonthDay)

    ''' <summary>
    ''' Nullable(Of Boolean) keeps three states: a bound expression yielding False writes False, one
    ''' yielding Nothing writes Nothing, and an unbound argument writes no value at all.
    ''' </summary>
    Public Property PRIMARY(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property DONOTMAIL(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property OMITFROMVALIDATION(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property COUNTYCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property CONGRESSIONALDISTRICTCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property STATEHOUSEDISTRICTCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property STATESENATEDISTRICTCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property LOCALPRECINCTCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property INFOSOURCECODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property REGIONCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' LASTVALIDATIONATTEMPTDATE is a full Nullable Date, unlike the MonthDay STARTDATE and
    ''' ENDDATE.
    ''' </summary>
    Public Property LASTVALIDATIONATTEMPTDATE(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))

    Public Property VALIDATIONMESSAGE(  )As Global.System.Activities.InArgument(Of String)

    ''' <summary>
    ''' CERTIFICATIONDATA is a Nullable Integer, so a bound 0 is copied as 0 and stays distinct from
    ''' a bound Nothing.
    ''' </summary>
    Public Property CERTIFICATIONDATA(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

    Public Property UPDATECONTACTS(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property DONOTMAILREASONCODEID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' HISTORICALSTARTDATE and HISTORICALENDDATE are independent inputs; binding only one leaves
    ''' the other field unchanged, and the method copies them without comparing them.
    ''' </summary>
    Public Property HISTORICALSTARTDATE(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))

    Public Property HISTORICALENDDATE(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))

    Public Property INFOSOURCECOMMENTS(  )As Global.System.Activities.InArgument(Of String)

    Public Property ISCONFIDENTIAL(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' A new input needs both a property and a matching Expression check in AssignValuesToFormData.
    ''' Without the check, the property is never copied into fd.
    ''' </summary>
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID(  )As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' Copies each bound input into fd. The test is on Expression, not on the value. An unbound
    ''' argument leaves its field as fd already holds it. A bound argument is copied even when it
    ''' evaluates to Nothing or an empty string. Dropping a check would let an unbound argument
    ''' replace that field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(  _
            context As  Global.System.Activities.CodeActivityContext,   _
            fd As  AddressEditForm4Data)

        ' The same bound-only pattern repeats for every field below, so fields are independent and
        ' their order does not matter.
        If ADDRESSTYPECODEID.Expression IsNot Nothing Then

            ' Get(context) evaluates the bound expression in the context passed to this call, so
            ' the value belongs to this execution and is read here rather than held on the
            ' activity.
            fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)

        End If


        If ADDRESSBLOCK.Expression IsNot Nothing Then

            fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)

        End If


        ' Example: if CITY is bound to "Springfield" and ADDRESSBLOCK is unbound, fd.CITY becomes
        ' "Springfield" and fd.ADDRESSBLOCK keeps the value fd held when this method was called.
        If CITY.Expression IsNot Nothing Then

            fd.CITY = CITY.Get(context)

        End If


        If STATEID.Expression IsNot Nothing Then

            fd.STATEID = STATEID.Get(context)

        End If


        If POSTCODE.Expression IsNot Nothing Then

            fd.POSTCODE = POSTCODE.Get(context)

        End If


        If COUNTRYID.Expression IsNot Nothing Then

            fd.COUNTRYID = COUNTRYID.Get(context)

        End If


        If CART.Expression IsNot Nothing Then

            fd.CART = CART.Get(context)

        End If


        If DPC.Expression IsNot Nothing Then

            fd.DPC = DPC.Get(context)

        End If


        If LOT.Expression IsNot Nothing Then

            fd.LOT = LOT.Get(context)

        End If


        ' STARTDATE is assigned as a MonthDay with no conversion; HISTORICALSTARTDATE is set only
        ' by its own check further down and is never derived from this value.
        If STARTDATE.Expression IsNot Nothing Then

            fd.STARTDATE = STARTDATE.Get(context)

        End If


        If ENDDATE.Expression IsNot Nothing Then

            fd.ENDDATE = ENDDATE.Get(context)

        End If


        If PRIMARY.Expression IsNot Nothing Then

            fd.PRIMARY = PRIMARY.Get(context)

        End If


        If DONOTMAIL.Expression IsNot Nothing Then

            fd.DONOTMAIL = DONOTMAIL.Get(context)

        End If


        If OMITFROMVALIDATION.Expression IsNot Nothing Then

            fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)

        End If


        If COUNTYCODEID.Expression IsNot Nothing Then

            fd.COUNTYCODEID = COUNTYCODEID.Get(context)

        End If


        If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then

            fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)

        End If


        If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then

            fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)

        End If


        If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then

            fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)

        End If


        If LOCALPRECINCTCODEID.Expression IsNot Nothing Then

            fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)

        End If


        If INFOSOURCECODEID.Expression IsNot Nothing Then

            fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)

        End If


        If REGIONCODEID.Expression IsNot Nothing Then

            fd.REGIONCODEID = REGIONCODEID.Get(context)

        End If


        ' LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE and CERTIFICATIONDATA are checked one by
        ' one, so binding the message alone updates only the message.
        If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then

            fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)

        End If


        If VALIDATIONMESSAGE.Expression IsNot Nothing Then

            fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)

        End If


        If CERTIFICATIONDATA.Expression IsNot Nothing Then

            fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)

        End If


        ' UPDATECONTACTS and UPDATEMATCHINGHOUSEHOLDADDRESSES are plain Nullable Boolean copies;
        ' this method does not act on them, it only places them in fd.
        If UPDATECONTACTS.Expression IsNot Nothing Then

            fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)

        End If


        If DONOTMAILREASONCODEID.Expression IsNot Nothing Then

            fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)

        End If


        If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then

            fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)

        End If


        If HISTORICALSTARTDATE.Expression IsNot Nothing Then

            fd.HISTORICALSTARTDATE = HISTORICALSTARTDATE.Get(context)

        End If


        If HISTORICALENDDATE.Expression IsNot Nothing Then

            fd.HISTORICALENDDATE = HISTORICALENDDATE.Get(context)

        End If


        If INFOSOURCECOMMENTS.Expression IsNot Nothing Then

            fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)

        End If


        If ISCONFIDENTIAL.Expression IsNot Nothing Then

            fd.ISCONFIDENTIAL = ISCONFIDENTIAL.Get(context)

        End If


        If CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then

            fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)

        End If


    End Sub

    ''' <summary>
    ''' Loads form data for recordId through the web API client's AddressEditForm4.LoadData, using
    ''' the provider passed in. recordId is passed on unchanged as a string.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressEditForm4Data

        ' The full Global path is required because, inside this class, the bare name
        ' AddressEditForm4 means the activity itself and not the web API client class of the same
        ' name, even though that namespace is imported. Whatever LoadData returns is passed back
        ' unchanged.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm4.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' Catalog metadata returned as fixed strings. The record type "Address" is shared by all three
    ''' activities in this namespace.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' This catalog name, "Address Edit Form 4", is a separate string from the toolbox
            ' display name "AddressEditForm4" on the class attribute, so changing one does not
            ' change the other.
            Return "Address Edit Form 4"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit an address."
        End Get
    End Property

    ''' <summary>
    ''' Returned as a literal on every call; no instance or record data affects it.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
