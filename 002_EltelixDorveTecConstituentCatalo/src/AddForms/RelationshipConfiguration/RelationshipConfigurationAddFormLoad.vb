' Provides a workflow activity that loads the starting data for the relationship configuration add
' form and exposes fixed catalog text describing it. Its load uses only the web service provider,
' so the context record ID it receives has no effect on the result.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration

Namespace AddForms.RelationshipConfiguration
    ''' <summary>
    ''' The designer attribute gives the workflow designer the AddFormLoadDesigner type for editing
    ''' this activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipConfigurationAddForm (Load)")>
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class RelationshipConfigurationAddFormLoad
        Inherits AddFormLoad(Of RelationshipConfigurationAddFormData)

        ''' <summary>
        ''' Accepts contextRecordId because the override signature requires it, but does not pass it
        ''' on. LoadData takes the provider alone, and its result is returned unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData
            Dim ret As RelationshipConfigurationAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddForm.LoadData(provider)
            Return ret
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Configuration Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a relationship type with configuration options."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship Configuration"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
