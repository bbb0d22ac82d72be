' Defines four workflow activities for the address update batch row commit edit forms. The Assign
' Values activity and the first edit form activity share one rule: a bound argument is copied onto
' the form data object, and an unbound one is skipped. The first edit form activity also loads its
' data through the web API client's LoadData, using the provider and record id it is given. The
' second form is split in two: a Load activity that only fetches data, and a Save activity that
' adds nothing beyond catalog metadata. Each activity reports the same description and record
' type.
Imports System.ComponentModel
Imports clr = System.ComponentModel
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address

#Region "ConstituentAddressUpdateBatchRowCommitEditForm (Assign Values)"

	''' <summary>
	''' Activity with ten optional input arguments, one per form data field, that writes onto an
	''' existing form data instance without loading or saving it.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditFormAssignValues
	:	Inherits FormDataAssignValues(Of ConstituentAddressUpdateBatchRowCommitEditFormData)

		#Region "ADDRESSTYPECODEID Argument"
		''' <summary>
		''' Nullable Guid, so a bound expression may evaluate to Nothing, which is then written to
		''' the form data as Nothing.
		''' </summary>
		Public Property ADDRESSTYPECODEID As InArgument(Of System.Guid?)
		#End Region 

		#Region "COUNTRYID Argument"
		Public Property COUNTRYID As InArgument(Of System.Guid?)
		#End Region 

		#Region "ADDRESSBLOCK Argument"
		Public Property ADDRESSBLOCK As InArgument(Of String)
		#End Region 

		#Region "CITY Argument"
		Public Property CITY As InArgument(Of String)
		#End Region 

		#Region "STATEID Argument"
		Public Property STATEID As InArgument(Of System.Guid?)
		#End Region 

		#Region "POSTCODE Argument"
		Public Property POSTCODE As InArgument(Of String)
		#End Region 

		#Region "ISPRIMARY Argument"
		''' <summary>
		''' The three-state Boolean? lets a bound expression set True, False or Nothing, while
		''' leaving the argument unbound keeps whatever the form data already holds.
		''' </summary>
		Public Property ISPRIMARY As InArgument(Of Boolean?)
		#End Region 

		#Region "DONOTMAIL Argument"
		Public Property DONOTMAIL As InArgument(Of Boolean?)
		#End Region 

		#Region "UPDATEMATCHINGSPOUSEADDRESSES Argument"
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
		#End Region 

		#Region "VALIDATEONLY Argument"
		Public Property VALIDATEONLY As InArgument(Of Boolean?)
		#End Region 

		#Region "AssignValuesToFormData"

		''' <summary>
		''' Callback to allow the derived class to assign values onto the form data.
		''' </summary>
		''' <param name="context">The current <see cref="CodeActivityContext"/>.</param>
		''' <param name="fd">The form data instance on which to assign values.</param>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentAddressUpdateBatchRowCommitEditFormData)

			' The test is on whether an expression is bound, not on the value it yields. For
			' example, with only CITY bound to "Springfield", CITY is overwritten and the other
			' nine fields keep their loaded values. A CITY expression that yields Nothing would
			' still overwrite. Each argument property must hold an InArgument instance, because
			' its expression is read directly.
			If ADDRESSTYPECODEID.expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			If COUNTRYID.expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
			If ADDRESSBLOCK.expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			If CITY.expression IsNot Nothing Then fd.CITY = CITY.Get(context)
			If STATEID.expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
			If POSTCODE.expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
			If ISPRIMARY.expression IsNot Nothing Then fd.ISPRIMARY = ISPRIMARY.Get(context)
			If DONOTMAIL.expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
			If UPDATEMATCHINGSPOUSEADDRESSES.expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			' VALIDATEONLY is copied by the same rule as the address fields. The form data alone
			' decides what it does.
			If VALIDATEONLY.expression IsNot Nothing Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)
		End Sub

		#End Region 
	End Class

#End Region 

