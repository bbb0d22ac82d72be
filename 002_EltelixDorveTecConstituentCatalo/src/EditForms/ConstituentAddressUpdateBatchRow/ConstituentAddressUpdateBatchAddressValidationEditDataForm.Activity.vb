' Workflow activity that loads, updates and saves the address-validation data form for one
' constituent address update batch row. ExecuteDataFormLoad fetches the current form data through
' the web API client. AssignValuesToFormData then overwrites only the fields whose workflow
' arguments were bound, so unbound fields keep their loaded values. The EditForm base class calls
' both protected overrides. The three CatalogSpec properties are fixed strings naming the spec,
' its description and its record type.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports BBM=Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow

Namespace EditForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' The toolbox attribute gives the embedded icon resource and the display name shown in the
	''' workflow designer toolbox, and Designer selects EditFormDesigner for editing this activity.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchAddressValidationEditDataForm")> _
	<Designer(GetType(EditFormDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchAddressValidationEditDataForm
		Inherits EditForm(Of ConstituentAddressUpdateBatchAddressValidationEditDataFormData)
		''' <summary>
		''' Each InArgument mirrors the same-named field on the form data. Nullable types let a
		''' bound expression clear a field by yielding Nothing.
		''' </summary>
		Public Property COUNTRYID As InArgument(Of Guid?)
		Public Property ADDRESSBLOCK As InArgument(Of String)
		Public Property CITY As InArgument(Of String)
		Public Property STATEID As InArgument(Of Guid?)
		Public Property POSTCODE As InArgument(Of String)
		Public Property CART As InArgument(Of String)
		Public Property DPC As InArgument(Of String)
		Public Property LOT As InArgument(Of String)
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
		Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
		Public Property COUNTYCODEID As InArgument(Of Guid?)
		
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentAddressUpdateBatchAddressValidationEditDataFormData)
			' Checking Expression tells an unbound argument apart from one bound to Nothing. For
			' example, with CITY bound to an expression returning "Springfield" and POSTCODE
			' unbound, fd.CITY becomes "Springfield" while fd.POSTCODE keeps its loaded value.
			If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
			If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
			If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
			If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
			If Me.CART.Expression IsNot Nothing Then fd.CART = Me.CART.Get(context)
			If Me.DPC.Expression IsNot Nothing Then fd.DPC = Me.DPC.Get(context)
			If Me.LOT.Expression IsNot Nothing Then fd.LOT = Me.LOT.Get(context)
			If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
			If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
			If Me.COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
		End Sub 
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAddressUpdateBatchAddressValidationEditDataFormData
			' The BBM alias is needed because the client type has the same name as this activity.
			' Left unqualified, the name would resolve to this class instead of the web API
			' client.
			Return BBM.ConstituentAddressUpdateBatchAddressValidationEditDataForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Address Update Batch Address Validation Edit Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Used to retrieve and save data when validating addresses."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Address Update Batch Row"
			End Get
		End Property
	End Class
End Namespace
