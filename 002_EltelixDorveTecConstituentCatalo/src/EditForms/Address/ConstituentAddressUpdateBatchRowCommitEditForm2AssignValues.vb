Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address
''' <summary>
''' Workflow activity that copies bound argument values onto the address-update batch row form data.
''' An argument left without an expression is skipped, so the matching form field keeps whatever
''' value it already held.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm2 (Assign Values)")> _
Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm2AssignValues
        Inherits FormDataAssignValues(Of ConstituentAddressUpdateBatchRowCommitEditForm2Data)

        ''' <summary>
        ''' Optional input argument that maps to the ADDRESSTYPECODEID argument in the target form data.
        ''' </summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the COUNTRYID argument in the target form data.
        ''' </summary>
        Public Property COUNTRYID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the ADDRESSBLOCK argument in the target form data.
        ''' </summary>
        Public Property ADDRESSBLOCK As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the CITY argument in the target form data.
        ''' </summary>
        Public Property CITY As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the STATEID argument in the target form data.
        ''' </summary>
        Public Property STATEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the POSTCODE argument in the target form data.
        ''' </summary>
        Public Property POSTCODE As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the ISPRIMARY argument in the target form data.
        ''' </summary>
        Public Property ISPRIMARY As InArgument(Of Boolean?)
        ''' <summary>
        ''' Optional input argument that maps to the DONOTMAIL argument in the target form data.
        ''' </summary>
        Public Property DONOTMAIL As InArgument(Of Boolean?)
        ''' <summary>
        ''' Optional input argument that maps to the UPDATEMATCHINGSPOUSEADDRESSES argument in the target form data.
        ''' </summary>
        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
        ''' <summary>
        ''' Optional input argument that maps to the VALIDATEONLY argument in the target form data.
        ''' </summary>
        Public Property VALIDATEONLY As InArgument(Of Boolean?)
        ''' <summary>
        ''' Optional input argument that maps to the CART argument in the target form data.
        ''' </summary>
        Public Property CART As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the DPC argument in the target form data.
        ''' </summary>
        Public Property DPC As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the LOT argument in the target form data.
        ''' </summary>
        Public Property LOT As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the COUNTYCODEID argument in the target form data.
        ''' </summary>
        Public Property COUNTYCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the OMITFROMVALIDATION argument in the target form data.
        ''' </summary>
        Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
        ''' <summary>
        ''' Optional input argument that maps to the CONGRESSIONALDISTRICTCODEID argument in the target form data.
        ''' </summary>
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the STATEHOUSEDISTRICTCODEID argument in the target form data.
        ''' </summary>
        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the STATESENATEDISTRICTCODEID argument in the target form data.
        ''' </summary>
        Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the LOCALPRECINCTCODEID argument in the target form data.
        ''' </summary>
        Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the INFOSOURCECODEID argument in the target form data.
        ''' </summary>
        Public Property INFOSOURCECODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the REGIONCODEID argument in the target form data.
        ''' </summary>
        Public Property REGIONCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the LASTVALIDATIONATTEMPTDATE argument in the target form data.
        ''' </summary>
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
        ''' <summary>
        ''' Optional input argument that maps to the VALIDATIONMESSAGE argument in the target form data.
        ''' </summary>
        Public Property VALIDATIONMESSAGE As InArgument(Of String)
        ''' <summary>
        ''' Optional input argument that maps to the CERTIFICATIONDATA argument in the target form data.
        ''' </summary>
        Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
        ''' <summary>
        ''' Optional input argument that maps to the STARTDATE argument in the target form data.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' Optional input argument that maps to the ENDDATE argument in the target form data.
        ''' </summary>
        Public Property ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' Optional input argument that maps to the DONOTMAILREASONCODEID argument in the target form data.
        ''' </summary>
        Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' Optional input argument that maps to the UPDATEMATCHINGHOUSEHOLDADDRESSES argument in the target form data.
        ''' </summary>
        Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Boolean?)

        ''' <summary>
        ''' Assigns the expression values for each of the activity arguments to the form data property values.
        ''' </summary>
        ''' <param name="context">Workflow runtime context.</param>
        ''' <param name="fd">The form data to populate.</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentAddressUpdateBatchRowCommitEditForm2Data)
            ' Holds each argument's expression only long enough to test it. It is reused for every
            ' field and is never evaluated directly.
            Dim lxa As Activity

            ' The test is on the binding, not on the value. An unbound argument leaves the field
            ' untouched, but an argument bound to an expression that yields Nothing still assigns.
            ' For example, binding CITY to Nothing clears the city, while leaving CITY unbound
            ' keeps the existing one. Each field is handled on its own, so the order of these
            ' blocks does not change the result, and a new field needs its own test-and-assign
            ' pair.
            lxa = ADDRESSTYPECODEID.Expression
            If (lxa IsNot Nothing) Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)

            lxa = COUNTRYID.Expression
            If (lxa IsNot Nothing) Then fd.COUNTRYID = COUNTRYID.Get(context)

            lxa = ADDRESSBLOCK.Expression
            If (lxa IsNot Nothing) Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)

            lxa = CITY.Expression
            If (lxa IsNot Nothing) Then fd.CITY = CITY.Get(context)

            lxa = STATEID.Expression
            If (lxa IsNot Nothing) Then fd.STATEID = STATEID.Get(context)

            lxa = POSTCODE.Expression
            If (lxa IsNot Nothing) Then fd.POSTCODE = POSTCODE.Get(context)

            lxa = ISPRIMARY.Expression
            If (lxa IsNot Nothing) Then fd.ISPRIMARY = ISPRIMARY.Get(context)

            ' DONOTMAIL and DONOTMAILREASONCODEID, further down, are copied independently. Binding
            ' one does not set or clear the other.
            lxa = DONOTMAIL.Expression
            If (lxa IsNot Nothing) Then fd.DONOTMAIL = DONOTMAIL.Get(context)

            ' This flag and UPDATEMATCHINGHOUSEHOLDADDRESSES, at the end, are copied
            ' independently, so either can be given without the other.
            lxa = UPDATEMATCHINGSPOUSEADDRESSES.Expression
            If (lxa IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)

            ' VALIDATEONLY is copied like any other field; this activity does not act on its
            ' value.
            lxa = VALIDATEONLY.Expression
            If (lxa IsNot Nothing) Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)

            lxa = CART.Expression
            If (lxa IsNot Nothing) Then fd.CART = CART.Get(context)

            lxa = DPC.Expression
            If (lxa IsNot Nothing) Then fd.DPC = DPC.Get(context)

            lxa = LOT.Expression
            If (lxa IsNot Nothing) Then fd.LOT = LOT.Get(context)

            lxa = COUNTYCODEID.Expression
            If (lxa IsNot Nothing) Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)

            lxa = OMITFROMVALIDATION.Expression
            If (lxa IsNot Nothing) Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)

            lxa = CONGRESSIONALDISTRICTCODEID.Expression
            If (lxa IsNot Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)

            lxa = STATEHOUSEDISTRICTCODEID.Expression
            If (lxa IsNot Nothing) Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)

            lxa = STATESENATEDISTRICTCODEID.Expression
            If (lxa IsNot Nothing) Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)

            lxa = LOCALPRECINCTCODEID.Expression
            If (lxa IsNot Nothing) Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)

            lxa = INFOSOURCECODEID.Expression
            If (lxa IsNot Nothing) Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)

            lxa = REGIONCODEID.Expression
            If (lxa IsNot Nothing) Then fd.REGIONCODEID = REGIONCODEID.Get(context)

            ' LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE and CERTIFICATIONDATA are each copied
            ' only when bound, so a caller can set one validation detail without erasing the
            ' others.
            lxa = LASTVALIDATIONATTEMPTDATE.Expression
            If (lxa IsNot Nothing) Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)

            lxa = VALIDATIONMESSAGE.Expression
            If (lxa IsNot Nothing) Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)

            lxa = CERTIFICATIONDATA.Expression
            If (lxa IsNot Nothing) Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)

            ' STARTDATE and ENDDATE are MonthDay rather than nullable, and each is copied only
            ' when bound. Nothing here checks that both are given or that they form a valid range.
            lxa = STARTDATE.Expression
            If (lxa IsNot Nothing) Then fd.STARTDATE = STARTDATE.Get(context)

            lxa = ENDDATE.Expression
            If (lxa IsNot Nothing) Then fd.ENDDATE = ENDDATE.Get(context)

            lxa = DONOTMAILREASONCODEID.Expression
            If (lxa IsNot Nothing) Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)

            lxa = UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression
            If (lxa IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)

        End Sub

    End Class
End Namespace
