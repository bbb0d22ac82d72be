' A workflow activity for editing a constituent financial account record. ExecuteDataFormLoad
' fetches the record's form data through the web service provider by record ID.
' AssignValuesToFormData then copies each bound workflow argument onto a form data instance, field
' by field. The catalog properties return fixed strings that name and describe the form and its
' record type.
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentFinancialAccount

Namespace EditForms.ConstituentFinancialAccount

	''' <summary>
	''' Add/Edit a constituent account.
	''' </summary>
	<Designer(GetType(EditFormDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentFinancialAccountEditForm3")> _
	Public NotInheritable Class ConstituentFinancialAccountEditForm3
		Inherits EditForm(Of ConstituentFinancialAccountEditForm3Data)


		Public Property ACCOUNTNAME As InArgument(Of String)
		''' <summary>
		''' The ID of the financial institution chosen from a look up feed.
		''' </summary>
		Public Property FINANCIALINSTITUTIONID As InArgument(Of Guid?)
		Public Property ACCOUNTNUMBER As InArgument(Of String)
		''' <summary>
		''' The account type and EFT status arguments use enums nested in the form data class, so
		''' they can only carry values those enums define.
		''' </summary>
		Public Property ACCOUNTTYPE As InArgument(Of ConstituentFinancialAccountEditForm3Data.ACCOUNTTYPEVALUES)
		Public Property EFTSTATUSCODE As InArgument(Of ConstituentFinancialAccountEditForm3Data.EFTSTATUSCODEVALUES)


		''' <summary>
		''' Assigns values from the properties to the data form data bound.
		''' </summary>
		''' <param name="context">The activity context.</param>
		''' <param name="fd">The form data to assign values from.</param>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentFinancialAccountEditForm3Data)
			' An argument left unbound in the workflow has no Expression, so its field keeps
			' whatever value fd already holds and only bound arguments overwrite. For example, if
			' only ACCOUNTNAME is bound, the other four fields stay untouched.
			If (ACCOUNTNAME.Expression IsNot Nothing) Then
				fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
			End If
			' A bound argument that evaluates to Nothing is still assigned, so it clears the
			' institution ID on fd rather than leaving the old value.
			If (FINANCIALINSTITUTIONID.Expression IsNot Nothing) Then
				fd.FINANCIALINSTITUTIONID = FINANCIALINSTITUTIONID.Get(context)
			End If
			If (ACCOUNTNUMBER.Expression IsNot Nothing) Then
				fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
			End If
			If (ACCOUNTTYPE.Expression IsNot Nothing) Then
				fd.ACCOUNTTYPE = ACCOUNTTYPE.Get(context)
			End If
			If (EFTSTATUSCODE.Expression IsNot Nothing) Then
				fd.EFTSTATUSCODE = EFTSTATUSCODE.Get(context)
			End If
		End Sub

		''' <summary>
		''' Delegates to the shared LoadData method of the web API client form class, passing the
		''' provider and record ID through unchanged. The activity context is not used here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentFinancialAccountEditForm3Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentFinancialAccount.ConstituentFinancialAccountEditForm3.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' The name, description and record type are constant catalog metadata and do not depend on
		''' the loaded record.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Financial Account Edit Form 3"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is use to edit a constituent account."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Financial Account"
			End Get
		End Property
	End Class

End Namespace
