' Exposes the organization information edit data form as two workflow activities over the same
' OrganizationInformationEditDataFormData type. The full form activity loads a record through the
' web API client's shared LoadData, using the provider and record id its base class passes in. It
' then copies any bound input arguments onto that data object. The Assign Values activity performs
' only the copying step, on a data object handed to it by its base class. Both classes declare the
' same eight arguments, so a field added to the data form needs a property and an assignment in
' each.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace EditForms.OrganizationInformation


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationInformationEditDataForm")> _
	Public NotInheritable Class OrganizationInformationEditDataForm
		Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData)

		''' <summary>
		''' There is one input argument per data form field, each read only in
		''' AssignValuesToFormData below. Each argument's type matches the field it fills, so
		''' STATEID is a nullable Guid and the other seven are strings.
		''' </summary>
		Public Property NAME() As InArgument(Of System.String)
		Public Property ADDRESSBLOCK() As InArgument(Of System.String)
		Public Property CITY() As InArgument(Of System.String)
		Public Property STATEID() As InArgument(Of System.Guid?)
		Public Property POSTCODE() As InArgument(Of System.String)
		Public Property PHONENUMBER() As InArgument(Of System.String)
		Public Property WEBADDRESS() As InArgument(Of System.String)
		Public Property EIN() As InArgument(Of System.String)

		''' <summary>
		''' Copies only arguments that are bound to an expression in the workflow; an unbound
		''' argument leaves its field on fd as it already was. For example, binding just CITY to
		''' "Springfield" writes fd.CITY and keeps the other seven fields unchanged.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData)

			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
			End If

			If ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If

			If CITY.Expression IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If

			' A bound STATEID whose expression yields Nothing does assign Nothing and clears the
			' state, which differs from leaving the argument unbound.
			If STATEID.Expression IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If

			If POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If

			If PHONENUMBER.Expression IsNot Nothing Then
				fd.PHONENUMBER = PHONENUMBER.Get(context)
			End If

			If WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = WEBADDRESS.Get(context)
			End If

			If EIN.Expression IsNot Nothing Then
				fd.EIN = EIN.Get(context)
			End If

		End Sub


		''' <summary>
		''' The call is fully qualified because, inside this class, the bare name
		''' OrganizationInformationEditDataForm would resolve to the activity itself rather than to
		''' the client class that owns LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataForm.LoadData(provider, recordId)
		End Function


		''' <summary>
		''' The three catalog properties return fixed strings that identify the spec this activity
		''' wraps. The Assign Values class below overrides none of them.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Information Edit Data Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits organization information"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Organization Information"
			End Get
		End Property


	End Class


	''' <summary>
	''' Uses the same argument list and the same bound-only copying rule as the form activity above,
	''' but does no loading and supplies no catalog metadata. Keep both argument lists in step when
	''' fields change.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationInformationEditDataForm (Assign Values)")> _
	Public NotInheritable Class OrganizationInformationEditDataFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData)

		Public Property NAME() As InArgument(Of System.String)
		Public Property ADDRESSBLOCK() As InArgument(Of System.String)
		Public Property CITY() As InArgument(Of System.String)
		Public Property STATEID() As InArgument(Of System.Guid?)
		Public Property POSTCODE() As InArgument(Of System.String)
		Public Property PHONENUMBER() As InArgument(Of System.String)
		Public Property WEBADDRESS() As InArgument(Of System.String)
		Public Property EIN() As InArgument(Of System.String)

		''' <summary>
		''' With only NAME and EIN bound, exactly those two fields are written. Each value is
		''' evaluated through the given context, so this must run within that activity's execution.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData)

			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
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

			If PHONENUMBER.Expression IsNot Nothing Then
				fd.PHONENUMBER = PHONENUMBER.Get(context)
			End If

			If WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = WEBADDRESS.Get(context)
			End If

			If EIN.Expression IsNot Nothing Then
				fd.EIN = EIN.Get(context)
			End If

		End Sub

	End Class

End Namespace
