' Defines a load-only activity for relationship manager form data. It fetches the record
' identified by recordId through the web API client and adds no input arguments of its own. The
' load call is identical to the one in RelationshipManagerEditDataForm.
#Region "Namespaces"

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace EditForms.RelationshipManager

''' <summary>
''' Unlike the edit and save activities, this class uses the template-spec toolbox image and
''' EditFormLoadDesigner, and inherits EditFormLoad rather than EditForm.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipManagerEditDataForm (Load)")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> Public NotInheritable Class RelationshipManagerEditDataFormLoad
  Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData)

    ''' <summary>
    ''' Returns whatever LoadData gives for provider and recordId; context is not read.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataForm.LoadData(provider, recordId)
    End Function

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
