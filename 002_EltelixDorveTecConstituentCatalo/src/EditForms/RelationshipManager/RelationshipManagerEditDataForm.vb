' Exposes the relationship manager edit form as a workflow activity with a single FUNDRAISERID
' argument. ExecuteDataFormLoad reads the current record through the web API client.
' AssignValuesToFormData overwrites FUNDRAISERID on the form data only when the argument is bound.
#Region "Namespaces"

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager
#End Region

Namespace EditForms.RelationshipManager
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipManagerEditDataForm")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
Public NotInheritable Class RelationshipManagerEditDataForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData)
        
''' <summary>
''' Nullable(Of Guid): a bound expression that yields Nothing sets FUNDRAISERID to Nothing, whereas
''' an unbound argument keeps the loaded value.
''' </summary>
Property FUNDRAISERID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData)
If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
End Sub

    ''' <summary>
    ''' The context parameter is unused; provider and recordId pass unchanged to the client's static
    ''' LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three strings match RelationshipManagerEditDataFormLoad and
    ''' RelationshipManagerEditDataFormSave word for word, so repeat any change here in those
    ''' classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Manager Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit a relationship manager on a constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship Manager"
        End Get
    End Property
End Class
End Namespace
