' Workflow activity that loads the starting data for the educational history attribute add form.
' It adds only fixed catalog strings and one load override to its AddFormLoad base. The override
' hands the provider and context record ID straight to the web API client's LoadData and returns
' that form data object unchanged, so all fetching happens in the client call.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute
Imports Eltelix.DorveTec.WebAPI
 
Namespace AddForms.EducationalHistoryAttribute
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "EducationalHistoryAttributeAddForm (Load)")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
Public NotInheritable  Class EducationalHistoryAttributeAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of EducationalHistoryAttributeAddFormData)
    
#Region "Catalog Overrides"
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History Attribute Add Form"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String 
        Get
            Return  "Data form for adding an educational history attribute"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History Attribute"
        End Get
    End Property
    
    ''' <summary>
    ''' The context record type here is educational history, not constituent as in the educational
    ''' history add form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Educational History"
        End Get
    End Property 
#End Region

    ' Provider method override
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) as EducationalHistoryAttributeAddFormData
        ' contextRecordId is forwarded with no null or empty check, and nothing here catches
        ' errors, so any exception from LoadData propagates out of the activity.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddForm.LoadData(provider, contextRecordId)
    End Function


End Class
End Namespace
