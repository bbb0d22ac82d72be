Option Strict On
Option Explicit On
Option Infer Off

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Configuration
''' <summary>
''' An activity that saves a record before allowing continued execution of your workflow.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(EditFormSaveDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FirstNamesEditDataForm (Save)")> _
Public NotInheritable Class FirstNamesEditDataFormSave
    Inherits EditFormSave(Of FirstNamesEditDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "First Names Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Modify the gender associated with first names"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Configuration"
        End Get
    End Property

End Class

''' <summary>
''' An activity that loads a record, allowing it to be used to assign data to your
''' workflow's variables.
''' </summary>
''' <remarks>
''' To access the loaded form from your workflow, add an <strong>AssignValues</strong> activity.
''' </remarks>
<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Designer(GetType(EditFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FirstNamesEditDataForm (Load)")> _
Public NotInheritable Class FirstNamesEditDataFormLoad
    Inherits EditFormLoad(Of FirstNamesEditDataFormData)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As FirstNamesEditDataFormData
        Return WebApiClient.EditForms.Configuration.FirstNamesEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "First Names Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Modify the gender associated with first names"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Configuration"
        End Get
    End Property

End Class
End Namespace