#Region "ConstituentAddressUpdateBatchRowCommitEditForm (Save)"

	''' <summary>
	''' Full edit form activity: the same ten arguments and the same assignment rule, plus a data
	''' load and catalog metadata.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm")> _
	<Designer(GetType(EditFormDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm
	:	Inherits EditForm(Of ConstituentAddressUpdateBatchRowCommitEditFormData)

		#Region "ADDRESSTYPECODEID Argument"
		Public Property ADDRESSTYPECODEID As InArgument(Of System.Guid?)
		#End Region 

		#Region "COUNTRYID Argument"
		Public Property COUNTRYID As InArgument(Of System.Guid?)
		#End Region 

		#Region "ADDRESSBLOCK Argument"
		Public Property ADDRESSBLOCK As InArgument(Of String)
		#End Region 

		#Region "CITY Argument"
		Public Property CITY As InArgument(Of String)
		#End Region 

		#Region "STATEID Argument"
		Public Property STATEID As InArgument(Of System.Guid?)
		#End Region 

		#Region "POSTCODE Argument"
		Public Property POSTCODE As InArgument(Of String)
		#End Region 

		#Region "ISPRIMARY Argument"
		Public Property ISPRIMARY As InArgument(Of Boolean?)
		#End Region 

		#Region "DONOTMAIL Argument"
		Public Property DONOTMAIL As InArgument(Of Boolean?)
		#End Region 

		#Region "UPDATEMATCHINGSPOUSEADDRESSES Argument"
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
		#End Region 

		#Region "VALIDATEONLY Argument"
		Public Property VALIDATEONLY As InArgument(Of Boolean?)
		#End Region 

		#Region "AssignValuesToFormData"

		''' <summary>
		''' Callback to allow the derived class to assign values onto the form data.
		''' </summary>
		''' <param name="context">The current <see cref="CodeActivityContext"/>.</param>
		''' <param name="fd">The form data instance on which to assign values.</param>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentAddressUpdateBatchRowCommitEditFormData)

			' Same field list and same bound-only rule as the Assign Values class. A field added
			' to one class needs the same argument and line in the other to keep their behaviour
			' in step.
			If ADDRESSTYPECODEID.expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			If COUNTRYID.expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
			If ADDRESSBLOCK.expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			If CITY.expression IsNot Nothing Then fd.CITY = CITY.Get(context)
			If STATEID.expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
			If POSTCODE.expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
			If ISPRIMARY.expression IsNot Nothing Then fd.ISPRIMARY = ISPRIMARY.Get(context)
			If DONOTMAIL.expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
			If UPDATEMATCHINGSPOUSEADDRESSES.expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			If VALIDATEONLY.expression IsNot Nothing Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)
		End Sub

		#End Region 
		#Region "Form Data Load Executor"
		''' <summary>
		''' Callback to execute the loading of data for the EditForm.
		''' </summary>
		''' <param name="context">The current <see cref="CodeActivityContext"/>.</param>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> with which communication can be made to the Web Api executing this EditForm.</param>
		''' <param name="recordId">The RecordId by which to query data, if applicable.</param>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentAddressUpdateBatchRowCommitEditFormData

			' Loading is delegated to the web API client's shared LoadData with the given provider
			' and record id, and the context is not used. The Global-qualified name is needed
			' because this activity class has the same simple name as the client type, so an
			' unqualified reference would resolve to the activity itself.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm.LoadData(provider, recordId)
		End Function
		#End Region 

		#Region "ConstituentAddressUpdateBatchRowCommitEditForm-Specific Catalog Info"

		''' <summary>
		''' The three catalog properties return fixed strings. The description and record type match
		''' those of the second form's activities.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Address Update Batch Row Commit Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Updates an address record in the system from a given batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Address"
			End Get
		End Property

		#End Region 
	End Class

#End Region 

#Region "ConstituentAddressUpdateBatchRowCommitEditForm2 (Load)"

	''' <summary>
	''' Load-only activity for the second form: it declares no input arguments and assigns nothing,
	''' so its output is whatever LoadData returns for the record id.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm2 (Load)")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm2Load
	:	Inherits EditFormLoad(Of ConstituentAddressUpdateBatchRowCommitEditForm2Data)

		#Region "Form Data Load Executor"
		''' <summary>
		''' Callback to execute the loading of data for the EditForm.
		''' </summary>
		''' <param name="context">The current <see cref="CodeActivityContext"/>.</param>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> with which communication can be made to the Web Api executing this EditForm.</param>
		''' <param name="recordId">The RecordId by which to query data, if applicable.</param>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentAddressUpdateBatchRowCommitEditForm2Data

			' The client type is named by its full Global path, the same way the first form's
			' loader does it. The call passes the provider and record id straight through.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm2.LoadData(provider, recordId)
		End Function
		#End Region 

		#Region "ConstituentAddressUpdateBatchRowCommitEditForm2-Specific Catalog Info"

		''' <summary>
		''' This name is repeated verbatim in the Save activity below, and the two should stay
		''' identical to describe the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Address Update Batch Row Commit Edit Form 2"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Updates an address record in the system from a given batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Address"
			End Get
		End Property

		#End Region 
	End Class

#End Region 

#Region "ConstituentAddressUpdateBatchRowCommitEditForm2 (Save)"

	''' <summary>
	''' Save activity for the second form. It adds no arguments and no assignment override, so
	''' everything beyond the catalog strings comes from EditFormSave.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm2 (Save)")> _
	<Designer(GetType(EditFormSaveDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm2Save
	Inherits EditFormSave(Of ConstituentAddressUpdateBatchRowCommitEditForm2Data)

		#Region "ConstituentAddressUpdateBatchRowCommitEditForm2-Specific Catalog Info"

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Address Update Batch Row Commit Edit Form 2"
			End Get
		End Property

		''' <summary>
		''' Same description text as the first form and the Load activity, so all four activities
		''' describe themselves identically apart from their names.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Updates an address record in the system from a given batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Address"
			End Get
		End Property

		#End Region 
	End Class

#End Region 

End Namespace
