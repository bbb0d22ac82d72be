' Two workflow activities take the fields of a household-member relationship add form as workflow
' input arguments and copy them into that form's data object. Each field is copied only when its
' argument has a bound expression, so fields left unbound keep the value the data object already
' held. The assign-values activity only fills in a data object supplied through its base-class
' override. The add-form activity also loads the starting data through the web API client for a
' context record and reports the catalog names and record types it works with. The base classes
' decide when loading and assigning run.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship

    ''' <summary>
    ''' Toolbox activity that only overwrites selected fields of an existing form data object and
    ''' has no load step or catalog metadata of its own.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToIndividualFromHouseholdMemberAddForm (Assign Values)")>
    Public NotInheritable Class RelationshipIndividualToIndividualFromHouseholdMemberAddFormAssignValues
        Inherits FormDataAssignValues(Of RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)

        ''' <summary>
        ''' Runs the same eleven guarded copies as the add-form class below, in the same order, so a
        ''' change to one list usually needs the same change in the other.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)
            ' The test is on Expression rather than on the value. A bound expression that
            ' evaluates to Nothing still clears the field, while an unbound argument leaves the
            ' existing value in place.
            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            End If
            If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            End If
            If ISSPOUSE.Expression IsNot Nothing Then
                fd.ISSPOUSE = ISSPOUSE.Get(context)
            End If
            If STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = STARTDATE.Get(context)
            End If
            If ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = ENDDATE.Get(context)
            End If
            If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            ' The match factor arguments are plain Decimal, not nullable. When bound they always
            ' write a number, so an expression yielding 0 stores 0; only leaving them unbound
            ' keeps the earlier value.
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
        ''' Each property name matches the form data field it feeds. Most are nullable so a workflow
        ''' can pass Nothing deliberately.
        ''' </summary>
        Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ISSPOUSE As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    End Class

    ''' <summary>
    ''' Activity for the full add form: it loads default data for a context record, applies the
    ''' bound arguments, and exposes the catalog spec identity through the overridden properties.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualFromHouseholdMemberAddForm")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class RelationshipIndividualToIndividualFromHouseholdMemberAddForm
        Inherits AddForm(Of RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)

        ''' <summary>
        ''' Same guarded copy as in the assign-values class. The copy must stay field-for-field
        ''' identical so both activities treat unbound arguments alike.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)
            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            End If
            If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            End If
            If ISSPOUSE.Expression IsNot Nothing Then
                fd.ISSPOUSE = ISSPOUSE.Get(context)
            End If
            If STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = STARTDATE.Get(context)
            End If
            If ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = ENDDATE.Get(context)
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
        ''' Loading is handed to the client's shared LoadData, which is given the service provider
        ''' and the context record id unchanged. The argument overrides above are then applied to
        ''' the returned object.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As RelationshipIndividualToIndividualFromHouseholdMemberAddFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualFromHouseholdMemberAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' These read-only properties return fixed strings for the base class, naming and
        ''' describing the catalog form this activity stands for.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual From Household Member Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a relationship between two individuals who are members of the same household."
            End Get
        End Property

        ''' <summary>
        ''' The form adds a record of this type, while the record whose id reaches
        ''' ExecuteDataFormLoad is of the context type below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' The context record is a constituent, so contextRecordId in ExecuteDataFormLoad
        ''' identifies a constituent record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' This list is the same as the one in the assign-values class. Adding or renaming a form
        ''' field means editing both property lists and both AssignValuesToFormData bodies.
        ''' </summary>
        Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ISSPOUSE As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' Unlike its neighbours this argument is not nullable, so a workflow cannot bind it to
        ''' Nothing to clear the match factor.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    End Class

End Namespace
