' Defines workflow activities that wrap relationship edit forms from the web API client. Two
' activities cover the group-to-individual form: one only copies the designer-bound input
' arguments onto existing form data, and the other also loads the record through the client's
' LoadData and copies the same arguments. Two activities cover the group-to-organization form,
' split into a save activity that adds only catalog metadata and a load activity that calls
' LoadData. Argument copying is selective: a field is written only when its argument has an
' expression bound, so unbound fields keep whatever value the form data already holds.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Imports RelationshipForms = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports WebApi = Eltelix.DorveTec.WebAPI
Imports CatalogActivities = Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

''' <summary>
''' The "(Assign Values)" label tells this activity apart in the toolbox from the full edit form
''' below, which has the same fields but also loads data.
''' </summary>
<CatalogActivities.ActivityToolboxInfo(GetType(CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToIndividualEditForm (Assign Values)")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToIndividualEditFormAssignValues
	Inherits CatalogActivities.FormDataAssignValues(Of RelationshipForms.RelationshipGroupToIndividualEditFormData)

	''' <summary>
	''' Each argument mirrors a form data field of the same name, so renaming one needs the matching
	''' rename in AssignValuesToFormData and on the form data type.
	''' </summary>
	Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))
	Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))
	Public Property STARTDATE As System.Activities.InArgument(Of Nullable(Of DateTime))
	Public Property ENDDATE As System.Activities.InArgument(Of Nullable(Of DateTime))
	Public Property COMMENTS As System.Activities.InArgument(Of String)
	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))
	''' <summary>
	''' Unlike the other value-type arguments, the two match factor arguments are plain Decimal, not
	''' Nullable, so a bound expression for them always yields a number rather than Nothing.
	''' </summary>
	Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))
	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
	Public Property PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))
	Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))

	''' <summary>
	''' Each argument goes through the same two steps: read its Expression, and only if one is
	''' bound, evaluate it with Get(context) and store the result on fd. For example, if the
	''' designer binds only STARTDATE, only fd.STARTDATE changes. If ENDDATE is bound to an
	''' expression that evaluates to Nothing, fd.ENDDATE is set to Nothing, because an unbound
	''' argument and a bound argument whose value is Nothing are handled differently.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipForms.RelationshipGroupToIndividualEditFormData)
		' The variable a is reused for every check and only serves the null test. Get is called
		' only after that test passes.
		Dim a As System.Activities.Activity = RECIPROCALTYPECODEID.Expression
		If a IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
		a = RELATIONSHIPTYPECODEID.Expression
		If a IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
		a = STARTDATE.Expression
		If a IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
		a = ENDDATE.Expression
		If a IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
		a = COMMENTS.Expression
		' COMMENTS is a String, so a bound expression that returns Nothing or an empty string
		' overwrites any existing comment.
		If a IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
		a = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
		If a IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		a = PRIMARYSOFTCREDITMATCHFACTOR.Expression
		If a IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		a = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
		If a IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		a = RECIPROCALSOFTCREDITMATCHFACTOR.Expression
		If a IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		a = PRIMARYRECOGNITIONTYPECODEID.Expression
		If a IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
		a = RECIPROCALRECOGNITIONTYPECODEID.Expression
		If a IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
	End Sub

End Class


