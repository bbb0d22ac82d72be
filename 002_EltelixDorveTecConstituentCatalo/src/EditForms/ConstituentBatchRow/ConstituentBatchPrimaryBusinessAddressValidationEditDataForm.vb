' Workflow activity for the primary business address validation form of a constituent batch row.
' ExecuteDataFormLoad fetches the form data for a record id through the generated web API client.
' AssignValuesToFormData then copies bound address arguments from the workflow context onto that
' data object. The three CatalogSpec properties return fixed strings that identify the form by
' name, description and record type.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchPrimaryBusinessAddressValidationEditDataForm")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchPrimaryBusinessAddressValidationEditDataForm
		Inherits EditForm(Of ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)

		''' <summary>
		''' Each address field is an optional input; leaving it unbound keeps whatever value the
		''' form data already holds for that field.
		''' </summary>
		Public Overloads Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of Guid?)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of Guid?)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)

		Public Overloads Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)

		''' <summary>
		''' Copies only the arguments that have an expression bound, so a partial update is
		''' possible: binding just CITY changes the city and leaves the other seven fields as
		''' loaded.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)
			' A bound expression that evaluates to Nothing still assigns, so it clears the
			' nullable country id rather than skipping it.
			If PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			If PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			If PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			If PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			If PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			If PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			If PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			If PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
		End Sub

		''' <summary>
		''' The Global-qualified path is needed because the client class shares this activity's
		''' simple name; an unqualified reference could resolve to this class instead of the web API
		''' client.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' These catalog values are constant literals, so renaming the form means editing the
		''' strings here.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Primary Business Address Validation Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Used to retrieve and save data when validating the primary business addresses."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
	End Class

End Namespace
