' A workflow activity that only loads TitleCodeDefaultsEditDataFormData for a record ID through
' the web API client. It declares no input arguments for form fields, so it does not change the
' loaded data. Its catalog strings repeat those of the edit-form and Save activities for this
' form.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration

Namespace EditForms.Configuration

<GeneratedCode("BBMetalWeb","2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "TitleCodeDefaultsEditDataForm (Load)" )> _
    <Designer(GetType(EditFormLoadDesigner))>
Public NotInheritable Class TitleCodeDefaultsEditDataFormLoad
    Inherits EditFormLoad(Of TitleCodeDefaultsEditDataFormData)

    ''' <summary>
    ''' Delegates to the client class's LoadData with the provider and recordId exactly as received.
    ''' The context is not used here, so any failure or empty result comes from LoadData itself.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context as CodeActivityContext, provider as DorveTecWebServiceProvider, recordId as String) As TitleCodeDefaultsEditDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration.TitleCodeDefaultsEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        ' Kept identical to the name in the edit-form and Save activities for title code defaults.
        Return "Title Code Defaults Edit Data Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "Modify gender and other defaults associated with a title code."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Configuration"
    End Get
    End Property

End Class
End Namespace 
