' Two workflow activities fill a RelationshipGroupToIndividualAddForm2Data object from workflow
' arguments. Both override AssignValuesToFormData with the same nine-field copy. An argument is
' written into the form data only when an expression is bound to it, so unbound fields keep their
' earlier values. The second class also returns fixed catalog spec strings and loads starting data
' through the web API client for a given context record id.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Namespace AddForms.Relationship

''' <summary>
''' This activity only declares the arguments and copies them into the form data; it has no catalog
''' strings and no load step of its own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToIndividualAddForm2 (Assign Values)")> _
Public NotInheritable Class RelationshipGroupToIndividualAddForm2AssignValues
    Inherits FormDataAssignValues (Of RelationshipGroupToIndividualAddForm2Data)

    
    ''' <summary>
    ''' Every argument is optional, and the nullable value types let a bound expression return
    ''' Nothing, which is then written over the field rather than skipped.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As InArgument (Of Global.System.Nullable (Of Guid))
    Public Property RECIPROCALTYPECODEID As InArgument (Of Global.System.Nullable (Of Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument (Of Global.System.Nullable (Of Guid))
    Public Property STARTDATE As InArgument (Of Global.System.Nullable (Of Date))
    Public Property ENDDATE As InArgument (Of Global.System.Nullable (Of Date))
    Public Property KEYNAME As InArgument (Of String)
    Public Property FIRSTNAME As InArgument (Of String)
    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument (Of Global.System.Nullable (Of Boolean))
    Public Property SKIP_ADDING_SITES As InArgument (Of Global.System.Nullable (Of Boolean))
    
    ''' <summary>
    ''' The check is on Expression, not on the fetched value, which separates "not bound" from
    ''' "bound but Nothing". For example, with STARTDATE bound to an expression that returns Nothing
    ''' and ENDDATE unbound, fd.STARTDATE becomes Nothing while fd.ENDDATE keeps whatever fd already
    ''' held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipGroupToIndividualAddForm2Data)
        If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
        If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
        If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
        If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
        If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
        If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
    End Sub
    
End Class

''' <summary>
''' This activity has the same arguments and copy as the class above, plus the catalog spec strings
''' and a load step.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToIndividualAddForm2")> _
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class RelationshipGroupToIndividualAddForm2
    Inherits AddForm(Of RelationshipGroupToIndividualAddForm2Data)

    ''' <summary>
    ''' These four overrides return constants, so every instance reports the same spec name,
    ''' description, record type and context record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Individual Add Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to individual relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

    ''' <summary>
    ''' These mirror the argument list of the assign-only class. A form data field is copied only by
    ''' a class that declares and assigns it, so a new field has to be added to both classes.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As InArgument (Of Global.System.Nullable (Of Guid))
    Public Property RECIPROCALTYPECODEID As InArgument (Of Global.System.Nullable (Of Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument (Of Global.System.Nullable (Of Guid))
    Public Property STARTDATE As InArgument (Of Global.System.Nullable (Of Date))
    Public Property ENDDATE As InArgument (Of Global.System.Nullable (Of Date))
    Public Property KEYNAME As InArgument (Of String)
    Public Property FIRSTNAME As InArgument (Of String)
    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument (Of Global.System.Nullable (Of Boolean))
    Public Property SKIP_ADDING_SITES As InArgument (Of Global.System.Nullable (Of Boolean))
    
    ''' <summary>
    ''' The bound-only rule is the same as in the assign-only class. The order of the lines has no
    ''' effect, because each line writes a different field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipGroupToIndividualAddForm2Data)
        If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
        If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
        If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
        If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
        If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
        If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
    End Sub
    
    ''' <summary>
    ''' Passes the provider and contextRecordId to the web API client's LoadData and returns its
    ''' result unchanged, with no checks of its own.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToIndividualAddForm2Data
        ' The full namespace path is needed because, inside this class, the bare name
        ' RelationshipGroupToIndividualAddForm2 would resolve to this activity class rather than
        ' to the client class that has LoadData.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToIndividualAddForm2.LoadData(provider, contextRecordId)
    End Function
End Class
End Namespace
