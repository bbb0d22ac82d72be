' Workflow activity for one constituent address update batch row, built on EditForm over the row's
' form data type. ExecuteDataFormLoad fetches the row's form data through the catalog Web API
' client by record id. AssignValuesToFormData overlays a form data object with values from
' whichever of its thirty input arguments are bound. The three catalog spec properties give fixed
' text naming and describing the form and its record type.
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow

Namespace EditForms.ConstituentAddressUpdateBatchRow
 ''' <summary>
 ''' The toolbox attribute pairs an embedded image resource name with the display name for this
 ''' activity, and the Designer attribute makes EditFormDesigner its design surface.
 ''' </summary>
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowEditForm2")> _
 <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
 <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm2
  Inherits EditForm(Of ConstituentAddressUpdateBatchRowEditForm2Data)

  ''' <summary>
  ''' Each property is a workflow input argument named exactly like the form data field it feeds.
  ''' Value types are wrapped in Nullable, so a bound expression can yield Nothing and clear a
  ''' field, which differs from leaving the argument unbound.
  ''' </summary>
  Public Property ADDRESSID As InArgument(Of System.Nullable(Of Guid))
  Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property COUNTRYID As InArgument(Of System.Nullable(Of Guid))
  Public Property ADDRESSBLOCK As InArgument(Of String)
  Public Property CITY As InArgument(Of String)
  Public Property STATEID As InArgument(Of System.Nullable(Of Guid))
  Public Property POSTCODE As InArgument(Of String)
  Public Property ISPRIMARY As InArgument(Of System.Nullable(Of Boolean))
  Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
  Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
  Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))
  Public Property CART As InArgument(Of String)
  Public Property DPC As InArgument(Of String)
  Public Property LOT As InArgument(Of String)
  Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
  Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
  Public Property VALIDATIONMESSAGE As InArgument(Of String)
  Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
  Public Property STARTDATE As InArgument(Of MonthDay)
  Public Property ENDDATE As InArgument(Of MonthDay)
  Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
  Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of Boolean))
  Public Property HASMATCHINGADDRESSES As InArgument(Of System.Nullable(Of Boolean))


  ''' <summary>
  ''' Copies each bound argument onto fd, one field per line, testing Expression rather than the
  ''' value. An argument with no expression is skipped, and fd keeps whatever it already held. For
  ''' example, if fd.CITY holds Springfield and CITY is unbound, it stays Springfield; if CITY is
  ''' bound to an expression yielding Nothing, fd.CITY becomes Nothing. Each line writes a different
  ''' field, so their order has no effect. A property added above needs its own line here or its
  ''' value is never copied.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As ConstituentAddressUpdateBatchRowEditForm2Data)
    ' Get evaluates the bound expression against this execution's context, so the value is read at
    ' run time rather than when the workflow is built.
    If Me.ADDRESSID.Expression IsNot Nothing Then fd.ADDRESSID = Me.ADDRESSID.Get(context)
    If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
    If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
    If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
    If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
    If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
    If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
    If Me.ISPRIMARY.Expression IsNot Nothing Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
    If Me.DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
    If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
    If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
    If Me.CART.Expression IsNot Nothing Then fd.CART = Me.CART.Get(context)
    If Me.DPC.Expression IsNot Nothing Then fd.DPC = Me.DPC.Get(context)
    If Me.LOT.Expression IsNot Nothing Then fd.LOT = Me.LOT.Get(context)
    If Me.COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
    If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
    If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
    If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
    If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
    If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
    If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
    If Me.REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
    If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
    If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
    If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
    If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
    If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
    If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
    If Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
    If Me.HASMATCHINGADDRESSES.Expression IsNot Nothing Then fd.HASMATCHINGADDRESSES = Me.HASMATCHINGADDRESSES.Get(context)

  End Sub

  ''' <summary>
  ''' Hands the provider and record id to the Web API client's LoadData and returns its result
  ''' unchanged; context is not used. The Global prefix is needed because inside this namespace the
  ''' bare class name would resolve to this activity rather than to the client class of the same
  ''' name.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAddressUpdateBatchRowEditForm2Data
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowEditForm2.LoadData(provider, recordId)
  End Function

  ''' <summary>
  ''' These three properties return constant text naming the data form spec, describing it and
  ''' naming its record type; none depends on arguments or loaded data.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As System.String
    Get
      Return "Constituent Address Update Batch Row Edit Form 2"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As System.String
    Get
      Return "Edit dataform template for constituent address update batch records."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
    Get
      Return "Constituent Address Update Batch Row"
    End Get
  End Property

End Class
End Namespace