''' <summary>
''' This is the full edit form activity. It uses EditFormDesigner and combines loading the record
''' with the same selective field assignment as the assign-values activity.
''' </summary>
<CatalogActivities.ActivityToolboxInfo(GetType(CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToIndividualEditForm")> _
<Designer(GetType(CatalogActivities.EditFormDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToIndividualEditForm
	Inherits CatalogActivities.EditForm(Of RelationshipForms.RelationshipGroupToIndividualEditFormData)

	''' <summary>
	''' This list must stay in step with the assign-values class above. A field added to one class
	''' and not the other would be settable in only one of the two activities.
	''' </summary>
	Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))
	Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))
	Public Property STARTDATE As System.Activities.InArgument(Of Nullable(Of DateTime))
	Public Property ENDDATE As System.Activities.InArgument(Of Nullable(Of DateTime))
	Public Property COMMENTS As System.Activities.InArgument(Of String)
	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))
	Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of Nullable(Of Boolean))
	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
	Public Property PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))
	Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of Nullable(Of Guid))

	''' <summary>
	''' This method uses the same selective copy as the assign-values class: a field is written only
	''' when its argument has a bound Expression. Unbound fields keep the values held in fd.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipForms.RelationshipGroupToIndividualEditFormData)
		Dim a As System.Activities.Activity = RECIPROCALTYPECODEID.Expression
		If a IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
		a = RELATIONSHIPTYPECODEID.Expression
		If a IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
		a = STARTDATE.Expression
		If a IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
		a = ENDDATE.Expression
		If a IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
		a = COMMENTS.Expression
		If a IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
		a = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
		If a IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		a = PRIMARYSOFTCREDITMATCHFACTOR.Expression
		If a IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		a = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
		If a IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		a = RECIPROCALSOFTCREDITMATCHFACTOR.Expression
		If a IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		a = PRIMARYRECOGNITIONTYPECODEID.Expression
		If a IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
		a = RECIPROCALRECOGNITIONTYPECODEID.Expression
		If a IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
	End Sub

	''' <summary>
	''' Delegates to the client's static LoadData, passing the provider and recordId through
	''' unchanged. The context argument is not used here, and the returned form data comes straight
	''' from the client.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebApi.DorveTecWebServiceProvider, recordId As String) As RelationshipForms.RelationshipGroupToIndividualEditFormData
		Return RelationshipForms.RelationshipGroupToIndividualEditForm.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' The catalog spec name, description and record type are fixed strings that identify which
	''' catalog form this activity represents.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Relationship Group to Individual Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This form is used for editing constituent group to individual relationship record."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			' The record type is "Relationship" for all four activities in this namespace.
			Return "Relationship"
		End Get
	End Property

End Class


''' <summary>
''' The save activity overrides only catalog metadata. Its saving behaviour comes entirely from
''' EditFormSave for the organization form data type.
''' </summary>
<CatalogActivities.ActivityToolboxInfo(GetType(CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToOrganizationEditForm (Save)")> _
<Designer(GetType(CatalogActivities.EditFormSaveDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToOrganizationEditFormSave
	Inherits CatalogActivities.EditFormSave(Of RelationshipForms.RelationshipGroupToOrganizationEditFormData)

	''' <summary>
	''' The name, description and record type repeat those of the matching load activity below, and
	''' the two should stay identical so both activities describe the same form.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Relationship Group to Organization Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This form is used for editing a constituent group to organization relationship record."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Relationship"
		End Get
	End Property

End Class


''' <summary>
''' The load half of the group-to-organization pair. Unlike the group-to-individual edit form, it
''' defines no input arguments and no assignment step.
''' </summary>
<CatalogActivities.ActivityToolboxInfo(GetType(CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipGroupToOrganizationEditForm (Load)")> _
<Designer(GetType(CatalogActivities.EditFormLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class RelationshipGroupToOrganizationEditFormLoad
	Inherits CatalogActivities.EditFormLoad(Of RelationshipForms.RelationshipGroupToOrganizationEditFormData)

	''' <summary>
	''' Uses the same delegation as the individual form's load, but calls the organization form's
	''' LoadData and returns that form's data type.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebApi.DorveTecWebServiceProvider, recordId As String) As RelationshipForms.RelationshipGroupToOrganizationEditFormData
		Return RelationshipForms.RelationshipGroupToOrganizationEditForm.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' These strings must match the save activity's strings above.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Relationship Group to Organization Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This form is used for editing a constituent group to organization relationship record."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Relationship"
		End Get
	End Property

End Class

End Namespace
