' Workflow activity that edits an individual-to-group relationship record using eleven optional
' input arguments. ExecuteDataFormLoad fetches the record's form data by ID through the web API
' client. AssignValuesToFormData copies each argument onto a form data object, but only when a
' workflow expression is bound to that argument. The argument properties are the state shared by
' the two: they are bound in the designer and read during assignment. The three read-only catalog
' properties return fixed text describing the form.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToGroupEditForm")> _
<Designer(GetType(EditFormDesigner))>
Public NotInheritable Class RelationshipIndividualToGroupEditForm
    Inherits EditForm(Of RelationshipIndividualToGroupEditFormData)

    ''' <summary>
    ''' Leaving an argument unbound means its field on the form data is not touched; the nullable
    ''' types let a bound expression pass Nothing to clear a stored value.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property STARTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property ENDDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property COMMENTS As Global.System.Activities.InArgument(Of String)

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' Unlike the flags, dates and IDs, the match factors are plain Decimal, so a bound expression
    ''' cannot clear them: an expression yielding 0 writes 0.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

    Public Property PRIMARYRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property RECIPROCALRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' Checking Expression rather than the value is what tells unbound apart from bound to Nothing:
    ''' an unbound STARTDATE leaves fd.STARTDATE as it was, while one bound to an expression
    ''' yielding Nothing sets it to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToGroupEditFormData)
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

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToGroupEditFormData
        ' The full Global path is needed because this activity class has the same simple name as
        ' the client class, so an unqualified name would resolve to this class; the client returns
        ' the data for recordId.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToGroupEditForm.LoadData(provider, recordId)
    End Function

#Region "Façade Functionality"
    ''' <summary>
    ''' Fixed catalog metadata naming, describing and typing the form; none of it depends on the
    ''' arguments or the loaded data.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Individual to Group Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used for editing an individual to constituent group relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property
#End Region

End Class

End Namespace
