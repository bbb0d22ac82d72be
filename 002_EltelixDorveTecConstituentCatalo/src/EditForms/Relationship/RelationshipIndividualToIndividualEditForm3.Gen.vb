' Two workflow activities map the fields of an individual-to-individual relationship edit form
' from workflow arguments onto a form data object. Each field is an optional InArgument property,
' and both classes copy a field only when a workflow author has bound an expression to it. The
' assign-values activity does only that mapping, on a form data instance its base class passes in.
' The edit form activity repeats the same sixteen arguments and mapping. It also loads the stored
' form data for a record id through the web API client and reports catalog metadata describing the
' form.
#Region "Relationship"
Imports System
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Namespace EditForms.Relationship
	''' <summary>
	''' The toolbox attribute names the embedded icon resource and the label shown in the designer.
	''' This class has no load step of its own; it only writes argument values onto form data
	''' supplied by the FormDataAssignValues base.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToIndividualEditForm3 (Assign Values)")>  _
	Public NotInheritable Class RelationshipIndividualToIndividualEditForm3AssignValues
        Inherits FormDataAssignValues(Of RelationshipIndividualToIndividualEditForm3Data)
    
    	''' <summary>
    	''' The Guid is nullable, so a bound expression can yield Nothing. That Nothing is then
    	''' written to the field, clearing it. This is different from leaving the argument unbound,
    	''' which leaves the field untouched.
    	''' </summary>
    	Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property ISSPOUSE As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))
    	
    	Public Property ENDDATE As InArgument(Of System.Nullable(Of Date))
    	
    	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    	
    	''' <summary>
    	''' The argument is a plain Decimal rather than a nullable one, so a bound expression always
    	''' delivers a number and cannot clear this field.
    	''' </summary>
    	Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    	
    	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    	
    	Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	''' <summary>
    	''' The String argument is copied as is, so a bound expression returning Nothing or an empty
    	''' string replaces whatever comment the form data held.
    	''' </summary>
    	Public Property COMMENTS As InArgument(Of String)
    	
    	Public Property MEMBERSOFSAMEHOUSEHOLD As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property COPYCONTACTINFO As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property IS_NEW_SPOUSE As InArgument(Of System.Nullable(Of Boolean))
    	
        ''' <summary>
        ''' Each statement tests the argument's Expression rather than its value. An argument bound
        ''' to an expression that evaluates to Nothing therefore still overwrites its field, while
        ''' an unbound argument leaves the field as it was. For example, binding only COMMENTS
        ''' changes that one field and the other fifteen keep their prior values. Every property
        ''' must hold an InArgument instance, because reading Expression on Nothing raises a
        ''' NullReferenceException.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipIndividualToIndividualEditForm3Data)
            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			If ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
			If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
			If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
			If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
			If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
			If MEMBERSOFSAMEHOUSEHOLD.Expression IsNot Nothing Then fd.MEMBERSOFSAMEHOUSEHOLD = MEMBERSOFSAMEHOUSEHOLD.Get(context)
			If COPYCONTACTINFO.Expression IsNot Nothing Then fd.COPYCONTACTINFO = COPYCONTACTINFO.Get(context)
			If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			If IS_NEW_SPOUSE.Expression IsNot Nothing Then fd.IS_NEW_SPOUSE = IS_NEW_SPOUSE.Get(context)
        End Sub
    End Class
	''' <summary>
	''' The Designer attribute attaches the EditFormDesigner to this activity in the workflow
	''' designer. The toolbox attribute gives it a different icon and label from the assign-values
	''' class above.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualEditForm3"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
	Public NotInheritable Class RelationshipIndividualToIndividualEditForm3
		Inherits EditForm(Of RelationshipIndividualToIndividualEditForm3Data)
        
    	''' <summary>
    	''' These sixteen arguments mirror the assign-values class one for one. Adding or renaming a
    	''' form field means changing both classes and both mapping methods to keep them consistent.
    	''' </summary>
    	Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property ISSPOUSE As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))
    	
    	Public Property ENDDATE As InArgument(Of System.Nullable(Of Date))
    	
    	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    	
    	''' <summary>
    	''' As in the assign-values class, a non-nullable Decimal argument cannot carry Nothing, so
    	''' binding it always sets a numeric match factor.
    	''' </summary>
    	Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    	
    	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    	
    	Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    	
    	Public Property COMMENTS As InArgument(Of String)
    	
    	Public Property MEMBERSOFSAMEHOUSEHOLD As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property COPYCONTACTINFO As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
    	
    	Public Property IS_NEW_SPOUSE As InArgument(Of System.Nullable(Of Boolean))
    	
        ''' <summary>
        ''' The mapping is the same as in the assign-values class, with the same rule: only
        ''' arguments with a bound expression overwrite fields on the form data passed in.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipIndividualToIndividualEditForm3Data)
            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			If ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
			If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
			If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
			If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
			If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
			If MEMBERSOFSAMEHOUSEHOLD.Expression IsNot Nothing Then fd.MEMBERSOFSAMEHOUSEHOLD = MEMBERSOFSAMEHOUSEHOLD.Get(context)
			If COPYCONTACTINFO.Expression IsNot Nothing Then fd.COPYCONTACTINFO = COPYCONTACTINFO.Get(context)
			If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
			If IS_NEW_SPOUSE.Expression IsNot Nothing Then fd.IS_NEW_SPOUSE = IS_NEW_SPOUSE.Get(context)
        End Sub
        
        ''' <summary>
        ''' This fetches the stored form data for the given record id using the supplied service
        ''' provider. The Global-qualified path is required because this namespace declares its own
        ''' class named RelationshipIndividualToIndividualEditForm3. Inside this class, the
        ''' unqualified name would resolve to the activity itself rather than to the web API client
        ''' class that provides LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipIndividualToIndividualEditForm3Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToIndividualEditForm3.LoadData(provider, recordId)
        End Function
        
        ''' <summary>
        ''' The catalog name returned here is a fixed string, so it must match the catalog spec name
        ''' exactly if other code looks the form up by it.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Relationship Individual to Individual Edit Form 3"
            End Get
        End Property
        
        ''' <summary>
        ''' A fixed human-readable description of the form, reported alongside the name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used for editing an individual to individual relationship record."
            End Get
        End Property
        
        ''' <summary>
        ''' The record type returned here ties the form to Relationship records. An edit form given
        ''' a record id of another type would be using the wrong form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property
        
    End Class
End Namespace
#End Region
