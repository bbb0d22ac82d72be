' Exposes the Relationship Group to Group add form as four workflow activities that work on one
' form-data object. The Load activity fetches that object from the web API for a context record
' id. The AssignValues activity writes bound workflow arguments onto the object's fields, and the
' Save activity supplies only catalog metadata. The combined activity overrides both the load and
' the assignment step. All four report the same spec name, description, record type and context
' record type, so editing one set of strings without the others would make the activities describe
' different specs.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' Save activity whose only content is the catalog metadata below; everything else it does comes
''' from AddFormSave.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(AddFormSaveDesigner)),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToGroupAddForm (Save)")>  _
Public NotInheritable Class RelationshipGroupToGroupAddFormSave
    Inherits AddFormSave(Of RelationshipGroupToGroupAddFormData)
    ''' <summary>
    ''' The spec name, description and record types are plain constants, and the same four values
    ''' recur in the other three classes of this file.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Group Add Form"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to constituent group relationship record."
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property

    ''' <summary>
    ''' The context record type is Constituent while the record type is Relationship, so the
    ''' contextRecordId handed to the load step is a constituent id, not a relationship id.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

''' <summary>
''' Load activity that only turns a context record id into a populated form-data object; it assigns
''' no field values itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
 System.ComponentModel.Designer(GetType(AddFormLoadDesigner)),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipGroupToGroupAddForm (Load)")>  _
Public NotInheritable Class RelationshipGroupToGroupAddFormLoad
    Inherits AddFormLoad(Of RelationshipGroupToGroupAddFormData)

    ''' <summary>
    ''' The context argument is unused here; the result comes entirely from the provider and
    ''' contextRecordId. Whatever LoadData returns, including Nothing, is passed straight back to
    ''' the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToGroupAddFormData
        ' The path is fully qualified from Global because this namespace has its own class named
        ' RelationshipGroupToGroupAddForm, and an unqualified name would resolve to that activity
        ' rather than to the web API client form.
        Dim fd As RelationshipGroupToGroupAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToGroupAddForm.LoadData(provider, contextRecordId)
        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Group Add Form"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to constituent group relationship record."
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

End Class

''' <summary>
''' Assignment-only activity: it receives existing form data and overwrites selected fields, and it
''' never loads or saves the data itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToGroupAddForm (Assign Values)")> _
Public NotInheritable Class RelationshipGroupToGroupAddFormAssignValues
    Inherits FormDataAssignValues(Of RelationshipGroupToGroupAddFormData)

    ''' <summary>
    ''' Each InArgument mirrors a form-data field of the same name; most are Nullable so a bound
    ''' expression can set a field to empty.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

    Public Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

    Public Property COMMENTS As System.Activities.InArgument(Of System.String)

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Unlike most arguments, the match factors are plain Decimal, so a bound expression can't
    ''' clear them to Nothing, only set a number.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of System.Decimal)

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of System.Decimal)

    Public Property PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Copies values field by field in a fixed order, and no field depends on any other. A field
    ''' whose argument is unbound keeps its current value in fd. Given twelve arguments with only
    ''' STARTDATE bound, only fd.STARTDATE changes.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipGroupToGroupAddFormData)
        ' An argument with no Expression was never bound in the workflow, so skipping it keeps the
        ' loaded value instead of overwriting it with a default.
        If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
            fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
        End If

        If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        End If

        If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        End If

        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If

        If Me.ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If

        If Me.COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

        If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If

        If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If

    End Sub

End Class

''' <summary>
''' Single activity that carries both the load override and the assignment override, repeating the
''' logic of the separate Load and AssignValues classes. A change to either of those should be
''' copied here.
''' </summary>
<System.ComponentModel.Designer(GetType(AddFormDesigner)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToGroupAddForm")>  _
Public NotInheritable Class RelationshipGroupToGroupAddForm
    Inherits AddForm(Of RelationshipGroupToGroupAddFormData)
    ''' <summary>
    ''' These argument properties are the same set as in the AssignValues class and follow the same
    ''' rules for nullable and Decimal types.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

    Public Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

    Public Property COMMENTS As System.Activities.InArgument(Of System.String)

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

    Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of System.Decimal)

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of System.Decimal)

    Public Property PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Same rule as the AssignValues activity: only arguments with a bound Expression overwrite
    ''' fields of fd, and unbound ones leave the existing values alone.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipGroupToGroupAddFormData)
        If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
            fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
        End If

        If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        End If

        If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        End If

        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If

        If Me.ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If

        If Me.COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

        If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If

        If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Identical to the Load activity's override, and the Global-qualified path is needed for the
    ''' same reason: the class name clashes with this activity's own name.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToGroupAddFormData
        Dim fd As RelationshipGroupToGroupAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToGroupAddForm.LoadData(provider, contextRecordId)
        Return fd
    End Function


    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Group Add Form"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to constituent group relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property

    ''' <summary>
    ''' Keeping the context record type equal to the other classes lets all four activities accept
    ''' the same kind of context id.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
