' Provides a load-only workflow activity for the board member constituency add form. Its one
' method returns the form data produced by the web API client's LoadData for a given context
' record id. Unlike BoardMemberConstituencyAddForm, it declares no field arguments and assigns
' nothing onto the loaded data. Its CatalogSpec strings are identical to those of the combined and
' Save activities.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency

Namespace AddForms.BoardMemberConstituency
    ''' <summary>
    ''' AddFormLoadDesigner and the adddataformtemplatespec icon set this load step apart in the
    ''' designer and toolbox. The combined and Save activities use the save_and_new icon instead.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BoardMemberConstituencyAddForm (Load)")>
    Public NotInheritable Class BoardMemberConstituencyAddFormLoad
        Inherits AddFormLoad(Of BoardMemberConstituencyAddFormData)

        ''' <summary>
        ''' This method returns the result of the <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm"/> class 
        ''' static <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm.LoadData(DorveTecWebServiceProvider, String)"/> method.
        ''' </summary>
        ''' <param name="context">The <see cref="CodeActivityContext"/> object for the activity.</param>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> object.</param>
        ''' <param name="contextRecordId">The ID string of the context record.</param>
        ''' <returns>The result from <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm.LoadData(DorveTecWebServiceProvider, String)"/>.</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As BoardMemberConstituencyAddFormData
            ' This is the same Global-qualified call as in BoardMemberConstituencyAddForm, so both
            ' activities obtain form data the same way from provider and contextRecordId. context
            ' is unused.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BoardMemberConstituency.BoardMemberConstituencyAddForm.LoadData(provider, contextRecordId)
        End Function


        ''' <summary>
        ''' These four strings match, character for character, the values in
        ''' BoardMemberConstituencyAddForm and BoardMemberConstituencyAddFormSave.
        ''' </summary>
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

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property


    End Class

End Namespace
