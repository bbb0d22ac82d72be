' Copies values from workflow arguments onto a ConstituentAddressUpdateBatchRowAddFormData object
' so that a workflow can fill in the fields of a constituent address update batch row add form.
' Each public property is an input argument that a workflow author can bind to an expression.
' AssignValuesToFormData is the override that the FormDataAssignValues base class provides for
' this work, and it receives the context and the form data object to fill. The override writes
' only the fields whose argument is bound. Option Strict and Option Explicit apply only when the
' CODEGEN_COMPLETED symbol is not defined.
#If Not CODEGEN_COMPLETED
Option Strict On
Option Explicit On
#End If

Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow

Imports ComponentModel = System.ComponentModel

Namespace AddForms.ConstituentAddressUpdateBatchRow

  ''' <summary>
  ''' Lists the activity in the workflow designer toolbox, with the embedded assign icon and the
  ''' display label given here.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAddressUpdateBatchRowAddForm (Assign Values)")>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  
  Public NotInheritable Class ConstituentAddressUpdateBatchRowAddFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentAddressUpdateBatchRowAddFormData)
  
    ''' <summary>
    ''' There is one argument for each form field, with the same name and a matching type. Value
    ''' types are wrapped in Nullable so that a bound expression can deliberately produce no value,
    ''' which is then stored as Nothing in the form data.
    ''' </summary>
    Public Property ADDRESSID As InArgument(Of Nullable(Of Guid))
    Public Property ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of Nullable(Of Guid))
    Public Property POSTCODE As InArgument(Of String)
    Public Property ISPRIMARY As InArgument(Of Nullable(Of Boolean))
    Public Property DONOTMAIL As InArgument(Of Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Nullable(Of Boolean))
    Public Property SEQUENCE As InArgument(Of Nullable(Of Integer))
    Public Property CART As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property COUNTYCODEID As InArgument(Of Nullable(Of Guid))
    Public Property OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property LOCALPRECINCTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
    Public Property REGIONCODEID As InArgument(Of Nullable(Of Guid))
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of Date))
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))
    ''' <summary>
    ''' MonthDay is used without a Nullable wrapper, so whatever value the bound expression yields
    ''' is copied unchanged.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Nullable(Of Boolean))
    Public Property HASMATCHINGADDRESSES As InArgument(Of Nullable(Of Boolean))
    
    ''' <summary>
    ''' Writes each of the 30 fields only when its argument has an Expression, so an unbound
    ''' argument leaves the existing value in fd untouched. For example, if a workflow binds only
    ''' CITY and POSTCODE, just those two fields are overwritten and the other 28 keep what fd
    ''' already held. Each statement writes a different field, so the order of the statements does
    ''' not change the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentAddressUpdateBatchRowAddFormData)
      ' The Expression check tells an unbound argument apart from one bound to an expression that
      ' evaluates to Nothing. The second case still assigns Nothing and clears the field.
      If (Me.ADDRESSID.Expression IsNot Nothing) Then fd.ADDRESSID = Me.ADDRESSID.Get(context)
      If (Me.ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
      If (Me.COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
      If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
      If (Me.CITY.Expression IsNot Nothing) Then fd.CITY = Me.CITY.Get(context)
      If (Me.STATEID.Expression IsNot Nothing) Then fd.STATEID = Me.STATEID.Get(context)
      If (Me.POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
      If (Me.ISPRIMARY.Expression IsNot Nothing) Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
      If (Me.DONOTMAIL.Expression IsNot Nothing) Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
      If (Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
      If (Me.SEQUENCE.Expression IsNot Nothing) Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
      If (Me.CART.Expression IsNot Nothing) Then fd.CART = Me.CART.Get(context)
      If (Me.DPC.Expression IsNot Nothing) Then fd.DPC = Me.DPC.Get(context)
      If (Me.LOT.Expression IsNot Nothing) Then fd.LOT = Me.LOT.Get(context)
      If (Me.COUNTYCODEID.Expression IsNot Nothing) Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
      If (Me.OMITFROMVALIDATION.Expression IsNot Nothing) Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
      If (Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
      If (Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
      If (Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
      If (Me.LOCALPRECINCTCODEID.Expression IsNot Nothing) Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
      If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
      If (Me.REGIONCODEID.Expression IsNot Nothing) Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
      If (Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
      If (Me.VALIDATIONMESSAGE.Expression IsNot Nothing) Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
      If (Me.CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
      If (Me.STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
      If (Me.ENDDATE.Expression IsNot Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
      If (Me.DONOTMAILREASONCODEID.Expression IsNot Nothing) Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
      If (Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
      ' This is the last field. Any field added to the form data needs both a new argument
      ' property and a matching guarded assignment here, or the field will never be set by this
      ' activity.
      If (Me.HASMATCHINGADDRESSES.Expression IsNot Nothing) Then fd.HASMATCHINGADDRESSES = Me.HASMATCHINGADDRESSES.Get(context)
    End Sub
  End Class
End Namespace
