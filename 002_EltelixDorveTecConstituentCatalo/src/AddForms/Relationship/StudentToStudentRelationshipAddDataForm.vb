' Wraps the student-to-student relationship add form as a workflow activity. ExecuteDataFormLoad
' gets the form's starting data from the web API client for a context record, and
' AssignValuesToFormData copies each bound workflow argument onto that data object. Arguments with
' no expression bound are skipped, so the value already on the data for that field stays as it
' was. The four CatalogSpec properties return fixed text: the form's name, its description, its
' record type and its context record type.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship

    ''' <summary>
    ''' The designer attribute gives the workflow designer the AddFormDesigner type for editing this
    ''' activity. The toolbox attribute names an embedded icon resource and the caption shown in the
    ''' toolbox.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StudentToStudentRelationshipAddDataForm")>
    Public NotInheritable Class StudentToStudentRelationshipAddDataForm
        Inherits AddForm(Of StudentToStudentRelationshipAddDataFormData)

        ''' <summary>
        ''' Each argument matches a form data field of the same name and type. With a nullable type,
        ''' a bound expression can pass Nothing through to the field.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)
        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        Public Property ISSPOUSE As InArgument(Of Boolean?)
        Public Property COPYPRIMARYINFORMATION As InArgument(Of Boolean?)
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
        Public Property SKIP_ADDING_SITES As InArgument(Of Boolean?)
        Public Property COMMENTS As InArgument(Of String)

        ''' <summary>
        ''' Reads only the arguments that have an expression bound, in declaration order, so an
        ''' unbound argument keeps whatever fd already holds. For example, if only ISSPOUSE is bound
        ''' and evaluates to True, fd.ISSPOUSE becomes True and the other seven fields are left
        ''' untouched.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As StudentToStudentRelationshipAddDataFormData)
            Dim expr As Activity = RECIPROCALCONSTITUENTID.Expression
            If expr IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
            expr = RECIPROCALTYPECODEID.Expression
            If expr IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            expr = RELATIONSHIPTYPECODEID.Expression
            If expr IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            expr = ISSPOUSE.Expression
            If expr IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
            expr = COPYPRIMARYINFORMATION.Expression
            If expr IsNot Nothing Then fd.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATION.Get(context)
            expr = SKIP_ADDING_SECURITYGROUPS.Expression
            If expr IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
            expr = SKIP_ADDING_SITES.Expression
            If expr IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
            expr = COMMENTS.Expression
            If expr IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
        End Sub

        ''' <summary>
        ''' Passes the provider and the context record ID straight to the web API client's LoadData
        ''' and returns its result unchanged. CatalogSpecContextRecordType below names that context
        ''' record as a Constituent.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, _
            ByVal contextRecordId As String) As StudentToStudentRelationshipAddDataFormData
            Dim ret As StudentToStudentRelationshipAddDataFormData = WebApiClient.AddForms.Relationship.StudentToStudentRelationshipAddDataForm.LoadData(provider, contextRecordId)
            Return ret
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Student To Student Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add a student relationship to a student."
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

End Namespace
