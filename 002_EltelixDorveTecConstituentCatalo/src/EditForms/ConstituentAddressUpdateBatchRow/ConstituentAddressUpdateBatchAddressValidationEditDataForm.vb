' Splits the address validation edit form for a constituent address update batch row into three
' workflow activities that share one form-data type. The Load activity fetches the data for a
' record id. The Assign Values activity overlays bound argument values onto a form-data object.
' The Save activity declares only catalog metadata here. Load and Save report the same catalog
' name, description and record type, so both identify the same form in the catalog.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.ConstituentAddressUpdateBatchRow
	''' <summary>
	''' The toolbox registration and EditFormSaveDesigner attach the save activity to the designer.
	''' It declares no save logic of its own beyond the catalog strings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","ConstituentAddressUpdateBatchAddressValidationEditDataForm (Save)")>  _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>  _
	Public NotInheritable Class ConstituentAddressUpdateBatchAddressValidationEditDataFormSave
		Inherits EditFormSave(Of WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataFormData)
		
		''' <summary>
		''' These three strings match the Load class exactly. Changing one without the other would
		''' make the two activities describe the same form differently.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Address Update Batch Address Validation Edit Data Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Used to retrieve and save data when validating addresses."
			End Get
		End Property	
	
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Address Update Batch Row"
			End Get
		End Property
	End Class

	''' <summary>
	''' Registered with EditFormLoadDesigner and its own toolbox icon, so the load step appears in
	''' the toolbox separately from save and assign.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png","ConstituentAddressUpdateBatchAddressValidationEditDataForm (Load)")>  _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>  _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
	Public NotInheritable Class ConstituentAddressUpdateBatchAddressValidationEditDataFormLoad 
		Inherits EditFormLoad(Of WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataFormData)
	
		Protected Overrides Function ExecuteDataFormLoad( _
				context As CodeActivityContext, _
				provider As DorveTecWebServiceProvider, _
				recordId As String) As WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataFormData
			' The provider and record id go straight to the client's LoadData, and the result is
			' returned as is. The activity context is not read here.
			Dim fd As WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataFormData = WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataForm.LoadData(provider, recordId)
			Return fd
		End Function
	
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Address Update Batch Address Validation Edit Data Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Used to retrieve and save data when validating addresses."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Address Update Batch Row"
			End Get
		End Property
	End Class

	''' <summary>
	''' Unlike the load and save classes, this class has no designer attribute. It declares no load
	''' step of its own and only writes into the form-data object it is handed.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","ConstituentAddressUpdateBatchAddressValidationEditDataForm (Assign Values)")>  _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentAddressUpdateBatchAddressValidationEditDataFormAssignValues
		Inherits FormDataAssignValues(Of WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataFormData)
		
		''' <summary>
		''' There is one argument per address field, either nullable or String. A bound expression
		''' that yields Nothing clears its field, while an unbound argument leaves the field
		''' untouched.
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
		
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchAddressValidationEditDataFormData)
			' Each field is written only when its argument has an expression bound, so a workflow
			' can change just part of the address. For instance, binding only CITY and POSTCODE
			' updates those two fields and keeps the other nine as they were in the form data.
			If (Me.COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
			If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			If (Me.CITY.Expression IsNot Nothing) Then fd.CITY = Me.CITY.Get(context)
			If (Me.STATEID.Expression IsNot Nothing) Then fd.STATEID = Me.STATEID.Get(context)
			If (Me.POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
			If (Me.CART.Expression IsNot Nothing) Then fd.CART = Me.CART.Get(context)
			If (Me.DPC.Expression IsNot Nothing) Then fd.DPC = Me.DPC.Get(context)
			If (Me.LOT.Expression IsNot Nothing) Then fd.LOT = Me.LOT.Get(context)
			If (Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
			If (Me.CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
			If (Me.COUNTYCODEID.Expression IsNot Nothing) Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
		End Sub
	End Class

End Namespace
