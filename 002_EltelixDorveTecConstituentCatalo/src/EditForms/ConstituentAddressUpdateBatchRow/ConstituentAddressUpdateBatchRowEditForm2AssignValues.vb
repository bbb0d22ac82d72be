' A workflow activity that copies workflow argument values into a
' ConstituentAddressUpdateBatchRowEditForm2Data object. Each public property is an InArgument that
' a workflow author may bind to an expression. AssignValuesToFormData receives the activity
' context and the form data, evaluates only the arguments that have an expression, and writes each
' result to the same-named property of the form data. Unbound arguments are skipped, so the form
' data keeps whatever value it already held for those fields. The form data arrives as a
' parameter, so where it comes from and what happens to it afterwards lie with the caller.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow

Namespace EditForms.ConstituentAddressUpdateBatchRow
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAddressUpdateBatchRowEditForm2 (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm2AssignValues
        Inherits FormDataAssignValues(Of ConstituentAddressUpdateBatchRowEditForm2Data)

        ''' <summary>
        ''' Each statement tests Expression before calling Get, because an InArgument with no
        ''' expression has nothing to evaluate. The test separates "not bound" from "bound to a
        ''' value that is Nothing". For example, if POSTCODE is unbound, fd.POSTCODE is left as it
        ''' was. If POSTCODE is bound to an expression that returns Nothing, fd.POSTCODE becomes
        ''' Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentAddressUpdateBatchRowEditForm2Data)

            ' Get evaluates the bound expression against this context, so the value is read when
            ' the activity runs, not when the workflow is defined.
            If ADDRESSID.Expression IsNot Nothing Then fd.ADDRESSID = ADDRESSID.Get(context)
            If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
            If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
            If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
            If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
            If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
            ' The Boolean flags are Nullable, so a bound expression can yield True, False or
            ' Nothing, and the result is written as it is.
            If ISPRIMARY.Expression IsNot Nothing Then fd.ISPRIMARY = ISPRIMARY.Get(context)
            If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
            ' Binding this argument to False writes False, while leaving it unbound leaves the
            ' form data's current value untouched; the two are not the same.
            If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
            If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
            If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
            If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
            If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
            If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
            If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
            If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
            If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
            If LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
            If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
            If REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = REGIONCODEID.Get(context)
            ' LASTVALIDATIONATTEMPTDATE is a Nullable Date, so an expression that evaluates to
            ' Nothing sets the property to Nothing rather than to a default date.
            If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
            If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
            If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
            If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
            If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
            If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
            If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
            ' This is the last assignment; any property of the form data without a matching
            ' argument here is never written by this activity.
            If HASMATCHINGADDRESSES.Expression IsNot Nothing Then fd.HASMATCHINGADDRESSES = HASMATCHINGADDRESSES.Get(context)

        End Sub

#Region " Form Data Properties "
        ''' <summary>
        ''' Each property's type matches the type of the form data property it is copied into. Guid,
        ''' Boolean, Integer and Date are wrapped in Nullable so that a field can be given no value.
        ''' </summary>
        Public Property ADDRESSID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property ISPRIMARY As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))

        Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))

        Public Property CART As InArgument(Of String)

        Public Property DPC As InArgument(Of String)

        Public Property LOT As InArgument(Of String)

        Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))

        Public Property VALIDATIONMESSAGE As InArgument(Of String)

        Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

        ''' <summary>
        ''' STARTDATE and ENDDATE are declared as MonthDay with no Nullable wrapper, unlike the
        ''' other non-string arguments. Whatever a bound expression returns is copied directly to
        ''' fd.STARTDATE or fd.ENDDATE.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)

        Public Property ENDDATE As InArgument(Of MonthDay)

        Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of Boolean))

        Public Property HASMATCHINGADDRESSES As InArgument(Of System.Nullable(Of Boolean))
#End Region

    End Class
End Namespace
