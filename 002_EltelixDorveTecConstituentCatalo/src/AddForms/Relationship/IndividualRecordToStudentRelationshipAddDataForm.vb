' Exposes one relationship add data form as four workflow activities: Save, Load, Assign Values,
' and a combined class that does both the load and the value assignment. The load path passes the
' provider and context record id straight to the web API client's LoadData and returns its form
' data object unchanged. The assign path writes workflow argument values into that object one
' field at a time, and only for arguments that have an expression bound, so unbound fields keep
' whatever LoadData returned. All four classes report the same catalog spec name, record type and
' context record type.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship

    ''' <summary>
    ''' Has no arguments or logic of its own beyond the catalog spec strings; the generic
    ''' AddFormSave base does its work on the form data type given as its type argument.
    ''' </summary>
    <Designer(GetType(AddFormSaveDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordToStudentRelationshipAddDataForm (Save)"), _
    GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordToStudentRelationshipAddDataFormSave
        Inherits AddFormSave(Of IndividualRecordToStudentRelationshipAddDataFormData)

        ''' <summary>
        ''' Matches the spec name in the Load, Assign Values and combined classes, so a rename must
        ''' be made in all four.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Individual Record To Student Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add a individual/faculty relationship."
            End Get
        End Property

        ''' <summary>
        ''' The form adds a relationship record, while CatalogSpecContextRecordType below names the
        ''' record type the form is opened from.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' The Load activity passes its contextRecordId through to LoadData without changing it.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Fetches the form's starting data for one context record and hands it to the AddFormLoad
    ''' base.
    ''' </summary>
    <Designer(GetType(AddFormLoadDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualRecordToStudentRelationshipAddDataForm (Load)"), _
    GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class IndividualRecordToStudentRelationshipAddDataFormLoad
        Inherits AddFormLoad(Of IndividualRecordToStudentRelationshipAddDataFormData)

        ''' <summary>
        ''' Adds no validation or defaults: a null or unknown contextRecordId goes straight to
        ''' LoadData, and whatever LoadData returns or throws passes through.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As IndividualRecordToStudentRelationshipAddDataFormData
            ' The Global-qualified path is needed because the activity class below has the same
            ' name in this namespace, so an unqualified name would bind to the activity and not to
            ' the web API client class.
            Dim fd As IndividualRecordToStudentRelationshipAddDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.IndividualRecordToStudentRelationshipAddDataForm.LoadData(provider, contextRecordId)
            Return fd
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Individual Record To Student Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add a individual/faculty relationship."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Fills an existing form data object from workflow inputs; it has no Designer attribute and
    ''' does no load of its own.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordToStudentRelationshipAddDataForm (Assign Values)"), _
    GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordToStudentRelationshipAddDataFormAssignValues
        Inherits FormDataAssignValues(Of IndividualRecordToStudentRelationshipAddDataFormData)

        ''' <summary>
        ''' Each field is copied only when its argument has an expression bound. If
        ''' RECIPROCALCONSTITUENTID is bound to an expression that yields Nothing, the field becomes
        ''' Nothing; if it is left unbound, the field keeps its earlier value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As IndividualRecordToStudentRelationshipAddDataFormData)
            If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
                fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
            End If

            If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If

            If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            End If

            ' The Boolean flags are Nullable, so a bound expression can set a flag to True, to
            ' False, or clear it to Nothing.
            If Me.ISSPOUSE.Expression IsNot Nothing Then
                fd.ISSPOUSE = Me.ISSPOUSE.Get(context)
            End If

            If Me.COPYPRIMARYINFORMATION.Expression IsNot Nothing Then
                fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
            End If

            If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
                fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            End If

            If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
                fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
            End If

            ' The string is copied as given; an empty string or Nothing from a bound expression
            ' replaces any existing comment.
            If Me.COMMENTS.Expression IsNot Nothing Then
                fd.COMMENTS = Me.COMMENTS.Get(context)
            End If

            If Me.ISEMERGENCYCONTACT.Expression IsNot Nothing Then
                fd.ISEMERGENCYCONTACT = Me.ISEMERGENCYCONTACT.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' One input per form field, matching the fields copied above; a property without a
        ''' matching If block would be accepted by the designer but never reach the form data.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID() As InArgument(Of Nullable(Of Guid))
        Public Property RECIPROCALTYPECODEID() As InArgument(Of Nullable(Of Guid))
        Public Property RELATIONSHIPTYPECODEID() As InArgument(Of Nullable(Of Guid))
        Public Property ISSPOUSE() As InArgument(Of Nullable(Of Boolean))
        Public Property COPYPRIMARYINFORMATION() As InArgument(Of Nullable(Of Boolean))
        Public Property SKIP_ADDING_SECURITYGROUPS() As InArgument(Of Nullable(Of Boolean))
        Public Property SKIP_ADDING_SITES() As InArgument(Of Nullable(Of Boolean))
        Public Property COMMENTS() As InArgument(Of String)
        Public Property ISEMERGENCYCONTACT() As InArgument(Of Nullable(Of Boolean))

    End Class

    ''' <summary>
    ''' Overrides both the load and the value assignment, so one activity does the work of the
    ''' separate Load and Assign Values classes.
    ''' </summary>
    <Designer(GetType(AddFormDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordToStudentRelationshipAddDataForm"), _
    GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordToStudentRelationshipAddDataForm
        Inherits AddForm(Of IndividualRecordToStudentRelationshipAddDataFormData)

        ''' <summary>
        ''' Same field-by-field copy as the Assign Values class, with the same
        ''' unbound-means-unchanged rule; a field added to one body has to be added to the other as
        ''' well, or the two activities will fill different sets of fields.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As IndividualRecordToStudentRelationshipAddDataFormData)
            If Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
                fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
            End If

            If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If

            If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            End If

            If Me.ISSPOUSE.Expression IsNot Nothing Then
                fd.ISSPOUSE = Me.ISSPOUSE.Get(context)
            End If

            If Me.COPYPRIMARYINFORMATION.Expression IsNot Nothing Then
                fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
            End If

            If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
                fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            End If

            If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
                fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
            End If

            If Me.COMMENTS.Expression IsNot Nothing Then
                fd.COMMENTS = Me.COMMENTS.Get(context)
            End If

            If Me.ISEMERGENCYCONTACT.Expression IsNot Nothing Then
                fd.ISEMERGENCYCONTACT = Me.ISEMERGENCYCONTACT.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Same pass-through to LoadData as the Load class, fully qualified for the same name
        ''' clash.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As IndividualRecordToStudentRelationshipAddDataFormData
            Dim fd As IndividualRecordToStudentRelationshipAddDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.IndividualRecordToStudentRelationshipAddDataForm.LoadData(provider, contextRecordId)
            Return fd
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Individual Record To Student Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add a individual/faculty relationship."
            End Get
        End Property

        ''' <summary>
        ''' Mirrors the Assign Values argument set exactly, so one workflow can bind the same inputs
        ''' to either class.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID() As InArgument(Of Nullable(Of Guid))
        Public Property RECIPROCALTYPECODEID() As InArgument(Of Nullable(Of Guid))
        Public Property RELATIONSHIPTYPECODEID() As InArgument(Of Nullable(Of Guid))
        Public Property ISSPOUSE() As InArgument(Of Nullable(Of Boolean))
        Public Property COPYPRIMARYINFORMATION() As InArgument(Of Nullable(Of Boolean))
        Public Property SKIP_ADDING_SECURITYGROUPS() As InArgument(Of Nullable(Of Boolean))
        Public Property SKIP_ADDING_SITES() As InArgument(Of Nullable(Of Boolean))
        Public Property COMMENTS() As InArgument(Of String)
        Public Property ISEMERGENCYCONTACT() As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Returns the same record and context record types as the three classes above.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
