' Workflow activity that loads the starting data of the Relationship Job Info add form from the
' web service for a given context record. ExecuteDataFormLoad passes the provider and context
' record id to the client's LoadData and returns the form data it produces. The CatalogSpec
' properties report the form's name and description, the type of record it creates, and the
' context record type it expects, Constituent.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation
Imports System.Activities
Imports System.ComponentModel

Namespace AddForms.RelationshipJobInformation


<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipJobInfoAddDataForm (Load)")>
<Designer(GetType(AddFormLoadDesigner))>
Public NotInheritable Class RelationshipJobInfoAddDataFormLoad
    Inherits AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData)

    ''' <summary>
    ''' The result of LoadData is returned unchanged. The contextRecordId is expected to identify a
    ''' record of the type named by CatalogSpecContextRecordType.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipJobInfoAddDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Job Info Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add relationship job information."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Job Information"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
