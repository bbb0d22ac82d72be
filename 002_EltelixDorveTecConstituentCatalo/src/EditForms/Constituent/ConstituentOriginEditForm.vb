' Defines one workflow activity for the constituent origin edit form that both fetches the form's
' data and fills selected fields from workflow arguments. ExecuteDataFormLoad hands the provider
' and record id to the web API client's LoadData and returns its result. AssignValuesToFormData
' overwrites the info source code and revenue fields on the data object it is given, but only for
' arguments that are bound. The three CatalogSpec properties return the same text as the Load and
' Save classes for this form.
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' The designer attribute ties this activity to EditFormDesigner, and the toolbox attribute
    ''' carries an image resource path and the label ConstituentOriginEditForm.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentOriginEditForm")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentOriginEditForm
        Inherits EditForm(Of ConstituentOriginEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentOriginEditFormData
            ' The Global-qualified path is needed because this namespace declares its own
            ' ConstituentOriginEditForm, which unqualified lookup would reach first.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentOriginEditForm.LoadData(provider, recordId)
        End Function

#Region "Activity properties"
        ''' <summary>
        ''' This is a Nullable Guid, so a bound expression can yield Nothing and clear the field on
        ''' the form data.
        ''' </summary>
        Public Property INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property REVENUEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
#End Region

#Region "Data Form Metadata"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Origin Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Allows for the editing of a constituent's origin."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Initializes the data form fields based on parameter values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentOriginEditFormData)
            ' An unbound argument (Expression is Nothing) leaves the field as fd already holds it.
            ' A bound one that evaluates to Nothing sets the field to Nothing.
            If Not INFOSOURCECODEID.Expression Is Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            If Not REVENUEID.Expression Is Nothing Then fd.REVENUEID = Me.REVENUEID.Get(context)

        End Sub
    End Class
End Namespace
