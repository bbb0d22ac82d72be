' Defines a workflow activity that only writes bound arguments onto form data, with no load call
' and no catalog spec properties. Its nine arguments and its copy logic match the
' student-to-individual add form activity, field for field. A field added to the form data must
' therefore be added in both places to stay settable from either activity.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StudentToIndividualRelationshipAddDataForm (Assign Values)")>
	<Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class StudentToIndividualRelationshipAddDataFormAssignValues
	Inherits FormDataAssignValues(Of StudentToIndividualRelationshipAddDataFormData)
		''' <summary>
		''' Same nullable arguments as the main form activity. An argument left unbound means "keep
		''' the current value", not "clear it".
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument (Of Global.System.Nullable(Of Global.System.Guid))
		Public Property RECIPROCALTYPECODEID As InArgument (Of Global.System.Nullable(Of Global.System.Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument (Of Global.System.Nullable(Of Global.System.Guid))
		Public Property ISSPOUSE As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property COPYPRIMARYINFORMATION As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property SKIP_ADDING_SITES As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property COMMENTS As InArgument (Of String)
		Public Property ISEMERGENCYCONTACT As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		''' <summary>
		''' Writes each bound argument into fd in declaration order. It neither reads nor resets
		''' unbound fields, so fd keeps whatever values it had before.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As StudentToIndividualRelationshipAddDataFormData)
		' An argument bound to an expression that yields Nothing still reaches this assignment and
		' writes Nothing, clearing that field in fd.
		If Not RECIPROCALCONSTITUENTID.Expression Is Nothing Then
			fd.RECIPROCALCONSTITUENTID  = RECIPROCALCONSTITUENTID.Get(context)
		End If
		If Not RECIPROCALTYPECODEID.Expression Is Nothing Then
			fd.RECIPROCALTYPECODEID  = RECIPROCALTYPECODEID.Get(context)
		End If
		If Not RELATIONSHIPTYPECODEID.Expression Is Nothing Then
			fd.RELATIONSHIPTYPECODEID  = RELATIONSHIPTYPECODEID.Get(context)
		End If
		If Not ISSPOUSE.Expression Is Nothing Then
			fd.ISSPOUSE  = ISSPOUSE.Get(context)
		End If
		If Not COPYPRIMARYINFORMATION.Expression Is Nothing Then
			fd.COPYPRIMARYINFORMATION  = COPYPRIMARYINFORMATION.Get(context)
		End If
		If Not SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then
			fd.SKIP_ADDING_SECURITYGROUPS  = SKIP_ADDING_SECURITYGROUPS.Get(context)
		End If
		If Not SKIP_ADDING_SITES.Expression Is Nothing Then
			fd.SKIP_ADDING_SITES  = SKIP_ADDING_SITES.Get(context)
		End If
		' COMMENTS follows the same bound-only rule even though its type is String rather than a
		' Nullable.
		If Not COMMENTS.Expression Is Nothing Then
			fd.COMMENTS  = COMMENTS.Get(context)
		End If
		If Not ISEMERGENCYCONTACT.Expression Is Nothing Then
			fd.ISEMERGENCYCONTACT  = ISEMERGENCYCONTACT.Get(context)
		End If
		End Sub
	End Class
End Namespace
