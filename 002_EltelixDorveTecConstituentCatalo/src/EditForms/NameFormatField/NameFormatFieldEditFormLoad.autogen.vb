' Workflow activity that fetches the NameFormatFieldEditFormData for a record ID through the
' NameFormatField web API client; it has no arguments for changing the data. Its spec strings
' match those of NameFormatFieldEditFormSave, and NameFormatFieldEditFormAssignValues works on the
' same data type.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatField

Namespace EditForms.NameFormatField
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "NameFormatFieldEditForm (Load)")> _
<Global.System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class NameFormatFieldEditFormLoad
    Inherits EditFormLoad(Of NameFormatFieldEditFormData)

    ''' <summary>
    ''' Returns the client's NameFormatFieldEditForm.LoadData result unchanged, with provider and
    ''' recordId passed through and context unused. A failure in LoadData is not caught here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As NameFormatFieldEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatField.NameFormatFieldEditForm.LoadData(provider, recordId)
    End Function

#Region "Code Snippet copied from template"

    ''' <summary>
    ''' This fixed text matches NameFormatFieldEditFormSave, and so do the description and record
    ''' type below.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Name Format Field Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used for editing the given Name Format Field"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Name Format Field"
        End Get
    End Property

#End Region


End Class
End Namespace
