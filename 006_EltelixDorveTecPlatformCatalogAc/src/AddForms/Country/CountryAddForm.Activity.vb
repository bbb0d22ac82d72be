Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country

Namespace AddForms.Country

''' <summary>
''' Perform a 'Save' activity to create a new Country record. This eliminates the need to perform a separate 'Load' activity.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
	"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryAddForm")>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>
Public NotInheritable Class CountryAddForm
	Inherits AddForm(Of CountryAddFormData)

	''' <summary>
	''' A description of your country.
	''' </summary>      
	Public Property DESCRIPTION As InArgument(Of String)

	''' <summary>
	''' A short name or nickname for this country in the format "2-3 char unique value".
	''' </summary>      
	Public Property ABBREVIATION As InArgument(Of String)

	''' <summary>
	''' Specifies the address format associated with this country.
	''' </summary>      
	Public Property COUNTRYADDRESSFORMATID As InArgument(Of Guid?)

	''' <summary>
	''' indicates that this record cannot be used as an address. Attempts to include an address with the country code of an inactive unit record in the cache results in an error in the address cleansing log. If the record is set to inactivate, the system will not remove the record from the database but will  prevent the user from entering values using this code.
	''' </summary>      
	Public Property INACTIVE As InArgument(Of Boolean?)

	''' <summary>
	''' indicates that this country code is valid for validation.
	''' </summary>      
	Public Property ALLOWVALIDATION As InArgument(Of Boolean?)

	''' <summary>
	''' The code this country is validated under. This value is necessary for the cleansing engine to recognize the proper format of the address and invoke the cleanser.
	''' </summary>      
	Public Property VALIDATIONCOUNTRYCODE As InArgument(Of CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES)


	''' <summary>
	''' Specifies the label for address lines. This field is set to read-only.
	''' </summary>      
	Public Property ADDRESSLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a city line. This field is set to read-only.
	''' </summary>      
	Public Property CITYLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a region line. This field is set to read-only.
	''' </summary>      
	Public Property REGIONLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a postcode line. This field is set to read-only.
	''' </summary>      
	Public Property POSTCODELABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a delivery point code. This field is set to read-only.
	''' </summary>      
	Public Property DPCLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for the address location. This field is set to read-only.
	''' </summary>      
	Public Property CARTLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for the address location. This field is set to read-only.
	''' </summary>      
	Public Property LOTLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a county. This field is set to read-only.
	''' </summary>      
	Public Property COUNTYLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a congressional district. This field is set to read-only.
	''' </summary>      
	Public Property CONGRESSIONALDISTRICTLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a state house district. This field is set to read-only.
	''' </summary>      
	Public Property STATEHOUSEDISTRICTLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a state senate district.This field is set to read-only.
	''' </summary>      
	Public Property STATESENATEDISTRICTLABEL As InArgument(Of String)

	''' <summary>
	''' Specifies the label for a local precinct. This field is set to read-only.
	''' </summary>      
	Public Property LOCALPRECINCTLABEL As InArgument(Of String)

	''' <summary>
	''' defines the type of phone number formatting applied for different countries. Certain countries use the NANP phone number formatting, while other countries have adopted the international phone number format. This field is set to read-only.
	''' </summary>      
	Public Property PHONEFORMATCODE As InArgument(Of Byte?)

	''' <summary>
	''' Contains the 3 digit ISO 3166 numeric code. This field only accepts three characters. If the value entered is less than 3 characters, it is automatically left-padded with 0's.
	''' </summary>      
	Public Property COUNTRYCODE As InArgument(Of String)

	''' <summary>
	''' Contains the ISO 3166 alpha-2 code. This field only accepts two characters.
	''' </summary>      
	Public Property ISO3166 As InArgument(Of String)

	''' <summary>
	''' Only arguments bound to an expression in the workflow are copied. An unbound argument leaves
	''' the value that the loaded form already holds. A bound argument is copied even when it
	''' evaluates to Nothing, so it clears that field instead of keeping the loaded default.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CountryAddFormData)
		If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
		If ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = ABBREVIATION.Get(context)
		If COUNTRYADDRESSFORMATID.Expression IsNot Nothing Then fd.COUNTRYADDRESSFORMATID = COUNTRYADDRESSFORMATID.Get(context)
		If INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = INACTIVE.Get(context)
		If ALLOWVALIDATION.Expression IsNot Nothing Then fd.ALLOWVALIDATION = ALLOWVALIDATION.Get(context)
		' This argument is typed as the enum itself, not a nullable, so when bound it always
		' writes an enum value and can never leave the field empty.
		If VALIDATIONCOUNTRYCODE.Expression IsNot Nothing Then fd.VALIDATIONCOUNTRYCODE = VALIDATIONCOUNTRYCODE.Get(context)
		If ADDRESSLABEL.Expression IsNot Nothing Then fd.ADDRESSLABEL = ADDRESSLABEL.Get(context)
		If CITYLABEL.Expression IsNot Nothing Then fd.CITYLABEL = CITYLABEL.Get(context)
		If REGIONLABEL.Expression IsNot Nothing Then fd.REGIONLABEL = REGIONLABEL.Get(context)
		If POSTCODELABEL.Expression IsNot Nothing Then fd.POSTCODELABEL = POSTCODELABEL.Get(context)
		If DPCLABEL.Expression IsNot Nothing Then fd.DPCLABEL = DPCLABEL.Get(context)
		If CARTLABEL.Expression IsNot Nothing Then fd.CARTLABEL = CARTLABEL.Get(context)
		If LOTLABEL.Expression IsNot Nothing Then fd.LOTLABEL = LOTLABEL.Get(context)
		If COUNTYLABEL.Expression IsNot Nothing Then fd.COUNTYLABEL = COUNTYLABEL.Get(context)
		If CONGRESSIONALDISTRICTLABEL.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTLABEL = CONGRESSIONALDISTRICTLABEL.Get(context)
		If STATEHOUSEDISTRICTLABEL.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTLABEL = STATEHOUSEDISTRICTLABEL.Get(context)
		If STATESENATEDISTRICTLABEL.Expression IsNot Nothing Then fd.STATESENATEDISTRICTLABEL = STATESENATEDISTRICTLABEL.Get(context)
		If LOCALPRECINCTLABEL.Expression IsNot Nothing Then fd.LOCALPRECINCTLABEL = LOCALPRECINCTLABEL.Get(context)
		If PHONEFORMATCODE.Expression IsNot Nothing Then fd.PHONEFORMATCODE = PHONEFORMATCODE.Get(context)
		If COUNTRYCODE.Expression IsNot Nothing Then fd.COUNTRYCODE = COUNTRYCODE.Get(context)
		' Each argument needs its own line here. A property declared above but not copied here is
		' never written to the form data.
		If ISO3166.Expression IsNot Nothing Then fd.ISO3166 = ISO3166.Get(context)
	End Sub

	''' <summary>
	''' The empty add form comes from the web service through the provider. The contextRecordId is
	''' not passed on, which matches the empty CatalogSpecContextRecordType, so the form is not
	''' loaded against a parent record.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CountryAddFormData
		' The full namespace is needed because inside this class the short name CountryAddForm
		' would bind to this activity class and not to the web service client class of the same
		' name.
		Dim fd As CountryAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddForm.LoadData(provider)
		Return fd
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Country Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Add Dataform template for Country records"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Country"
		End Get
	End Property

	''' <summary>
	''' An empty string, in line with ExecuteDataFormLoad ignoring contextRecordId.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return ""
		End Get
	End Property

End Class

End Namespace
