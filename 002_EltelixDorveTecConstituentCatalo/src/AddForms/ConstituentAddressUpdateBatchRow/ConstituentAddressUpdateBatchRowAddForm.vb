' Exposes one constituent address update batch row as a workflow activity: each field of the row
' is an optional input argument, and the bound ones are copied onto a
' ConstituentAddressUpdateBatchRowAddFormData object. AssignValuesToFormData does that copying
' field by field. ExecuteDataFormLoad gets the form data from the web API client's LoadData using
' a service provider and a context record ID. The four catalog properties return fixed strings
' that name the form, describe it and give its record type and its context record type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Namespace AddForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' These attributes attach AddFormDesigner as the design-time designer, give the toolbox entry
	''' an icon named by an embedded resource path, and mark the class as generated code.
	''' </summary>
	<Designer(GetType(AddFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowAddForm"), GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowAddForm
		Inherits AddForm(Of ConstituentAddressUpdateBatchRowAddFormData)
		 
		''' <summary>
		''' The GUID, Boolean and Integer arguments are Nullable, so a bound expression can evaluate
		''' to Nothing and pass that on to the form data.
		''' </summary>
		Public Property ADDRESSID() As InArgument(Of System.Nullable(Of Guid))

		Public Property ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property COUNTRYID() As InArgument(Of System.Nullable(Of Guid))

		''' <summary>
		''' The free-text fields are plain String arguments and may also evaluate to Nothing.
		''' </summary>
		Public Property ADDRESSBLOCK() As InArgument(Of String)

		Public Property CITY() As InArgument(Of String)

		Public Property STATEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property POSTCODE() As InArgument(Of String)

		Public Property ISPRIMARY() As InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))

		Public Property UPDATEMATCHINGSPOUSEADDRESSES() As InArgument(Of System.Nullable(Of Boolean))

		Public Property SEQUENCE() As InArgument(Of System.Nullable(Of Integer))

		Public Property CART() As InArgument(Of String)

		Public Property DPC() As InArgument(Of String)

		Public Property LOT() As InArgument(Of String)

		Public Property COUNTYCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))

		Public Property CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property STATEHOUSEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property STATESENATEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property LOCALPRECINCTCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property INFOSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property REGIONCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of DateTime))

		Public Property VALIDATIONMESSAGE() As InArgument(Of String)

		Public Property CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Integer))

		''' <summary>
		''' STARTDATE and ENDDATE are MonthDay values rather than Nullable wrappers, so a bound
		''' expression always yields a MonthDay value.
		''' </summary>
		Public Property STARTDATE() As InArgument(Of MonthDay)

		Public Property ENDDATE() As InArgument(Of MonthDay)

		Public Property DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of Guid))

		Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES() As InArgument(Of System.Nullable(Of Boolean))

		Public Property HASMATCHINGADDRESSES() As InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' Copies each argument that has an expression bound to it into fd; a field whose argument has
    ''' no expression keeps whatever value fd already holds.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowAddFormData)
			' Checking Expression separates "not bound" from "bound but evaluates to Nothing". If
			' ISPRIMARY is unbound, fd.ISPRIMARY is left as it was; if it is bound to an
			' expression that yields Nothing, fd.ISPRIMARY is set to Nothing.
			If Not ADDRESSID.Expression Is Nothing Then
				fd.ADDRESSID = ADDRESSID.Get(context)
			End If
			If Not ADDRESSTYPECODEID.Expression Is Nothing Then
				fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			End If
			If Not COUNTRYID.Expression Is Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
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
			If Not ISPRIMARY.Expression Is Nothing Then
				fd.ISPRIMARY = ISPRIMARY.Get(context)
			End If
			If Not DONOTMAIL.Expression Is Nothing Then
				fd.DONOTMAIL = DONOTMAIL.Get(context)
			End If
			If Not UPDATEMATCHINGSPOUSEADDRESSES.Expression Is Nothing Then
				fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If
			If Not SEQUENCE.Expression Is Nothing Then
				' SEQUENCE follows the same rule: an unbound argument leaves fd.SEQUENCE
				' unchanged, and a bound one overwrites it, even with Nothing.
				fd.SEQUENCE = SEQUENCE.Get(context)
			End If
			If Not CART.Expression Is Nothing Then
				fd.CART = CART.Get(context)
			End If
			If Not DPC.Expression Is Nothing Then
				fd.DPC = DPC.Get(context)
			End If
			If Not LOT.Expression Is Nothing Then
				fd.LOT = LOT.Get(context)
			End If
			If Not COUNTYCODEID.Expression Is Nothing Then
				fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			End If
			If Not OMITFROMVALIDATION.Expression Is Nothing Then
				fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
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
			If Not LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If Not VALIDATIONMESSAGE.Expression Is Nothing Then
				fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			End If
			If Not CERTIFICATIONDATA.Expression Is Nothing Then
				fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If
			If Not STARTDATE.Expression Is Nothing Then
				' MonthDay is assigned whole, so a bound STARTDATE replaces both its month and its
				' day together.
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If Not ENDDATE.Expression Is Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			If Not DONOTMAILREASONCODEID.Expression Is Nothing Then
				fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
			End If
			If Not UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression Is Nothing Then
				fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
			End If
			If Not HASMATCHINGADDRESSES.Expression Is Nothing Then
				' This is the last field copied; together the blocks cover every InArgument
				' property declared above, one block each.
				fd.HASMATCHINGADDRESSES = HASMATCHINGADDRESSES.Get(context)
			End If
		End Sub

		''' <summary>
		''' Ignores the workflow context and passes provider and contextRecordId straight to the
		''' client's shared LoadData, returning its result without change.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As ConstituentAddressUpdateBatchRowAddFormData
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowAddForm.LoadData(provider, contextRecordId)
		End Function

		'CatalogSpecification implementation.
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' Display name under which this activity is listed as a catalog specification.
				Return "Constituent Address Update Batch Row Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				' Short description that goes with the catalog name above.
				Return "Add dataform template for constituent address update batch records."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				' The kind of record this form adds.
				Return "Constituent Address Update Batch Row"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				' The kind of record this form works within, here a batch, which the added rows
				' belong to.
				Return "Batch"
			End Get
		End Property

	End Class
End Namespace
