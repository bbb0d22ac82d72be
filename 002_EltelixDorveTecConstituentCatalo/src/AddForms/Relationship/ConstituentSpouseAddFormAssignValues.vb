' Copies values from workflow arguments onto a ConstituentSpouseAddFormData object, so a workflow
' can fill in the spouse add form piece by piece. Each public InArgument property matches a field
' of the form data by name and type. AssignValuesToFormData is the hook that the generic
' FormDataAssignValues base declares for this form data type, and the base supplies the context
' and the form data object. Only arguments that a workflow has bound to an expression are written,
' so fields the workflow leaves unbound keep whatever values the form data already held.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace AddForms.Relationship
    ''' <summary>
    ''' The toolbox attribute gives the activity its designer icon, taken from an embedded resource,
    ''' and its designer label. The class is sealed, so any form-specific behaviour belongs here
    ''' rather than in a subclass.
    ''' </summary>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSpouseAddForm (Assign Values)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSpouseAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentSpouseAddFormData)

        ''' <summary>
        ''' AssignValuesToFormData reads each property's Expression before calling Get, so each one
        ''' must hold an InArgument instance, even one with no expression, when that method runs.
        ''' The nullable types let a bound expression pass Nothing through to the form field.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property COPYPRIMARYINFORMATION As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' The match factors are plain Decimal rather than nullable, so a bound argument always
        ''' supplies a number, never Nothing.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)
        Public Property LASTNAME As InArgument(Of System.String)
        Public Property FIRSTNAME As InArgument(Of System.String)
        Public Property MIDDLENAME As InArgument(Of System.String)
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property NICKNAME As InArgument(Of System.String)
        Public Property MAIDENNAME As InArgument(Of System.String)
        ''' <summary>
        ''' Typed with the enumeration nested in ConstituentSpouseAddFormData, so a bound value is
        ''' assigned to the form field directly with no conversion.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of ConstituentSpouseAddFormData.GENDERCODEVALUES)
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Checks each argument in declaration order and assigns it only when it has an expression.
        ''' An unbound argument is skipped and its form field is left untouched rather than reset.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentSpouseAddFormData)
            If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
            If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            If Me.COPYPRIMARYINFORMATION.Expression IsNot Nothing Then fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
            ' Binding an expression that yields Nothing differs from leaving the argument unbound.
            ' For example, a STARTDATE expression that evaluates to Nothing sets fd.STARTDATE to
            ' Nothing, while an unbound STARTDATE keeps the date already on fd.
            If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If Me.LASTNAME.Expression IsNot Nothing Then fd.LASTNAME = Me.LASTNAME.Get(context)
            If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
            If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
            If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            If Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Expression IsNot Nothing Then fd.HOUSEHOLDCOPYPRIMARYCONTACTINFO = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO.Get(context)
            If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
            If Me.TITLE2CODEID.Expression IsNot Nothing Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            If Me.SUFFIX2CODEID.Expression IsNot Nothing Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            ' A property declared above without a matching guarded line in this method is never
            ' copied. Adding a form field therefore needs both a new property and a line here.
            If Me.INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)

        End Sub
    End Class
End Namespace
