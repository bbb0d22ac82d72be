' Save half of the business process job add form pair. It declares nothing beyond the four catalog
' spec strings, so any save behaviour comes from the inherited AddFormSave over the same form data
' type.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BusinessProcessJob

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(AddFormSaveDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessJobAddForm (Save)")> _
Public NotInheritable Class BusinessProcessJobAddFormSave
    Inherits AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData)

    ''' <summary>
    ''' These four values repeat those in BusinessProcessJobAddFormLoad. Change them together so
    ''' both halves still describe one form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Business Process Job Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Creates a SQL job for a business process using a given SSIS package."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Business Process Job"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' Here too the context record type equals the record type.
            Return "Business Process Job"
        End Get
    End Property

End Class

End Namespace
