' Workflow activity that loads the InteractionAddForm2Data object used by the second interaction
' add form, whose context record type is Constituent. ExecuteDataFormLoad hands the provider and
' context record ID to the client's LoadData and returns its result. The catalog spec strings
' identify the form, and the AddFormLoad base class decides when the load runs and where the data
' goes.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Interaction

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.DocumentationRules", "SA1600")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionAddForm2 (Load)")> _
Public NotInheritable Class InteractionAddForm2Load
    Inherits AddFormLoad(Of WebApiClient.AddForms.Interaction.InteractionAddForm2Data)

    ''' <summary>
    ''' Executes data form load method for data form used on interaction form
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.Interaction.InteractionAddForm2Data
        ' No defaults are filled in and no fields are changed here, so the object holds exactly
        ' what LoadData returned.
        Dim fd As WebApiClient.AddForms.Interaction.InteractionAddForm2Data = WebApiClient.AddForms.Interaction.InteractionAddForm2.LoadData(provider, contextRecordId)
        Return fd
    End Function

    ''' <summary>
    ''' catalog spec name
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' The name, description, record type and context record type match those in
            ' InteractionAddForm2Save exactly, including the trailing space in the description.
            Return "Interaction Add Form 2"
        End Get
    End Property

    ''' <summary>
    ''' catalog spec description
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Add dataform for interaction records. "
        End Get
    End Property

    ''' <summary>
    ''' catalog spec record type
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Interaction"
        End Get
    End Property

    ''' <summary>
    ''' catalog spec context type
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' Constituent is the context record type, so contextRecordId refers to a record of
            ' that type.
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
