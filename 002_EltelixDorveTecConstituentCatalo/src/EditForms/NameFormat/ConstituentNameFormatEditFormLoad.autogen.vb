' Workflow activity that only fetches the current name format form data for a record ID; it has no
' arguments for changing fields. It calls the same client LoadData as
' ConstituentNameFormatEditForm and reports the same spec strings, so the two give the same data
' for the same record.
Option Strict Off
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormat

Namespace EditForms.NameFormat
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentNameFormatEditForm (Load)")> _
<Global.System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class ConstituentNameFormatEditFormLoad
    Inherits EditFormLoad(Of ConstituentNameFormatEditFormData)

    ''' <summary>
    ''' Returns LoadData's result as is, passing provider and recordId through; context is unused.
    ''' Nothing catches exceptions here, so a LoadData failure propagates to the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentNameFormatEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormat.ConstituentNameFormatEditForm.LoadData(provider, recordId)
    End Function

#Region "Code Snippet copied from template"

    ''' <summary>
    ''' This fixed text matches the combined edit form and the Save activity, as do
    ''' CatalogSpecDescription and CatalogSpecRecordType below.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Name Format Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform edits a constituent's name format."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Name Format"
        End Get
    End Property

#End Region


End Class
End Namespace
