Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Namespace EditForms.FinancialInstitution
    
	''' <summary>
	''' Workflow activity that writes caller-supplied values onto an existing
	''' FinancialInstitutionEditForm3Data. Its only state is the fifteen InArgument properties, and
	''' each one is copied to the form data property of the same name. Adding a field therefore
	''' needs both a property here and a block in the override.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FinancialInstitutionEditForm3 (Assign Values)")>  _
	Public NotInheritable Class FinancialInstitutionEditForm3AssignValues
		Inherits FormDataAssignValues(Of FinancialInstitutionEditForm3Data)
	
	
		''' <summary>
		''' Strings are copied as given, and nothing here trims, validates or length-checks the
		''' routing, account or sort code values before they reach the form data.
		''' </summary>
		Public Property FINANCIALINSTITUTION() As InArgument(Of System.String)
		Public Property BRANCHNAME() As InArgument(Of System.String)
		Public Property ROUTINGNUMBER() As InArgument(Of System.String)
		''' <summary>
		''' Nullable so a bound expression can clear the flag, not only set True or False.
		''' </summary>
		Public Property ISSPONSORINGINSTITUTION() As InArgument(Of Boolean?)
		Public Property ACCOUNTNAME() As InArgument(Of System.String)
		Public Property ACCOUNTNUMBER() As InArgument(Of System.String)
		Public Property USERNUMBER() As InArgument(Of System.String)
		Public Property ADDRESSBLOCK() As InArgument(Of System.String)
		Public Property CITY() As InArgument(Of System.String)
		''' <summary>
		''' State and country are held as Guid? ids, not names, so a bound expression has to produce
		''' the record's id.
		''' </summary>
		Public Property STATEID() As InArgument(Of Guid?)
		Public Property POSTCODE() As InArgument(Of System.String)
		Public Property COUNTRYID() As InArgument(Of Guid?)
		Public Property PHONENUMBER() As InArgument(Of System.String)
		Public Property SORTCODE() As InArgument(Of System.String)
		Public Property CLIENTNAME() As InArgument(Of System.String)

		''' <summary>
		''' A field is overwritten only when its argument has an expression bound. An unbound
		''' argument keeps the loaded value, while a bound expression that yields Nothing clears it.
		''' For example, binding STATEID to Nothing sets fd.STATEID to Nothing, but leaving STATEID
		''' unbound keeps the stored state.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm3Data)

			' The test is on Expression, not on the value Get returns, which is how an explicit
			' Nothing can clear a field while an unbound argument leaves it untouched.
			If FINANCIALINSTITUTION.Expression IsNot Nothing Then
				fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
			End If

			' Each block reads one argument and writes one field, and none depends on another, so
			' reordering the blocks does not change the result.
			If BRANCHNAME.Expression IsNot Nothing Then
				fd.BRANCHNAME = BRANCHNAME.Get(context)
			End If

			If ROUTINGNUMBER.Expression IsNot Nothing Then
				fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
			End If

			If ISSPONSORINGINSTITUTION.Expression IsNot Nothing Then
				fd.ISSPONSORINGINSTITUTION = ISSPONSORINGINSTITUTION.Get(context)
			End If

			If ACCOUNTNAME.Expression IsNot Nothing Then
				fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
			End If

			If ACCOUNTNUMBER.Expression IsNot Nothing Then
				fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
			End If

			If USERNUMBER.Expression IsNot Nothing Then
				fd.USERNUMBER = USERNUMBER.Get(context)
			End If

			If ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If

			If CITY.Expression IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If

			' STATEID and COUNTRYID are assigned independently, so binding only one can leave a
			' stored state id next to a newly bound country id.
			If STATEID.Expression IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If

			If POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If

			If COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If

			If PHONENUMBER.Expression IsNot Nothing Then
				fd.PHONENUMBER = PHONENUMBER.Get(context)
			End If

			If SORTCODE.Expression IsNot Nothing Then
				fd.SORTCODE = SORTCODE.Get(context)
			End If

			If CLIENTNAME.Expression IsNot Nothing Then
				' CLIENTNAME is the last field, so from here on fd holds the bound values for
				' bound arguments and the loaded values for all the rest.
				fd.CLIENTNAME = CLIENTNAME.Get(context)
			End If

		End Sub

	End Class
	
	''' <summary>
	''' Edit form activity for the same data. It loads the record through ExecuteDataFormLoad and
	''' applies the same fifteen arguments as the Assign Values activity. The properties and copy
	''' logic are repeated rather than shared, so a field change has to be made in both classes.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionEditForm3")>  _
	<System.ComponentModel.Designer(GetType(EditFormDesigner))>  _
	Public NotInheritable Class FinancialInstitutionEditForm3
		Inherits EditForm(Of FinancialInstitutionEditForm3Data)
		
		''' <summary>
		''' These are the same fifteen arguments as on the Assign Values activity, with matching
		''' names and types, so a workflow binds them the same way on either activity.
		''' </summary>
		Public Property FINANCIALINSTITUTION() As InArgument(Of System.String)
		Public Property BRANCHNAME() As InArgument(Of System.String)
		Public Property ROUTINGNUMBER() As InArgument(Of System.String)
		Public Property ISSPONSORINGINSTITUTION() As InArgument(Of Boolean?)
		Public Property ACCOUNTNAME() As InArgument(Of System.String)
		Public Property ACCOUNTNUMBER() As InArgument(Of System.String)
		Public Property USERNUMBER() As InArgument(Of System.String)
		Public Property ADDRESSBLOCK() As InArgument(Of System.String)
		Public Property CITY() As InArgument(Of System.String)
		Public Property STATEID() As InArgument(Of Guid?)
		Public Property POSTCODE() As InArgument(Of System.String)
		Public Property COUNTRYID() As InArgument(Of Guid?)
		Public Property PHONENUMBER() As InArgument(Of System.String)
		Public Property SORTCODE() As InArgument(Of System.String)
		Public Property CLIENTNAME() As InArgument(Of System.String)

		''' <summary>
		''' Same rule as the Assign Values activity: only arguments with a bound expression replace
		''' loaded values.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm3Data)

			' This override matches the Assign Values override block for block. Keep the two in
			' step, because a field dropped here would stay at its loaded value with no error.
			If FINANCIALINSTITUTION.Expression IsNot Nothing Then
				fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
			End If

			If BRANCHNAME.Expression IsNot Nothing Then
				fd.BRANCHNAME = BRANCHNAME.Get(context)
			End If

			If ROUTINGNUMBER.Expression IsNot Nothing Then
				fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
			End If

			If ISSPONSORINGINSTITUTION.Expression IsNot Nothing Then
				fd.ISSPONSORINGINSTITUTION = ISSPONSORINGINSTITUTION.Get(context)
			End If

			If ACCOUNTNAME.Expression IsNot Nothing Then
				fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
			End If

			If ACCOUNTNUMBER.Expression IsNot Nothing Then
				fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
			End If

			If USERNUMBER.Expression IsNot Nothing Then
				fd.USERNUMBER = USERNUMBER.Get(context)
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

			If PHONENUMBER.Expression IsNot Nothing Then
				fd.PHONENUMBER = PHONENUMBER.Get(context)
			End If

			If SORTCODE.Expression IsNot Nothing Then
				fd.SORTCODE = SORTCODE.Get(context)
			End If

			If CLIENTNAME.Expression IsNot Nothing Then
				fd.CLIENTNAME = CLIENTNAME.Get(context)
			End If

		End Sub
		
		''' <summary>
		''' Fetches the record's current values by passing provider and recordId straight to the
		''' client's LoadData. Nothing here checks recordId or the result, so whatever LoadData
		''' returns or throws comes back unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As FinancialInstitutionEditForm3Data
			' The Global qualifier is needed because this activity class has the same name as the
			' web API client class. Without it, the name would resolve to this activity, which has
			' no LoadData.
			Dim fd As FinancialInstitutionEditForm3Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm3.LoadData(provider, recordId)
			Return fd
		End Function

		
		''' <summary>
		''' These three strings identify the catalog spec the activity works against, and the
		''' designer shows them to workflow authors.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Financial Institution Edit Form 3"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a constituent financial institution."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Financial Institution"
			End Get
		End Property


	End Class

End Namespace
