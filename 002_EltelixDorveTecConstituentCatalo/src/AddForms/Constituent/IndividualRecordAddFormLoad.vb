' Workflow activity that fetches the starting field values for the individual record add form from
' the web service and returns them as typed form data. It overrides the load step of the generic
' AddFormLoad base. Its read-only properties give fixed metadata naming the catalog spec it
' targets.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent

    <Designer(GetType(AddFormLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualRecordAddForm (Load)")>
    Public NotInheritable Class IndividualRecordAddFormLoad
        Inherits AddFormLoad(Of IndividualRecordAddFormData)

        ''' <summary>
        ''' The activity context and the context record ID are ignored, so no record identifier
        ''' reaches the service.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As IndividualRecordAddFormData
            ' Only the provider is passed on, and that shared client method performs the actual
            ' web request.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' The four metadata properties below return constant strings, so every instance reports
        ''' identical spec details.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Record Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add individuals, including biographical and contact information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
