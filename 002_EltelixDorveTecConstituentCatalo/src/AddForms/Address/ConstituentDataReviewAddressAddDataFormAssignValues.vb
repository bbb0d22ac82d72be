' Copies workflow inputs onto a ConstituentDataReviewAddressAddDataFormData object as a step
' inside a Windows Workflow activity. Each public InArgument property mirrors one field of that
' form data. The overridden AssignValuesToFormData reads each argument that has an expression
' bound and writes its value to the matching field of the object it is handed. Unbound arguments
' are skipped, so their fields keep whatever the form data already held. The assignments touch
' distinct fields and do not depend on one another's order.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Address

    '''<summary>
    ''' Assigns values to ConstituentDataReviewAddressAddDataFormData.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewAddressAddDataForm (Assign Values)")> _
    Public NotInheritable Class ConstituentDataReviewAddressAddDataFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentDataReviewAddressAddDataFormData)

        ''' <summary>
        ''' One input per form field, typed to match that field; the Guid? and Boolean? arguments
        ''' let a bound expression deliberately supply Nothing, which is different from leaving the
        ''' argument unbound.
        ''' </summary>
        Public Property ADDRESSTYPECODEID() As InArgument(Of Guid?)
        Public Property ADDRESSBLOCK() As InArgument(Of String)
        Public Property CITY() As InArgument(Of String)
        Public Property STATEID() As InArgument(Of Guid?)
        Public Property POSTCODE() As InArgument(Of String)
        Public Property COUNTRYID() As InArgument(Of Guid?)
        Public Property DONOTMAIL() As InArgument(Of Boolean?)
        Public Property CART() As InArgument(Of String)
        Public Property LOT() As InArgument(Of String)
        Public Property DPC() As InArgument(Of String)
        ''' <summary>
        ''' MonthDay arguments are not wrapped in Nullable like the other value types, so a bound
        ''' expression always yields a MonthDay value to store.
        ''' </summary>
        Public Property STARTDATE() As InArgument(Of MonthDay)
        Public Property ENDDATE() As InArgument(Of MonthDay)
        Public Property [PRIMARY]() As InArgument(Of Boolean?)
        Public Property HISTORICALSTARTDATE() As InArgument(Of DateTime?)
        Public Property RECENTMOVE() As InArgument(Of Boolean?)
        ''' <summary>
        ''' Carries only an identifier; nothing here looks up or checks the address it refers to.
        ''' </summary>
        Public Property OLDADDRESSID() As InArgument(Of Guid?)
        Public Property UPDATEMATCHINGSPOUSEADDRESSES() As InArgument(Of Boolean?)
        Public Property OMITFROMVALIDATION() As InArgument(Of Boolean?)
        Public Property COUNTYCODEID() As InArgument(Of Guid?)
        Public Property CONGRESSIONALDISTRICTCODEID() As InArgument(Of Guid?)
        Public Property STATEHOUSEDISTRICTCODEID() As InArgument(Of Guid?)
        Public Property STATESENATEDISTRICTCODEID() As InArgument(Of Guid?)
        Public Property LOCALPRECINCTCODEID() As InArgument(Of Guid?)
        Public Property INFOSOURCECODEID() As InArgument(Of Guid?)
        Public Property REGIONCODEID() As InArgument(Of Guid?)
        Public Property LASTVALIDATIONATTEMPTDATE() As InArgument(Of DateTime?)
        Public Property VALIDATIONMESSAGE() As InArgument(Of String)
        ''' <summary>
        ''' The only integer input on this activity, stored as Integer? without any range check
        ''' here.
        ''' </summary>
        Public Property CERTIFICATIONDATA() As InArgument(Of Integer?)
        Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES() As InArgument(Of Boolean?)
        Public Property DONOTMAILREASONCODEID() As InArgument(Of Guid?)
        Public Property INFOSOURCECOMMENTS() As InArgument(Of String)
        Public Property ISCONFIDENTIAL() As InArgument(Of Boolean?)
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As InArgument(Of Guid?)
        ''' <summary>
        ''' Typed to the form data's own nested ORIGINCODEVALUES enum, so workflow designers can
        ''' only bind values of that enum.
        ''' </summary>
        Public Property ORIGINCODE() As InArgument(Of ConstituentDataReviewAddressAddDataFormData.ORIGINCODEVALUES)

        ''' <summary>
        ''' Called with the running activity's context and the form data instance to fill; it only
        ''' writes fields and never creates, returns or validates the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentDataReviewAddressAddDataFormData)

            ' Testing Expression rather than the value separates "not bound" from "bound to
            ' Nothing": with CITY unbound, fd.CITY keeps its previous text, but with CITY bound to
            ' an expression returning Nothing, fd.CITY is overwritten with Nothing.
            If Not ADDRESSTYPECODEID.Expression Is Nothing Then
                ' Get must be called with the context passed to this method, because argument
                ' values only exist within the current activity execution.
                fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
            End If
            If Not ADDRESSBLOCK.Expression Is Nothing Then
                fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            End If
            If Not CITY.Expression Is Nothing Then
                fd.CITY = CITY.Get(context)
            End If
            If Not STATEID.Expression Is Nothing Then
                fd.STATEID = STATEID.Get(context)
            End If
            If Not POSTCODE.Expression Is Nothing Then
                fd.POSTCODE = POSTCODE.Get(context)
            End If
            If Not COUNTRYID.Expression Is Nothing Then
                fd.COUNTRYID = COUNTRYID.Get(context)
            End If
            ' A False result is written just like True; only an unbound argument leaves the
            ' existing flag alone.
            If Not DONOTMAIL.Expression Is Nothing Then
                fd.DONOTMAIL = DONOTMAIL.Get(context)
            End If
            If Not CART.Expression Is Nothing Then
                fd.CART = CART.Get(context)
            End If
            If Not LOT.Expression Is Nothing Then
                fd.LOT = LOT.Get(context)
            End If
            If Not DPC.Expression Is Nothing Then
                fd.DPC = DPC.Get(context)
            End If
            ' When both dates are bound, each is copied as is; nothing here compares STARTDATE
            ' with ENDDATE.
            If Not STARTDATE.Expression Is Nothing Then
                fd.STARTDATE = STARTDATE.Get(context)
            End If
            If Not ENDDATE.Expression Is Nothing Then
                fd.ENDDATE = ENDDATE.Get(context)
            End If
            ' Brackets keep the identifier as written; the field is set only when the argument is
            ' bound.
            If Not [PRIMARY].Expression Is Nothing Then
                fd.[PRIMARY] = [PRIMARY].Get(context)
            End If
            If Not HISTORICALSTARTDATE.Expression Is Nothing Then
                fd.HISTORICALSTARTDATE = HISTORICALSTARTDATE.Get(context)
            End If
            If Not RECENTMOVE.Expression Is Nothing Then
                fd.RECENTMOVE = RECENTMOVE.Get(context)
            End If
            If Not OLDADDRESSID.Expression Is Nothing Then
                fd.OLDADDRESSID = OLDADDRESSID.Get(context)
            End If
            ' These update-matching flags are only copied onto the form data; this method does not
            ' act on spouse or household records.
            If Not UPDATEMATCHINGSPOUSEADDRESSES.Expression Is Nothing Then
                fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            End If
            If Not OMITFROMVALIDATION.Expression Is Nothing Then
                fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
            End If
            If Not COUNTYCODEID.Expression Is Nothing Then
                fd.COUNTYCODEID = COUNTYCODEID.Get(context)
            End If
            If Not CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
                fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If Not STATEHOUSEDISTRICTCODEID.Expression Is Nothing Then
                fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
            End If
            If Not STATESENATEDISTRICTCODEID.Expression Is Nothing Then
                fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
            End If
            If Not LOCALPRECINCTCODEID.Expression Is Nothing Then
                fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
            End If
            If Not INFOSOURCECODEID.Expression Is Nothing Then
                fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
            End If
            If Not REGIONCODEID.Expression Is Nothing Then
                fd.REGIONCODEID = REGIONCODEID.Get(context)
            End If
            ' The date is copied as given, with no range or time-zone handling in this activity.
            If Not LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
                fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Not VALIDATIONMESSAGE.Expression Is Nothing Then
                fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
            End If
            If Not CERTIFICATIONDATA.Expression Is Nothing Then
                fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
            End If
            If Not UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression Is Nothing Then
                fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
            End If
            If Not DONOTMAILREASONCODEID.Expression Is Nothing Then
                fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
            End If
            If Not INFOSOURCECOMMENTS.Expression Is Nothing Then
                fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
            End If
            If Not ISCONFIDENTIAL.Expression Is Nothing Then
                fd.ISCONFIDENTIAL = ISCONFIDENTIAL.Get(context)
            End If
            ' Copied like the other code IDs, so an unbound argument leaves any rollback reason
            ' already on the form data in place.
            If Not CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression Is Nothing Then
                fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
            End If
            ' Last of the copies; because each step writes a separate field, adding a new argument
            ' means adding one more guarded block like this without reordering the others.
            If Not ORIGINCODE.Expression Is Nothing Then
                fd.ORIGINCODE = ORIGINCODE.Get(context)
            End If
        End Sub
    End Class

End Namespace
