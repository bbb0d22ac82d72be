' Workflow activities for the individual alias add form, split into a Save step and a Load step,
' both typed over IndividualAliasAddFormData. The Load activity fetches form data through the web
' API client with a constituent's record id. The Save activity adds nothing beyond its catalog
' spec strings and relies on AddFormSave for its work. Both activities report the same four spec
' strings.
#Region " Namespace Imports "
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias]

Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace AddForms.Alias

    ''' <summary>
    ''' Save activity with no argument properties or overrides beyond the spec strings, so all of
    ''' its save behaviour comes from AddFormSave.
    ''' </summary>
    <ComponentModel.Designer(GetType(AddFormSaveDesigner)), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualAliasAddForm (Save)")> Public NotInheritable Class IndividualAliasAddFormSave
        Inherits AddFormSave(Of IndividualAliasAddFormData)

        Public Sub New()
            MyBase.New()
        End Sub

#Region " Spec Methods "

        ''' <summary>
        ''' Keep these strings identical to those in IndividualAliasAddFormLoad so that both
        ''' activities describe the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Individual Alias Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add an alias for an individual."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Alias"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Load activity that only fetches the form data; it declares no input arguments, so no field
    ''' values are overlaid here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualAliasAddForm (Load)")> _
    Public NotInheritable Class IndividualAliasAddFormLoad
        Inherits AddFormLoad(Of IndividualAliasAddFormData)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' contextRecordId is passed through unchanged and must name the constituent that will
        ''' receive the alias.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As IndividualAliasAddFormData
            Dim fd As IndividualAliasAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Alias.IndividualAliasAddForm.LoadData(provider, contextRecordId)
            Return fd
        End Function

#Region " Spec Methods "

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Individual Alias Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add an alias for an individual."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Alias"
            End Get
        End Property

        ''' <summary>
        ''' The context record is a constituent, which matches the record id that
        ''' ExecuteDataFormLoad passes to LoadData.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class
End Namespace
