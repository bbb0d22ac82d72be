' Workflow activity that loads the add-form data for a State record using the context record id,
' then fills in the description, abbreviation and inactive flag from bound workflow arguments.
' ExecuteDataFormLoad produces the data object and AssignValuesToFormData writes into it. The
' read-only overrides return fixed catalog strings that match those in StateAddFormLoad and
' StateAddFormSave word for word.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.State

    ''' <summary>
    ''' Add Dataform template for State records.
    ''' </summary>
    <Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StateAddForm")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StateAddForm
        Inherits AddForm(Of WebApiClient.AddForms.State.StateAddFormData)

        ''' <summary>
        ''' Name of State
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' Abbreviation of State
        ''' </summary>
        Public Property ABBREVIATION As InArgument(Of String)

        ''' <summary>
        ''' Indicates whether State is inactive.
        ''' </summary>
        Public Property INACTIVE As InArgument(Of Boolean?)

        ''' <summary>
        ''' Each field is copied separately and only when its argument is bound. For example, with
        ''' DESCRIPTION bound to "Texas" and ABBREVIATION unbound, fd.DESCRIPTION becomes "Texas"
        ''' and fd.ABBREVIATION keeps whatever it held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.State.StateAddFormData)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If Me.ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
            ' INACTIVE is a nullable Boolean. A bound expression that yields Nothing therefore
            ' sets the field to Nothing, which is not the same as leaving the argument unbound,
            ' where the old value stays.
            If Me.INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = Me.INACTIVE.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.State.StateAddFormData
            ' The context record id goes to LoadData unchanged. The context record type declared
            ' below is Country.
            Return WebApiClient.AddForms.State.StateAddForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "State Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add Dataform template for State records"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "State"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Country"
            End Get
        End Property
    End Class
End Namespace
