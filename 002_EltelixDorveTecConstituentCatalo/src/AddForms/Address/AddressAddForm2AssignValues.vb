' Copies values from workflow input arguments onto an AddressAddForm2Data instance, one form field
' per argument. Each public property is an InArgument whose type matches the form data field of
' the same name. The single override receives the running activity's context and the form data
' object, and it evaluates only the arguments that were bound to an expression. Fields whose
' argument was left unbound keep whatever value the form data already held, so one activity can
' change a chosen subset of fields. Option Strict On requires each argument's type to convert to
' its field's type without implicit narrowing.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address


Namespace AddForms.Address

  ''' <summary>
  ''' Declared NotInheritable, so no subclass can add further assignments. The toolbox attribute
  ''' supplies the embedded image resource and the caption for the activity. The base class is
  ''' closed over AddressAddForm2Data, so the override receives that type directly.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressAddForm2 (Assign Values)")> _
  Public NotInheritable Class AddressAddForm2AssignValues
    Inherits FormDataAssignValues(Of AddressAddForm2Data)

    ''' <summary>
    ''' Value-type arguments such as this one are wrapped in Nullable, so a bound expression can
    ''' yield Nothing and clear the field. String arguments accept Nothing without a wrapper.
    ''' </summary>
    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESSBLOCK As InArgument(Of System.String)

    Public Property CITY As InArgument(Of System.String)

    Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property POSTCODE As InArgument(Of System.String)

    Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property CART As InArgument(Of System.String)

    Public Property LOT As InArgument(Of System.String)

    Public Property DPC As InArgument(Of System.String)

    ''' <summary>
    ''' STARTDATE and ENDDATE carry the MonthDay type as is, with no Nullable wrapper, and their
    ''' values pass straight to the matching form fields.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)

    Public Property ENDDATE As InArgument(Of MonthDay)

    Public Property PRIMARY As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    Public Property RECENTMOVE As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property OLDADDRESSID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    Public Property VALIDATIONMESSAGE As InArgument(Of System.String)

    Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of System.Int32))

    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property INFOSOURCECOMMENTS As InArgument(Of System.String)

    Public Property ISCONFIDENTIAL As InArgument(Of System.Nullable(Of System.Boolean))

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Typed with the form data's own nested ORIGINCODEVALUES type, so the value is assigned to
    ''' fd.ORIGINCODE with no conversion.
    ''' </summary>
    Public Property ORIGINCODE As InArgument(Of AddressAddForm2Data.ORIGINCODEVALUES)

    ''' <summary>
    ''' Works field by field in declaration order. Each block reads only its own argument and writes
    ''' only its own field, so a block can be added, removed or moved without changing which values
    ''' land in the other fields.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AddressAddForm2Data)


      ' An Expression of Nothing means no value was bound in the workflow, and skipping the block
      ' keeps the field's existing content. For example, if only CITY is bound, to an expression
      ' giving "X", then only fd.CITY changes and fd.ADDRESSTYPECODEID keeps its earlier value.
      ' Binding ADDRESSTYPECODEID to an expression that yields Nothing would instead overwrite
      ' that field with Nothing.
      If ADDRESSTYPECODEID.Expression IsNot Nothing Then
        ' Get evaluates the bound expression against this context. The value therefore reflects
        ' the workflow state at the moment the activity runs.
        fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
      End If

      If ADDRESSBLOCK.Expression IsNot Nothing Then
        fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
      End If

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

      If DONOTMAIL.Expression IsNot Nothing Then
        fd.DONOTMAIL = DONOTMAIL.Get(context)
      End If

      If CART.Expression IsNot Nothing Then
        fd.CART = CART.Get(context)
      End If

      If LOT.Expression IsNot Nothing Then
        fd.LOT = LOT.Get(context)
      End If

      If DPC.Expression IsNot Nothing Then
        fd.DPC = DPC.Get(context)
      End If

      If STARTDATE.Expression IsNot Nothing Then
        fd.STARTDATE = STARTDATE.Get(context)
      End If

      If ENDDATE.Expression IsNot Nothing Then
        fd.ENDDATE = ENDDATE.Get(context)
      End If

      If PRIMARY.Expression IsNot Nothing Then
        fd.PRIMARY = PRIMARY.Get(context)
      End If

      If HISTORICALSTARTDATE.Expression IsNot Nothing Then
        fd.HISTORICALSTARTDATE = HISTORICALSTARTDATE.Get(context)
      End If

      If RECENTMOVE.Expression IsNot Nothing Then
        fd.RECENTMOVE = RECENTMOVE.Get(context)
      End If

      If OLDADDRESSID.Expression IsNot Nothing Then
        fd.OLDADDRESSID = OLDADDRESSID.Get(context)
      End If

      If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
        fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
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

      If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
        fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
      End If

      ' Strings are copied exactly as the expression returns them, including Nothing or an empty
      ' string. No trimming or length check happens here.
      If VALIDATIONMESSAGE.Expression IsNot Nothing Then
        fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
      End If

      If CERTIFICATIONDATA.Expression IsNot Nothing Then
        fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
      End If

      If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then
        fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
      End If

      If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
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

      ' Follows the same bound-only pattern as every earlier block. An unbound ORIGINCODE leaves
      ' fd.ORIGINCODE at whatever value it held before this activity ran.
      If ORIGINCODE.Expression IsNot Nothing Then
        fd.ORIGINCODE = ORIGINCODE.Get(context)
      End If

    End Sub

  End Class

End Namespace
