' Wraps the board member constituency add form as a workflow activity with two date arguments,
' DATEFROM and DATETO. ExecuteDataFormLoad fetches form data through the web API client class of
' the same name. AssignValuesToFormData overlays any bound dates onto a form-data object. The
' CatalogSpec properties return constant text naming the form, its record type and its Constituent
' context record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency

Namespace AddForms.BoardMemberConstituency
    <System.ComponentModel.Designer(GetType(AddFormDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BoardMemberConstituencyAddForm")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BoardMemberConstituencyAddForm
        Inherits AddForm(Of BoardMemberConstituencyAddFormData)

        ''' <summary>
        ''' The brackets around DATEFROM and DATETO are VB escaped-identifier syntax and do not
        ''' change the names. The names must still match the fields on
        ''' BoardMemberConstituencyAddFormData.
        ''' </summary>
        Public Property [DATEFROM] As InArgument(Of Date?)
        Public Property [DATETO] As InArgument(Of Date?)

        ''' <summary>
        ''' This method updates values on the formdata object.
        ''' </summary>
        ''' <param name="context">The CodeActivityContext object for the activity.</param>
        ''' <param name="fd">The BoardMemberConstituencyAddFormData object.</param>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BoardMemberConstituencyAddFormData)
            ' Each date is written only if its argument has an Expression bound, so binding just
            ' DATETO leaves DATEFROM as fd already held it. Binding DATEFROM to an expression that
            ' yields Nothing clears it.
            If Me.[DATEFROM].Expression IsNot Nothing Then fd.[DATEFROM] = Me.[DATEFROM].Get(context)
            If Me.[DATETO].Expression IsNot Nothing Then fd.[DATETO] = Me.[DATETO].Get(context)
        End Sub

        ''' <summary>
        ''' This method returns the result of the <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm"/> class 
        ''' static <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm.LoadData(DorveTecWebServiceProvider, String)"/> method.
        ''' </summary>
        ''' <param name="context">The <see cref="CodeActivityContext"/> object for the activity.</param>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> object.</param>
        ''' <param name="contextRecordId">The ID string of the context record.</param>
        ''' <returns>The result from <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm.LoadData(DorveTecWebServiceProvider, String)"/>.</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BoardMemberConstituencyAddFormData
            ' Global qualification is required because the unqualified name would resolve to this
            ' activity class rather than the client class. context is unused, and contextRecordId
            ' passes through as is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Board Member Constituency Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a board member constituency to a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Board Member Constituency"
            End Get
        End Property

        ''' <summary>
        ''' Constituent here matches the Load and Save activities for this form, which return the
        ''' same four strings.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

End Namespace
