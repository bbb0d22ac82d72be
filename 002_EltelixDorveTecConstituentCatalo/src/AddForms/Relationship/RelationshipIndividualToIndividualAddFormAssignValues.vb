#Region "Namespaces"

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

#End Region 'Namespaces

Namespace AddForms.Relationship
''' <summary>
''' Sets the individual to individual relationship entity record properties.
''' </summary>
<GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToIndividualAddForm (Assign Values)")> _
Public NotInheritable Class RelationshipIndividualToIndividualAddFormAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddFormData)
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with constituent data.
	''' </summary>
	Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with relationship ids to the relationship id.
	''' </summary>
	Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with constituent data.
	''' </summary>
	Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with flag for spouse identified through this relationship.  The related (reciprocal) relationship to this one will be created with ISSPOUSE=TRUE as well, if this value is true.
	''' </summary>
	Public Property ISSPOUSE As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with date values that distinguish the start date of the relationship.  This value is formatted in ISO 8601:2004 format.
	''' </summary>
	Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with date values that distinguish the end date of the relationship.  This value is formatted in ISO 8601:2004 format.
	''' </summary>
	Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with bit indicator from the primary entity record to track if a soft credit relationship should be created to the primary constituent.
	''' </summary>
	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with decimal percent value between zero and one defining the percentage of a soft credit associated with the website relationship from the primary record. It can be null or zero.
	''' </summary>
	Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with bit indicator from the related entity record to track if a soft credit relationship should be created to the reciprocal constituent.
	''' </summary>
	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with decimal percent value between zero and one defining the percentage of a soft credit associated with the website relationship from the related record. It can be null or zero.
	''' </summary>
	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with unique values that represent a specified recognition type of the primary constituent.
	''' </summary>
	Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with unique values that represent a specified recognition type of the related constituent.
	''' </summary>
	Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
	Public Property COPYCONTACTINFO As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Causes adding of default security groups to be skipped
	''' </summary>
	Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with a boolean indicator that sets the primary constituent and the related constituent as members of the same household.
	''' </summary>
	Public Property MEMBERSOFSAMEHOUSEHOLD As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Populates the RELATIONSHIP entity record of the addform with any comments the user may have added about the relationship.
	''' </summary>
	Public Property COMMENTS As InArgument(Of String)
	''' <summary>
	''' Causes the the spouse relationships created by the addform to be marked as the marriage relationship.
	''' </summary>
	Public Property MARRIAGERELATIONSHIPID As InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' Causes derived activity types to assign their values to the form data via property assignments.
	''' </summary> 
	''' <param name="context">The activity context.</param>
	''' <param name="fd">The form data.</param>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddFormData)
		' Each value is copied only when the argument is bound to an expression, so an unbound
		' argument leaves the form data value as it was. A bound expression that yields Nothing
		' still overwrites it with Nothing.
		If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
		If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
		If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
		' The spouse flag is copied on its own. This step does not check that it agrees with
		' MARRIAGERELATIONSHIPID.
		If ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
		' Start and end dates are copied separately, and no start-before-end check is made here.
		If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
		If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
		If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		' This argument is a plain Decimal rather than a nullable one, so a bound expression
		' always writes a number, never Nothing. An unbound argument leaves the form value
		' untouched.
		If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		' As with the primary factor, a bound expression always writes a number and an unbound one
		' leaves the value alone. The zero-to-one range in the property comment is not checked in
		' this step.
		If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
		If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		' This is copied under the same bound-only rule as the other arguments.
		If COPYCONTACTINFO.Expression IsNot Nothing Then fd.COPYCONTACTINFO = COPYCONTACTINFO.Get(context)
		If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
		If MEMBERSOFSAMEHOUSEHOLD.Expression IsNot Nothing Then fd.MEMBERSOFSAMEHOUSEHOLD = MEMBERSOFSAMEHOUSEHOLD.Get(context)
		' A bound expression that yields Nothing writes Nothing, not an empty string.
		If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
		' This is copied whether or not ISSPOUSE is set, so a marriage link can reach the form
		' data without the spouse flag.
		If MARRIAGERELATIONSHIPID.Expression IsNot Nothing Then fd.MARRIAGERELATIONSHIPID = MARRIAGERELATIONSHIPID.Get(context)
	End Sub 
End Class
End Namespace
