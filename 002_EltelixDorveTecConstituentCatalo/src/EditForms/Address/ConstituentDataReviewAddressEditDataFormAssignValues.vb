' Writes workflow-supplied values into an address edit form's data object. Each public property is
' a workflow input argument that matches, by name, a field on
' ConstituentDataReviewAddressEditDataFormData. The one override copies an argument into that
' field only when the argument has an expression bound. Unbound fields therefore keep whatever
' value the form data already held. The generic base class fixes the form data type that this
' override receives.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports BBActivities = Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

    ''' <summary>
    ''' The GeneratedCode attribute marks the class as tool-produced. ActivityToolboxInfo supplies
    ''' the embedded icon resource name and the label shown for this activity in the workflow
    ''' designer toolbox.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), BBActivities.ActivityToolboxInfo(GetType(BBActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewAddressEditDataForm (Assign Values)")>
    Public NotInheritable Class ConstituentDataReviewAddressEditDataFormAssignValues
        Inherits BBActivities.FormDataAssignValues(Of ConstituentDataReviewAddressEditDataFormData)

        ''' <summary>
        ''' Every property below follows the same pattern: an InArgument whose type mirrors the
        ''' matching form data field. Nullable types such as Guid? and Boolean? let a bound
        ''' expression explicitly clear a field to Nothing.
        ''' </summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of System.Guid?)
        Public Property ADDRESSBLOCK As InArgument(Of String)
        Public Property CITY As InArgument(Of String)
        Public Property STATEID As InArgument(Of System.Guid?)
        Public Property POSTCODE As InArgument(Of String)
        Public Property COUNTRYID As InArgument(Of System.Guid?)
        Public Property CART As InArgument(Of String)
        Public Property DPC As InArgument(Of String)
        Public Property LOT As InArgument(Of String)
        ''' <summary>
        ''' STARTDATE and ENDDATE use MonthDay, a non-nullable structure, rather than the Date? used
        ''' by the historical and validation dates further down.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)
        Public Property ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' The brackets make this an escaped identifier; the property is still named PRIMARY and is
        ''' assigned to fd.PRIMARY below.
        ''' </summary>
        Public Property [PRIMARY] As InArgument(Of Boolean?)
        Public Property DONOTMAIL As InArgument(Of Boolean?)
        Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
        Public Property COUNTYCODEID As InArgument(Of System.Guid?)
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Guid?)
        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Guid?)
        Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Guid?)
        Public Property LOCALPRECINCTCODEID As InArgument(Of System.Guid?)
        Public Property INFOSOURCECODEID As InArgument(Of System.Guid?)
        Public Property REGIONCODEID As InArgument(Of System.Guid?)
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
        Public Property VALIDATIONMESSAGE As InArgument(Of String)
        Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
        Public Property UPDATECONTACTS As InArgument(Of Boolean?)
        Public Property DONOTMAILREASONCODEID As InArgument(Of System.Guid?)
        Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Boolean?)
        Public Property HISTORICALSTARTDATE As InArgument(Of Date?)
        Public Property HISTORICALENDDATE As InArgument(Of Date?)
        Public Property INFOSOURCECOMMENTS As InArgument(Of String)
        Public Property ISCONFIDENTIAL As InArgument(Of Boolean?)
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' Reads each bound argument from the activity context and stores it on fd, in declaration
        ''' order. The field assignments are independent, so their order does not change the result.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentDataReviewAddressEditDataFormData)
            ' Checking Expression, not the value, separates "not bound" from "bound to Nothing".
            ' For example, with CITY bound to an expression yielding "Springfield" and POSTCODE
            ' unbound, fd.CITY becomes "Springfield" and fd.POSTCODE is left as it was. With CITY
            ' bound to Nothing, fd.CITY is overwritten with Nothing.
            If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
            If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
            If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
            If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
            If Me.CART.Expression IsNot Nothing Then fd.CART = Me.CART.Get(context)
            If Me.DPC.Expression IsNot Nothing Then fd.DPC = Me.DPC.Get(context)
            If Me.LOT.Expression IsNot Nothing Then fd.LOT = Me.LOT.Get(context)
            ' Each MonthDay value is copied as a whole structure. A bound ENDDATE is not checked
            ' against STARTDATE here, so any ordering rule must be enforced elsewhere.
            If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
            If Me.[PRIMARY].Expression IsNot Nothing Then fd.PRIMARY = Me.[PRIMARY].Get(context)
            If Me.DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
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
            ' CERTIFICATIONDATA is passed through as an Integer? without any range check in this
            ' activity.
            If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
            If Me.UPDATECONTACTS.Expression IsNot Nothing Then fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
            If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
            If Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
            If Me.HISTORICALSTARTDATE.Expression IsNot Nothing Then fd.HISTORICALSTARTDATE = Me.HISTORICALSTARTDATE.Get(context)
            If Me.HISTORICALENDDATE.Expression IsNot Nothing Then fd.HISTORICALENDDATE = Me.HISTORICALENDDATE.Get(context)
            If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
            If Me.ISCONFIDENTIAL.Expression IsNot Nothing Then fd.ISCONFIDENTIAL = Me.ISCONFIDENTIAL.Get(context)
            ' To add a new form field, declare a matching InArgument property and add one guarded
            ' line like this. Without that line, a bound argument is silently ignored.
            If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
        End Sub

    End Class

End Namespace
