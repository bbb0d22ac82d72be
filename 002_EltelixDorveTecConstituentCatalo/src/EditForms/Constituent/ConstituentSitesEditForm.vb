' Combined load-and-assign activity for the constituent sites edit form. ExecuteDataFormLoad
' returns whatever the web API client's ConstituentSitesEditForm.LoadData yields for the provider
' and record id. AssignValuesToFormData has an empty body, so the form data passes through with no
' workflow argument applied. Unlike the origin form, the class declares no activity arguments.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' The designer is EditFormDesigner, the same one used by the other combined edit activities in
    ''' this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentSitesEditForm")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentSitesEditForm
        Inherits EditForm(Of ConstituentSitesEditFormData)

#Region "Constituent Sites Edit Form"
        ''' <summary>
        ''' The Load and Save activities for this form return the same name string.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Sites Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform for a constituent's sites."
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
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentSitesEditFormData)

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentSitesEditFormData
            ' The Global prefix is needed because the enclosing class shares the name
            ' ConstituentSitesEditForm, so an unqualified call would look for LoadData on this
            ' activity instead.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentSitesEditForm.LoadData(provider, recordId)
        End Function
    End Class
End Namespace
