' Defines a workflow activity that both loads and fills in the data for adding a
' group-to-individual relationship record. Twelve input arguments mirror fields of
' RelationshipGroupToIndividualAddFormData. ExecuteDataFormLoad gets that data through the web API
' client for a context record id. AssignValuesToFormData copies every bound argument onto it. The
' four read-only catalog properties return fixed strings naming the form and its record types, and
' everything else comes from AddForm(Of RelationshipGroupToIndividualAddFormData).
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports System.Activities

Namespace AddForms.Relationship

	''' <summary>This form is used to add a constituent group to individual relationship record.</summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToIndividualAddForm")> _
	Public NotInheritable Class RelationshipGroupToIndividualAddForm
		Inherits AddForm(Of RelationshipGroupToIndividualAddFormData)

		''' <summary>
		''' Each argument is typed to match its form-data field, and most are nullable, so a bound
		''' expression can also supply an empty Guid, date or flag.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property STARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

		Public Property ENDDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

		Public Property COMMENTS As InArgument(Of System.String)

		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Unlike the other numeric and flag arguments, the two match factors are plain Decimal, so
		''' when bound they always deliver a number, never Nothing.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))


		''' <summary>
		''' Copies only arguments that have an expression attached; an unbound argument leaves the
		''' matching field of fd as it was. For example, with only STARTDATE and COMMENTS bound,
		''' those two fields are overwritten and the other ten keep their earlier values.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipGroupToIndividualAddFormData)

			If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
				fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
			End If

			If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
			End If

			If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
			End If

			If Me.STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If

			If Me.ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = Me.ENDDATE.Get(context)
			End If

			' A bound expression that evaluates to Nothing still passes this check, so fd.COMMENTS
			' is then cleared rather than kept.
			If Me.COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = Me.COMMENTS.Get(context)
			End If

			If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If

			If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If

			If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If

			If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If

		End Sub

		''' <summary>
		''' Hands loading to the web API client's LoadData, passing the service provider and context
		''' record id through unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToIndividualAddFormData
			' The Global path is needed because this activity class has the same name as the
			' client class in the imported namespace.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToIndividualAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Group to Individual Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add a constituent group to individual relationship record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

End Namespace
