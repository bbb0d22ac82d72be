' Defines two workflow activities for the add form that records a relationship from an individual
' to a constituent group. RelationshipIndividualToGroupAddForm gets its form data from the web API
' client's LoadData call, keyed by the context record ID. It also exposes twelve optional workflow
' arguments that can overwrite single fields of that data.
' RelationshipIndividualToGroupAddFormAssignValues has the same twelve arguments and the same copy
' logic but performs no load; it only edits a form data object it is handed. In both classes a
' field changes only when its argument is bound to an expression, so unbound fields keep whatever
' value the data already held.
Imports System
Imports System.Data
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Text.RegularExpressions

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship

	''' <summary>
	''' The designer and toolbox attributes attach this activity to the workflow designer under the
	''' image resource name and display name given here. The generic base is typed to
	''' RelationshipIndividualToGroupAddFormData, which fixes the type used by both overridden
	''' members below.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToGroupAddForm")> _
	Public NotInheritable Class RelationshipIndividualToGroupAddForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddFormData)

		''' <summary>
		''' Each argument mirrors the form data property of the same name and type; whether that
		''' property is touched depends only on whether an expression is bound in the workflow.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property ENDDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property COMMENTS As InArgument(Of String)
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' Unlike the Guid, date and Boolean arguments, the two match factors are plain Decimal.
		''' Once bound, they always write a number and cannot pass Nothing to clear the field;
		''' leaving them unbound is the only way to keep the loaded value.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

		''' <summary>
		''' Walks the twelve arguments, testing Expression before calling Get so that an argument
		''' left empty in the designer never replaces the existing value. Each InArgument property
		''' must itself be non-Nothing, because its Expression is read without a check. The fields
		''' are independent, so the order of the blocks has no effect on the result.
		''' </summary>
		Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddFormData)
			If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If

			If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If

			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If

			' Example: with STARTDATE unbound, fd.STARTDATE keeps its loaded date. With STARTDATE
			' bound to an expression that evaluates to Nothing, the test passes and fd.STARTDATE
			' is set to Nothing, clearing it.
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If

			If ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If

			' A bound expression yielding an empty string replaces any existing comment text with
			' that empty string; no trimming or check is made.
			If COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = COMMENTS.Get(context)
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

		''' <summary>
		''' Hands the load to the client's shared LoadData, passing the web service provider and the
		''' context record ID unchanged. No argument values are applied here, and whatever LoadData
		''' returns is handed back as is.
		''' </summary>
		Protected Overloads Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddForm.LoadData(provider, contextRecordId)
			Return fd
		End Function

		#Region "Catalog Spec Properties"
		''' <summary>
		''' The four catalog spec properties return fixed strings on every read: the record type is
		''' Relationship, while the context record type is Constituent.
		''' </summary>
		Public overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Individual to Group Add Form"
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add an individual to constituent group relationship record."
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		#End Region
	End Class

	''' <summary>
	''' Use this assign values activity to implement business logic for the data form.
	''' </summary>
	''' <remarks>
	''' Rules can be inserted to perform additional processing.  Rule conditions can make use of the following properties:
	'''   FormData 
	'''       - Returns the data form data.  Read only.
	'''   PreviousFormData 
	'''       - Returns the data form data prior to assign values activity.  Read only.
	''' </remarks>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToGroupAddForm (Assign Values)")> _
	Public NotInheritable Class RelationshipIndividualToGroupAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddFormData)

		''' <summary>
		''' These mirror the add form activity's arguments in name and type; supporting a new form
		''' data field in both activities means adding its argument and copy block in each class.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property ENDDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property COMMENTS As InArgument(Of String)
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

		''' <summary>
		''' Uses the same conditional copy as the add form activity: only bound arguments are
		''' evaluated and written into fd, so this activity can adjust a few fields and leave the
		''' rest as they arrived.
		''' </summary>
		Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddFormData)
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
	End Class
End Namespace
