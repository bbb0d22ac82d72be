' Exposes an address edit form as a workflow activity. Each form field is a bindable input
' argument. Loading fetches the form data for a record through the web service client, and
' AssignValuesToFormData copies only the arguments that have a bound expression onto that data
' object. Argument names match the form data fields one-to-one, so adding a field means adding
' both the argument and its guarded copy step. The three catalog properties override the base
' class's description of the spec, its purpose and its record type.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address
	''' <summary>
	''' The attributes give the activity its toolbox icon resource and label, and attach
	''' EditFormDesigner as its design surface. The generic base is closed over the address form
	''' data type, which fixes the type that both loading and assignment work on.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewAddressEditDataForm"), System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	Public NotInheritable Class ConstituentDataReviewAddressEditDataForm
		Inherits EditForm(Of ConstituentDataReviewAddressEditDataFormData)

		''' <summary>
		''' Most arguments are Nullable or String, so a bound expression can deliberately pass
		''' Nothing to clear a field, which is a different case from leaving the argument unbound.
		''' </summary>
		Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property ADDRESSBLOCK As InArgument(Of String)
		Public Property CITY As InArgument(Of String)
		Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property POSTCODE As InArgument(Of String)
		Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property CART As InArgument(Of String)
		Public Property DPC As InArgument(Of String)
		Public Property LOT As InArgument(Of String)
		''' <summary>
		''' STARTDATE and ENDDATE carry MonthDay values as they are, not wrapped in Nullable like
		''' the other value fields.
		''' </summary>
		Public Property STARTDATE As InArgument(Of MonthDay)
		Public Property ENDDATE As InArgument(Of MonthDay)
		''' <summary>
		''' The brackets are needed only in this declaration; after a dot the member needs none, as
		''' in fd.PRIMARY below.
		''' </summary>
		Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))
		Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property VALIDATIONMESSAGE As InArgument(Of String)
		Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
		Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of Boolean))
		Public Property HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property HISTORICALENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property INFOSOURCECOMMENTS As InArgument(Of String)
		Public Property ISCONFIDENTIAL As InArgument(Of System.Nullable(Of Boolean))
		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Copies argument values into fd field by field. Each guard tests Expression rather than
		''' the value. An unbound argument has no expression and leaves the matching fd field
		''' untouched, while a bound one is evaluated in context and written even when it yields
		''' Nothing. For example, if only CITY is bound to an expression returning Nothing and
		''' DONOTMAIL is bound to True, fd.CITY becomes Nothing, fd.DONOTMAIL becomes True, and
		''' every other field keeps its prior value.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentDataReviewAddressEditDataFormData)
			If ADDRESSTYPECODEID.Expression IsNot Nothing Then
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
			If CART.Expression IsNot Nothing Then
				fd.CART = CART.Get(context)
			End If
			If DPC.Expression IsNot Nothing Then
				fd.DPC = DPC.Get(context)
			End If
			If LOT.Expression IsNot Nothing Then
				fd.LOT = LOT.Get(context)
			End If
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			If [PRIMARY].Expression IsNot Nothing Then
				fd.PRIMARY = [PRIMARY].Get(context)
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
			If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			End If
			If CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If
			If UPDATECONTACTS.Expression IsNot Nothing Then
				fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
			End If
			If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
			End If
			If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
			End If
			' The historical start and end dates are copied independently; nothing here compares
			' them or checks that the start comes before the end.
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
		''' Fetches the form data for recordId through the web service client's static LoadData,
		''' passing the provider and id unchanged and returning the result as is. The client type
		''' shares this class's simple name, so it is written with its full namespace; unqualified,
		''' the name would resolve to this activity class itself.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentDataReviewAddressEditDataFormData
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Returns a constant on every read; together with the description and record type, it
		''' describes the catalog spec this activity wraps.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Data Review Address Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit an address, loading in data from an audit record."
			End Get
		End Property

		''' <summary>
		''' The record type is Address, the same value the email address Load and Save activities
		''' report.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Address"
			End Get
		End Property
	End Class
End Namespace
