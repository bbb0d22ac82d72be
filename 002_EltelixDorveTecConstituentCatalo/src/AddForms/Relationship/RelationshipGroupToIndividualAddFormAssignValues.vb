' Defines a standalone workflow activity that writes values into a
' RelationshipGroupToIndividualAddFormData without loading it. It exposes the same twelve input
' arguments as the combined add form activity. AssignValuesToFormData copies each bound one onto
' the form data it is given. Where that form data comes from and where it goes next is left to the
' FormDataAssignValues base class.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

	''' <summary> Assigns values for RelationshipGroupToIndividualAddFormData</summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToIndividualAddForm (Assign Values)")> _
	Public NotInheritable Class RelationshipGroupToIndividualAddFormAssignValues
		Inherits FormDataAssignValues(Of RelationshipGroupToIndividualAddFormData)

		''' <summary>
		''' The argument types match the form-data fields one for one, so each assignment below
		''' compiles under Option Strict On without conversion.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property STARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

		Public Property ENDDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

		Public Property COMMENTS As InArgument(Of System.String)

		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' This is a non-nullable Decimal, so a bound match factor always writes a number. To leave
		''' the field alone, the argument must stay unbound.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))


		''' <summary>
		''' Each field is guarded separately, so partial updates are possible: binding only
		''' RELATIONSHIPTYPECODEID changes that one field and leaves the other eleven untouched.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipGroupToIndividualAddFormData)

			' The test is on the binding, not on the value: a bound expression that yields Nothing
			' overwrites the field with Nothing.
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

			' This is the last guard; with no arguments bound, the method returns having changed
			' nothing.
			If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If

		End Sub

	End Class

End Namespace
