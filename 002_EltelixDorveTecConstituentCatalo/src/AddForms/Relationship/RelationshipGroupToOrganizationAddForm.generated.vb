' Workflow activity that copies values bound to its input arguments onto an existing
' RelationshipGroupToOrganizationAddFormData object. The base class FormDataAssignValues supplies
' the form data instance and calls AssignValuesToFormData with the running activity's context.
' Each property is an InArgument mapped one-to-one, by name, onto a form data field. Only
' arguments with an expression attached are written, so fields whose arguments are left unbound
' keep whatever value the form data already held.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
''' <summary>
''' Designer toolbox entry for the assign step; it edits form data in place rather than loading or
''' saving it.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToOrganizationAddForm (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToOrganizationAddFormAssignValues
	Inherits FormDataAssignValues(Of RelationshipGroupToOrganizationAddFormData)
	
	
	#Region "Properties"
	Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property STARTDATE As InArgument(Of Nullable(Of System.DateTime))
	
	Public Property ENDDATE As InArgument(Of Nullable(Of System.DateTime))
	
	Public Property COMMENTS As InArgument(Of String)
	
	Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
	
	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
	
	''' <summary>
	''' Typed as plain Decimal rather than nullable, so a bound expression always writes a number;
	''' one that evaluates to Nothing writes 0, not an empty value.
	''' </summary>
	Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	
	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
	
	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	
	Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	#End Region
	
	#Region "Methods"
	
	''' <summary>
	''' Checking Expression separates an unbound argument from one bound to an empty value: with
	''' STARTDATE unbound and ENDDATE bound to Nothing, fd.STARTDATE is left as it was while
	''' fd.ENDDATE is overwritten with Nothing.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As RelationshipGroupToOrganizationAddFormData)
		If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
			fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
		End If
		If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
			fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
		End If
		If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
			fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
		End If
		If STARTDATE.Expression IsNot Nothing Then
			fd.STARTDATE = STARTDATE.Get(context)
		End If
		If ENDDATE.Expression IsNot Nothing Then
			fd.ENDDATE = ENDDATE.Get(context)
		End If
		If COMMENTS.Expression IsNot Nothing Then
			fd.COMMENTS = COMMENTS.Get(context)
		End If
		If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
			fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
		End If
		If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
		End If
		If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		End If
	End Sub
	
	#End Region
	
End Class
End Namespace
