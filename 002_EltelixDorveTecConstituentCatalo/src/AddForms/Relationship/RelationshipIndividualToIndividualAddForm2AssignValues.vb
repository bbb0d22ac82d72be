' Defines a workflow activity that copies values supplied by the workflow into a relationship
' add-form data object. Each public argument matches a field of that object with the same name.
' The overridden method receives the form data from the base class, reads each argument from the
' activity context, and writes it into the object. A field is written only when its argument has
' an expression bound, so unbound arguments leave the form data's current value as it is.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship

	''' <summary>
	''' The toolbox attribute points at an embedded icon resource and sets the display label that
	''' workflow designers show for this activity.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
	 "RelationshipIndividualToIndividualAddForm2 (Assign Values)")> _
	Public NotInheritable Class RelationshipIndividualToIndividualAddForm2AssignValues
		Inherits FormDataAssignValues(Of RelationshipIndividualToIndividualAddForm2Data)

		''' <summary>
		''' The Nullable argument types let a bound expression that evaluates to Nothing clear the
		''' matching form field, which is different from leaving the argument unbound.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property ISSPOUSE As InArgument(Of Nullable(Of Boolean))
		Public Property STARTDATE As InArgument(Of Nullable(Of Date))
		Public Property ENDDATE As InArgument(Of Nullable(Of Date))
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' This match factor is a plain Decimal rather than Nullable, so a bound argument always
		''' writes a concrete number and can never clear the field.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property COPYCONTACTINFO As InArgument(Of Nullable(Of Boolean))
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' A String argument that is bound but evaluates to Nothing writes Nothing into the field,
		''' just as the Nullable arguments do.
		''' </summary>
		Public Property KEYNAME As InArgument(Of String)
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))
		Public Property MEMBERSOFSAMEHOUSEHOLD As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' Takes its inputs from the activity context, so it can only be used during activity
		''' execution, and it changes fd in place instead of returning anything.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToIndividualAddForm2Data)

			' Expression is Nothing when no value was bound in the designer, and skipping the
			' assignment in that case keeps whatever value fd already holds.
			If (RECIPROCALCONSTITUENTID.Expression IsNot Nothing) Then
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If
			If (RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If
			If (RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If
			If (ISSPOUSE.Expression IsNot Nothing) Then
				fd.ISSPOUSE = ISSPOUSE.Get(context)
			End If
			If (STARTDATE.Expression IsNot Nothing) Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If (ENDDATE.Expression IsNot Nothing) Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			If (PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			' When this argument is bound to an expression that yields 0, the field is set to 0
			' and does not keep its earlier value.
			If (PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If (RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If (RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If (PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If
			If (RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If
			If (COPYCONTACTINFO.Expression IsNot Nothing) Then
				fd.COPYCONTACTINFO = COPYCONTACTINFO.Get(context)
			End If
			If (SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing) Then
				fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			End If
			If (KEYNAME.Expression IsNot Nothing) Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If (FIRSTNAME.Expression IsNot Nothing) Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If (SKIP_ADDING_SITES.Expression IsNot Nothing) Then
				fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
			End If
			' The assignments are independent of one another, so their order has no effect on the
			' final state of fd.
			If (MEMBERSOFSAMEHOUSEHOLD.Expression IsNot Nothing) Then
				fd.MEMBERSOFSAMEHOUSEHOLD = MEMBERSOFSAMEHOUSEHOLD.Get(context)
			End If
		End Sub
	End Class
End Namespace
