' Two workflow activities front the export process add form and its ExportProcessAddFormData.
' ExportProcessAddFormLoad gets a new form from the web API client's LoadData.
' ExportProcessAddFormSave adds only catalog metadata and relies on the inherited AddFormSave for
' everything else. Both classes return the same spec name, description, record type and context
' record type strings, which ties them to one catalog spec.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess

Namespace AddForms.ExportProcess

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
 "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessAddForm (Save)")>
Public NotInheritable Class ExportProcessAddFormSave
    Inherits AddFormSave(Of ExportProcessAddFormData)

    ''' <summary>
    ''' These values match the Load class, so the save step and the load step describe the same
    ''' spec, and editing one without the other would split them.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Export Process Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Adds an export process."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

''' <summary>
''' Perform a 'Load' activity to create an empty ExportProcessAddFormData dataform.
''' </summary>      
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
   "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ExportProcessAddForm (Load)")>
<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
Public NotInheritable Class ExportProcessAddFormLoad
    Inherits AddFormLoad(Of ExportProcessAddFormData)

    ''' <summary>
    ''' The workflow context and contextRecordId are ignored and the form is built from the provider
    ''' alone, so each run against the same service starts from the same LoadData call.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ExportProcessAddFormData
        ' The activity class of the same name in this namespace would capture the short name,
        ' so the client class is named in full.
        Dim fd As ExportProcessAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm.LoadData(provider)
        ' The form goes back to AddFormLoad untouched, so any defaults it carries come from
        ' LoadData and not from this activity.
        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Export Process Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Adds an export process."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class

End Namespace
